' Loads, inserts, updates and deletes one client row of dKlienti by moving values between this
' form's controls and SQL parameters. PopolniPolinja fills the controls for the key in ZaKlient,
' NovPodatok and Promeni write the same controls back, and BrisiPodatok removes the row named in
' txtKluc, then clears and refills the form. Each method opens its own connection from
' KonekcijaGlavna, so no connection is shared between calls. The column-to-control mapping has to
' stay the same in all three methods, and the reader in PopolniPolinja depends on the SELECT
' column order.
Imports System.Media
Imports System.Data
Imports System.Data.SqlClient
Imports log
Imports Telerik.WinControls
Imports Telerik.WinControls.Data

Partial Public Class FrmKartoteka
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Text and date controls that the query methods read and write by hand; each maps to one
    ''' dKlienti column, for example txtTelefon to kliTel1 and txtTelefon1 to kliTel2.
    ''' </summary>
    Friend WithEvents txtImeKlient As System.Windows.Forms.TextBox
    Friend WithEvents txtZiro2 As System.Windows.Forms.TextBox
    Friend WithEvents txtZiro1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEDB As System.Windows.Forms.TextBox
    Friend WithEvents txtNaziv As System.Windows.Forms.TextBox
    Friend WithEvents txtAdresa As System.Windows.Forms.TextBox
    Friend WithEvents txtPrezime As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtLiceTel As System.Windows.Forms.TextBox
    Friend WithEvents txtKontaktLice As System.Windows.Forms.TextBox
    Friend WithEvents txtDirektor As System.Windows.Forms.TextBox
    Friend WithEvents txtWeb As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefon1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefon As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Despite the txt prefix this is a DateTimePicker: its Value is set from kliOperatorData and
    ''' written back as MM-dd-yyyy text.
    ''' </summary>
    Friend WithEvents txtDataOperator As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtRegBroj As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Fills the controls from the client whose key is ZaKlient. The inner join with dAccManager
    ''' means a client whose kliAccManager has no manager row returns nothing, and then every
    ''' control keeps its previous value.
    ''' </summary>
    Private Sub PopolniPolinja()
        Dim veskiSQL As String
        Dim con As New SqlConnection
        con.ConnectionString = KonekcijaGlavna
        Dim datareader As SqlDataReader

        ' The reader indexes below follow this column order, so inserting or moving a column
        ' shifts every GetValue index after it. manKluc (index 31) is selected but not read.
        veskiSQL = " SELECT kliKluc, kliIme, kliPrezime, kliFaza, kliTip, kliAccManager, kliArhivskiBroj," & _
         " kliAdresa, kliMesto, kliTel1, kliTel2, kliFax, kliEmail, kliWeb, kliDirektor, kliKontakt," & _
         " kliKontaktMob, kliKontaktEmail, " & _
         " kliCelNaziv, kliEdb, kliRegBroj, kliZiro1, kliBanka1, kliZiro2, kliBanka2, " & _
         " kliOperator, kliOperatorData, kliImeLatin, kliPrezimeLatin, kliDataVnes, kliPasiven, " & _
         "manKluc, manIme FROM dKlienti, dAccManager WHERE kliAccManager = manKluc AND kliKluc = @ZaKlient"

        con.Open()

        Dim cmd As New SqlCommand(veskiSQL, con)
        ' The key is bound as a string parameter, so ZaKlient is converted with CStr first.
        cmd.Parameters.AddWithValue("@ZaKlient", CStr(ZaKlient))
        datareader = cmd.ExecuteReader

        If datareader.HasRows Then
            ' If several rows matched, each would overwrite the controls and the last one would
            ' remain.
            While datareader.Read
                ' Text assignments convert each column with VB's implicit rules. A NULL column
                ' arrives as DBNull and the conversion throws, which BrisiPodatok catches around
                ' its reload.
                txtKluc.Text = datareader.GetValue(0)
                txtImeKlient.Text = datareader.GetValue(1)
                txtPrezime.Text = datareader.GetValue(2)
                cmbFaza.SelectedValue = CInt(datareader.GetValue(3))
                cmbTip.SelectedValue = CInt(datareader.GetValue(4))
                cmbAccManager.SelectedValue = CInt(datareader.GetValue(5))
                txtArchNo.Text = datareader.GetValue(6)
                txtAdresa.Text = datareader.GetValue(7)
                ' kliMesto is matched as a string value, unlike the other combos, which take
                ' integer keys through CInt.
                cmbMesto.SelectedValue = datareader.GetValue(8).ToString
                txtTelefon.Text = datareader.GetValue(9)
                txtTelefon1.Text = datareader.GetValue(10)
                txtFax.Text = datareader.GetValue(11)
                txtEmail.Text = datareader.GetValue(12)
                txtWeb.Text = datareader.GetValue(13)
                txtDirektor.Text = datareader.GetValue(14)
                txtKontaktLice.Text = datareader.GetValue(15)
                txtLiceTel.Text = datareader.GetValue(16)
                txtEmailLice.Text = datareader.GetValue(17)
                txtNaziv.Text = datareader.GetValue(18)
                txtEDB.Text = datareader.GetValue(19)
                txtRegBroj.Text = datareader.GetValue(20)
                txtZiro1.Text = datareader.GetValue(21)
                cmbBanka1.SelectedValue = CInt(datareader.GetValue(22))
                txtZiro2.Text = datareader.GetValue(23)
                cmbBanka2.SelectedValue = CInt(datareader.GetValue(24))
                cmbOperator.SelectedValue = CInt(datareader.GetValue(25))
                txtDataOperator.Value = CDate(datareader.GetValue(26))
                txtLatinName.Text = datareader.GetValue(27)
                txtLatinSurname.Text = datareader.GetValue(28)
                ' The date is shown day first, so day 5 of month 3 reads 05-03 followed by the
                ' year, while the write methods send month first.
                txtdataVnes.Text = Format(datareader.GetValue(29), "dd-MM-yyyy")
                cbPasiven.Checked = CBool(datareader.GetValue(30))
                ' This runs after SelectedValue was set from index 5, so the displayed text ends
                ' up as the joined manIme.
                cmbAccManager.Text = datareader.GetValue(32)

            End While
        End If

        con.Close()

    End Sub


    ''' <summary>
    ''' Inserts a new client row from the controls. kliDataVnes and kliDataPromena both get today's
    ''' date, and kliPasivenOpis is always stored as an empty string.
    ''' </summary>
    Private Sub NovPodatok()

        Dim Sql As String
        Dim con As New SqlConnection
        con.ConnectionString = KonekcijaGlavna

        Sql = " INSERT INTO dKlienti " & _
        " (kliKluc, kliIme, kliPrezime, kliFaza, kliTip, kliAccManager, " & _
        "kliArhivskiBroj, kliAdresa, kliMesto, kliTel1, kliTel2, kliFax, kliEmail, kliWeb, kliDirektor, kliKontakt, " & _
        "kliKontaktMob, kliKontaktEmail, " & _
        " kliCelNaziv, kliEdb, kliRegBroj, kliZiro1, kliBanka1, kliZiro2, kliBanka2, " & _
        " kliOperator, kliOperatorData, kliImeLatin, kliPrezimeLatin, kliDataVnes, kliDataPromena, kliPasiven, kliPasivenOpis) VALUES " & _
        " (@kliKluc, @kliIme, @kliPrezime, @kliFaza, @kliTip, @kliAccManager, @kliArhivskiBroj, " & _
         " @kliAdresa, @kliMesto, @kliTel1, @kliTel2, @kliFax, @kliEmail, @kliWeb, @kliDirektor, @kliKontakt, @kliKontaktMob, @kliKontaktEmail, " & _
         " @kliCelNaziv, @kliEdb, @kliRegBroj, @kliZiro1, @kliBanka1, @kliZiro2, @kliBanka2, " & _
         " @kliOperator, @kliOperatorData, @kliImeLatin, @kliPrezimeLatin, @kliDataVnes, @kliDataPromena, @kliPasiven, '')"
        con.Open()

        Dim cmd As New SqlCommand(Sql, con)
        cmd.Parameters.AddWithValue("@kliKluc", txtKluc.Text)
        cmd.Parameters.AddWithValue("@kliIme", txtImeKlient.Text)
        cmd.Parameters.AddWithValue("@kliPrezime", txtPrezime.Text)
        ' CInt then CStr turns the selected value into integer text, so an empty selection
        ' (Nothing) is sent as "0".
        cmd.Parameters.AddWithValue("@kliFaza", CStr(CInt(cmbFaza.SelectedValue)))
        cmd.Parameters.AddWithValue("@kliTip", CStr(CInt(cmbTip.SelectedValue)))
        cmd.Parameters.AddWithValue("@kliAccManager", CStr(CInt(cmbAccManager.SelectedValue)))
        cmd.Parameters.AddWithValue("@kliArhivskiBroj", txtArchNo.Text)
        cmd.Parameters.AddWithValue("@kliAdresa", txtAdresa.Text)
        ' Appending an empty string turns a missing selection into "", so the parameter is never
        ' Nothing.
        cmd.Parameters.AddWithValue("@kliMesto", CStr(cmbMesto.SelectedValue) & "")
        cmd.Parameters.AddWithValue("@kliTel1", txtTelefon.Text)
        cmd.Parameters.AddWithValue("@kliTel2", txtTelefon1.Text)
        cmd.Parameters.AddWithValue("@kliFax", txtFax.Text)
        cmd.Parameters.AddWithValue("@kliEmail", txtEmail.Text)
        cmd.Parameters.AddWithValue("@kliWeb", txtWeb.Text)
        cmd.Parameters.AddWithValue("@kliDirektor", txtDirektor.Text)
        cmd.Parameters.AddWithValue("@kliKontakt", txtKontaktLice.Text)
        cmd.Parameters.AddWithValue("@kliKontaktMob", txtLiceTel.Text)
        cmd.Parameters.AddWithValue("@kliKontaktEmail", txtEmailLice.Text)
        cmd.Parameters.AddWithValue("@kliCelNaziv", txtNaziv.Text)
        cmd.Parameters.AddWithValue("@kliEdb", txtEDB.Text)
        cmd.Parameters.AddWithValue("@kliRegBroj", txtRegBroj.Text)
        cmd.Parameters.AddWithValue("@kliZiro1", txtZiro1.Text)
        cmd.Parameters.AddWithValue("@kliBanka1", CStr(CInt(cmbBanka1.SelectedValue)))
        cmd.Parameters.AddWithValue("@kliZiro2", txtZiro2.Text)
        cmd.Parameters.AddWithValue("@kliBanka2", CStr(CInt(cmbBanka2.SelectedValue)))
        ' As in Promeni, no operator selected is sent as "0".
        cmd.Parameters.AddWithValue("@kliOperator", CStr(CInt(cmbOperator.SelectedValue)))
        ' The server receives text, not a date value, so it must read this month-first text
        ' itself; day 5 of month 3 goes out as 03-05 followed by the year.
        cmd.Parameters.AddWithValue("@kliOperatorData", Format(txtDataOperator.Value, "MM-dd-yyyy"))
        cmd.Parameters.AddWithValue("@kliImeLatin", txtLatinName.Text)
        cmd.Parameters.AddWithValue("@kliPrezimeLatin", txtLatinSurname.Text)
        cmd.Parameters.AddWithValue("@kliDataVnes", Format(Now.Date, "MM-dd-yyyy"))
        cmd.Parameters.AddWithValue("@kliDataPromena", Format(Now.Date, "MM-dd-yyyy"))
        ' CStr of a Boolean yields "True" or "False", and PopolniPolinja reads the stored value
        ' back with CBool.
        cmd.Parameters.AddWithValue("@kliPasiven", CStr(cbPasiven.Checked))
        cmd.ExecuteNonQuery()
        ' This is reset only after ExecuteNonQuery succeeds; if the insert throws, NovKlient keeps
        ' its value.
        NovKlient = 0
        con.Close()
    End Sub

    ''' <summary>
    ''' Writes the controls back to the row whose key is in txtKluc. kliDataVnes is not in the SET
    ''' list, so the entry date survives edits, while kliDataPromena becomes today and
    ''' kliPasivenOpis is set to a single space.
    ''' </summary>
    Private Sub Promeni()
        Dim Sql As String
        Dim con As New SqlConnection
        Dim cmd As New SqlCommand
        Sql = "UPDATE dKlienti Set kliKluc = @kliKluc, kliIme = @kliIme, kliPrezime = @kliPrezime, kliFaza = @kliFaza, kliTip = @kliTip, kliAccManager = @kliAccManager, kliArhivskiBroj = @kliArhivskiBroj, kliAdresa = @kliAdresa, kliMesto = @kliMesto, kliTel1 = @kliTel1, kliTel2 = @kliTel2, kliFax = @kliFax, kliEmail = @kliEmail, kliWeb = @kliWeb, kliDirektor = @kliDirektor, kliKontakt = @kliKontakt, kliKontaktMob = @kliKontaktMob, kliKontaktEmail = @kliKontaktEmail, kliCelNaziv = @kliCelNaziv, kliEdb = @kliEdb, kliRegBroj = @kliRegBroj, kliZiro1 = @kliZiro1, kliBanka1= @kliBanka1, kliZiro2 = @kliZiro2, kliBanka2 = @kliBanka2, kliOperator = @kliOperator, kliOperatorData = @kliOperatorData, kliImeLatin = @kliImeLatin, kliPrezimeLatin = @kliPrezimeLatin, kliDataPromena = @kliDataPromena, kliPasiven = @kliPasiven, kliPasivenOpis = ' ' WHERE kliKluc = @kliKlucWhere"

        con.ConnectionString = KonekcijaGlavna
        cmd.CommandText = Sql
        cmd.Connection = con
        ' The new key and the WHERE key (@kliKlucWhere) both come from txtKluc, so the update only
        ' touches a row whose key equals the box's current text and leaves that key unchanged.
        cmd.Parameters.AddWithValue("@kliKluc", txtKluc.Text)
        cmd.Parameters.AddWithValue("@kliIme", txtImeKlient.Text)
        cmd.Parameters.AddWithValue("@kliPrezime", txtPrezime.Text)
        cmd.Parameters.AddWithValue("@kliFaza", CStr(CInt(cmbFaza.SelectedValue)))
        cmd.Parameters.AddWithValue("@kliTip", CStr(CInt(cmbTip.SelectedValue)))
        cmd.Parameters.AddWithValue("@kliAccManager", CStr(CInt(cmbAccManager.SelectedValue)))
        cmd.Parameters.AddWithValue("@kliArhivskiBroj", txtArchNo.Text)
        cmd.Parameters.AddWithValue("@kliAdresa", txtAdresa.Text)
        cmd.Parameters.AddWithValue("@kliMesto", CStr(cmbMesto.SelectedValue) & "")
        cmd.Parameters.AddWithValue("@kliTel1", txtTelefon.Text)
        cmd.Parameters.AddWithValue("@kliTel2", txtTelefon1.Text)
        cmd.Parameters.AddWithValue("@kliFax", txtFax.Text)
        cmd.Parameters.AddWithValue("@kliEmail", txtEmail.Text)
        cmd.Parameters.AddWithValue("@kliWeb", txtWeb.Text)
        cmd.Parameters.AddWithValue("@kliDirektor", txtDirektor.Text)
        cmd.Parameters.AddWithValue("@kliKontakt", txtKontaktLice.Text)
        cmd.Parameters.AddWithValue("@kliKontaktMob", txtLiceTel.Text)
        cmd.Parameters.AddWithValue("@kliKontaktEmail", txtEmailLice.Text)
        cmd.Parameters.AddWithValue("@kliCelNaziv", txtNaziv.Text)
        cmd.Parameters.AddWithValue("@kliEdb", txtEDB.Text)
        cmd.Parameters.AddWithValue("@kliRegBroj", txtRegBroj.Text)
        cmd.Parameters.AddWithValue("@kliZiro1", txtZiro1.Text)
        cmd.Parameters.AddWithValue("@kliBanka1", CStr(CInt(cmbBanka1.SelectedValue)))
        cmd.Parameters.AddWithValue("@kliZiro2", txtZiro2.Text)
        cmd.Parameters.AddWithValue("@kliBanka2", CStr(CInt(cmbBanka2.SelectedValue)))
        cmd.Parameters.AddWithValue("@kliOperator", CStr(CInt(cmbOperator.SelectedValue)))
        cmd.Parameters.AddWithValue("@kliOperatorData", Format(txtDataOperator.Value, "MM-dd-yyyy"))
        cmd.Parameters.AddWithValue("@kliImeLatin", txtLatinName.Text)
        cmd.Parameters.AddWithValue("@kliPrezimeLatin", txtLatinSurname.Text)
        cmd.Parameters.AddWithValue("@kliDataPromena", Format(Now.Date, "MM-dd-yyyy"))
        cmd.Parameters.AddWithValue("@kliPasiven", CStr(cbPasiven.Checked))
        cmd.Parameters.AddWithValue("@kliKlucWhere", txtKluc.Text)
        ' The Finally closes the connection even when the update throws; the exception still
        ' reaches the caller.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the client in txtKluc after a Yes/No confirmation; choosing No does nothing.
    ''' </summary>
    Private Sub BrisiPodatok()

        If MsgBox("Дали сте сигурни дека сакате да го избришете селектираниот рекорд?", MsgBoxStyle.YesNo, "Бришење на рекорд од базата") = MsgBoxResult.Yes Then
            Dim Sql As String
            Dim con As New SqlConnection
            Dim cmd As New SqlCommand
            Try

                Sql = "DELETE FROM dKlienti WHERE kliKluc = @kliKluc"
                con.ConnectionString = KonekcijaGlavna
                cmd.CommandText = Sql
                cmd.Connection = con
                cmd.Parameters.AddWithValue("@kliKluc", txtKluc.Text)
                con.Open()
                ' Any exception from here on, such as a rejected delete of a row referenced by
                ' other tables, jumps to the outer Catch, which closes the connection and shows a
                ' message instead of rethrowing.
                cmd.ExecuteNonQuery()
                con.Close()
                ' Clearing first means that if the reload finds no row, the form stays empty
                ' instead of still showing the deleted client.
                CistiForma()
                Try
                    ' The reload uses ZaKlient. A failure here is caught separately, so the form
                    ' is cleared again and an empty-database message is shown instead of the
                    ' linked-data message.
                    PopolniPolinja()
                Catch ex As Exception
                    CistiForma()
                    MsgBox("Базата е празна!", , "Грешка при извршување!")
                End Try
            Catch ex As Exception
                con.Close()
                MsgBox("Податокот моментално е врзан со други табели и податоци! ", , "Грешка при извршување!")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' On each key press, adds a StartsWith filter with an empty value on the display member, then
    ''' forces the DropDownList style. Each press adds another descriptor to the collection.
    ''' </summary>
    Private Sub cmbAccManager_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbAccManager.KeyPress
        Dim filter As New FilterDescriptor(Me.cmbAccManager.DisplayMember, FilterOperator.StartsWith, String.Empty)
        Me.cmbAccManager.EditorControl.FilterDescriptors.Add(filter)
        Me.cmbAccManager.DropDownStyle = RadDropDownStyle.DropDownList
    End Sub
End Class
