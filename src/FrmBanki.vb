' Manages the dBanki bank list on a Windows form: a grid of keys and names, text fields showing
' every column of the selected row, and buttons for add, change, delete, print and exit. Grid
' selection and form load call PopolniPolinja, which re-reads the row by key, and each write ends
' by calling PopolniTabela to rebind the grid. Typing in the search box rebinds the grid through
' BarajPodatok instead. The NovVnes and Otkazi flags switch btnPromeni and btnIzlezi between edit
' mode and new-entry mode. Pecati fills a DataSet and hands it to a Crystal Reports document shown
' in FrmPecati.
Imports System.Data.SqlClient
Public Class FrmBanki
    ''' <summary>
    ''' 1 while a new bank is being entered; btnPromeni then inserts instead of updating.
    ''' </summary>
    Dim NovVnes As Integer = 0
    ''' <summary>
    ''' 1 while btnIzlezi acts as cancel for a new entry; 0 means it closes the form.
    ''' </summary>
    Dim Otkazi As Integer = 0
    ''' <summary>
    ''' Binding-navigator position saved before an update so it can be written back after the grid
    ''' reloads.
    ''' </summary>
    Dim PromenaZa As Integer = 0
    Dim Dopolnitelni As Boolean
    Dim Pasiven As Boolean
    ''' <summary>
    ''' Table name, query and report file name used for printing, all set by Pecati.
    ''' </summary>
    Dim Tabela As String = ""
    Dim PrintSQL As String = ""
    Dim Report As String = ""
    ''' <summary>
    ''' Fills the grid first so PopolniPolinja has a current row; if the grid is empty, the failure
    ''' is ignored and the fields stay blank.
    ''' </summary>
    Private Sub FrmBanki_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtBaraj.Text = ""

        PopolniTabela()
        Try
            PopolniPolinja()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmBanka_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves focus to the next control the way Tab does.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Rebinds the grid and its navigator to a new BindingSource over every bank. Columns 0 and 1
    ''' follow the SELECT order, key then name.
    ''' </summary>
    Private Sub PopolniTabela()
        Dim KonBaza As New SqlConnection

        KonBaza.ConnectionString = KonekcijaGlavna
        Dim dataBaza As DataSet
        Dim bindSource As New BindingSource
        Dim selectQuery As String
        selectQuery = "SELECT banKluc, banOpis FROM dBanki"

        bnGrid.BindingSource = bindSource

        Dim daBaza As New SqlDataAdapter(selectQuery, KonBaza)
        dataBaza = New DataSet
        ' The DataTable name is never used later, because the table is read back as Tables(0).
        daBaza.Fill(dataBaza, " dBanki")
        bindSource.DataSource = dataBaza.Tables(0)
        ' Clearing DataSource first makes the grid rebuild its columns from the new source.
        gridBaza.DataSource = Nothing
        gridBaza.DataSource = bindSource
        gridBaza.Columns(0).Width = 60
        gridBaza.Columns(0).HeaderText = "Шифра"
        gridBaza.Columns(1).Width = 185
        gridBaza.Columns(1).HeaderText = "Банка"
    End Sub
    Private Sub cmbBaraj_SelectedIndexChanged(sender As Object, e As EventArgs)
        PopolniTabela()
    End Sub

    ''' <summary>
    ''' Copies the current grid row's key into txtKluc, then reads that bank again so the fields
    ''' show columns the grid does not hold. With no current row, or on any database error, the
    ''' exception is swallowed and the fields keep their old values.
    ''' </summary>
    Private Sub PopolniPolinja()
        Dim q As String

        Try
            txtKluc.Text = gridBaza.CurrentRow.Cells(0).Value.ToString

            Dim KonBanki As New SqlConnection
            KonBanki.ConnectionString = KonekcijaGlavna
            Dim CitajBPol As SqlDataReader
            q = "SELECT banKluc, banOpis, banZiro, banDanBroj, banLice FROM dBanki WHERE banKluc=@kluc"
            KonBanki.Open()

            Dim KomBanki As New SqlCommand(q, KonBanki)
            KomBanki.Parameters.AddWithValue("@kluc", txtKluc.Text)

            CitajBPol = KomBanki.ExecuteReader()

            ' banKluc is matched exactly, so at most one row is expected; with several, the last
            ' one read would be shown.
            If CitajBPol.HasRows Then

                While CitajBPol.Read

                    ' A NULL column comes back as DBNull, which shows as an empty field.
                    txtOpis.Text = CitajBPol.GetValue(1).ToString
                    txtZiro.Text = CitajBPol.GetValue(2).ToString
                    txtDanBroj.Text = CitajBPol.GetValue(3).ToString
                    txtLice.Text = CitajBPol.GetValue(4).ToString

                End While
            End If
            KonBanki.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears every field. New-entry mode and the delete path both call it before filling the
    ''' fields again.
    ''' </summary>
    Private Sub PrazniPolinja()
        txtKluc.Text = ""
        txtOpis.Text = ""
        txtZiro.Text = ""
        txtDanBroj.Text = ""
        txtLice.Text = ""
    End Sub
    Private Sub gridBaza_SelectionChanged(sender As Object, e As EventArgs) Handles gridBaza.SelectionChanged
        PopolniPolinja()
    End Sub
    Private Sub txtBaraj_TextChanged(sender As Object, e As EventArgs) Handles txtBaraj.TextChanged
        BarajPodatok()
    End Sub
    ''' <summary>
    ''' Enters new-entry mode. The grid is disabled so a selection change cannot overwrite the
    ''' fields, and MaxSifra proposes the next key.
    ''' </summary>
    Private Sub btnNov_Click(sender As Object, e As EventArgs) Handles btnNov.Click
        btnNov.Enabled = False
        gridBaza.Enabled = False
        NovVnes = 1
        Otkazi = 1
        PrazniPolinja()
        MaxSifra()
        txtOpis.Focus()
        btnPromeni.Text = "Внеси"
        btnIzlezi.Text = "Откажи"
    End Sub
    ''' <summary>
    ''' In new-entry mode the buttons are restored only after NovPodatok returns True, so a failed
    ''' insert leaves the form ready for another try.
    ''' </summary>
    Private Sub btnPromeni_Click(sender As Object, e As EventArgs) Handles btnPromeni.Click
        If NovVnes = 1 Then
            If Not NovPodatok() Then Exit Sub
            btnNov.Enabled = True
            gridBaza.Enabled = True
            NovVnes = 0
            Otkazi = 0
            btnPromeni.Text = "Промени"
            btnIzlezi.Text = "Излези"
        Else
            If NovVnes = 0 Then
                ' The position is read before PopolniTabela rebinds the grid, and the saved number
                ' is written back into the position box afterwards.
                PromenaZa = bnGridPositionItem.Text
                PromeniPodatok()
                gridBaza.Focus()
                PopolniTabela()
                bnGridPositionItem.Text = PromenaZa
                bnGridPositionItem.Focus()
                btnPromeni.Text = "Промени"
                btnIzlezi.Text = "Излези"
            End If
        End If
    End Sub
    Private Sub btnBrisi_Click(sender As Object, e As EventArgs) Handles btnBrisi.Click
        BrisiPodatok()
        gridBaza.Focus()

    End Sub
    Private Sub btnPecati_Click(sender As Object, e As EventArgs) Handles btnPecati.Click
        Try
            Pecati()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Грешка при извршување!")
        End Try
    End Sub
    Private Sub btnIzlezi_Click(sender As Object, e As EventArgs) Handles btnIzlezi.Click
        ' In new-entry mode this cancels: it restores the grid and buttons but keeps the typed
        ' values in the fields. Otherwise it closes the form.
        If Otkazi = 1 Then
            btnNov.Enabled = True
            gridBaza.Enabled = True
            NovVnes = 0
            Otkazi = 0
            btnPromeni.Text = "Промени"
            btnIzlezi.Text = "Излези"
        Else
            If Otkazi = 0 Then
                Me.Close()
            End If
        End If
    End Sub
    Private Function NovPodatok() As Boolean
        ' The key "0" counts as missing. txtLice is the only optional field. Only a stored bank
        ' gives True, so new-entry mode stays open after a message.
        If txtKluc.Text = "0" Or txtOpis.Text = "" Or txtZiro.Text = "" Or txtDanBroj.Text = "" Then
            MsgBox("Молиме внесете шифра или димензија! ", vbInformation + vbOKOnly, "Zenvinor - Грешка при внесување!")
        Else
            ' Any insert failure shows the exception text first and then the duplicate-key
            ' message, whatever the cause was.
            Dim KonBanki As New SqlConnection

            KonBanki.ConnectionString = KonekcijaGlavna
            Try
                Dim q As String = "INSERT INTO dBanki(banKluc, banOpis, banZiro, banDanBroj, banLice) values (@kluc, @opis, @ziro, @danbroj, @lice)"
                KonBanki.Open()

                Dim KomBanki As New SqlCommand(q, KonBanki)
                KomBanki.Parameters.AddWithValue("@kluc", txtKluc.Text)
                KomBanki.Parameters.AddWithValue("@opis", txtOpis.Text)
                KomBanki.Parameters.AddWithValue("@ziro", txtZiro.Text)
                KomBanki.Parameters.AddWithValue("@danbroj", txtDanBroj.Text)
                KomBanki.Parameters.AddWithValue("@lice", txtLice.Text)
                KomBanki.ExecuteNonQuery()

                KonBanki.Close()

                PopolniTabela()
                Return True
            Catch ex As Exception
                KonBanki.Close()
                MsgBox(ex.ToString)
                MsgBox("Шифрата веќе постои во базата! Пробајте повторно.", , "Грешка при извршување!")
            End Try
        End If
        Return False
    End Function
    Private Sub PromeniPodatok()
        Dim KonBanki As New SqlConnection
        Dim KomBanki As New SqlCommand

        ' Only the key and the name are checked here, unlike the insert path, which also requires
        ' the account and tax-number fields.
        If txtKluc.Text = "0" Or txtOpis.Text = "" Then
            MsgBox("Молиме внесете шифра! ", vbInformation + vbOKOnly, "Zenvinor - Грешка при извршување!")
        Else
            Try
                Try
                    Dim q As String = "UPDATE dBanki SET " & _
                                    " banKluc = @kluc, " & _
                                    " banOpis = @opis, " & _
                                    " banZiro = @ziro, " & _
                                    " banDanBroj = @danbroj, " & _
                                    " banLice = @lice " & _
                                    " WHERE " & _
                                    " banKluc = @kluc"
                    KonBanki.ConnectionString = KonekcijaGlavna
                    KomBanki.CommandText = q
                    KomBanki.Parameters.AddWithValue("@kluc", txtKluc.Text)
                    KomBanki.Parameters.AddWithValue("@opis", txtOpis.Text)
                    KomBanki.Parameters.AddWithValue("@ziro", txtZiro.Text)
                    KomBanki.Parameters.AddWithValue("@danbroj", txtDanBroj.Text)
                    KomBanki.Parameters.AddWithValue("@lice", txtLice.Text)
                    KomBanki.Connection = KonBanki
                    KonBanki.Open()
                    KomBanki.ExecuteNonQuery()
                    KonBanki.Close()

                    ' Reloads the fields from the stored row so they show what was saved.
                    Try
                        PopolniPolinja()
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                    KonBanki.Close()

                    MsgBox("Шифрата не трпи промени! Ако имате грешка во шифрата, избришете го податокот и внесете го како нов.", MsgBoxStyle.Critical, "Zenvinor - Грешка при извршување!")
                End Try
            Catch ex As Exception
                MsgBox("Имате грешка при внесувањето! ", MsgBoxStyle.Critical, "Zenvinor - Грешка при извршување!")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation before doing anything. The key "0" is ignored after a Yes, and the row
    ''' is deleted by txtKluc, not by the grid's current row.
    ''' </summary>
    Private Sub BrisiPodatok()
        If MsgBox("Дали сте сигурни дека сакате да го избришете селектираниот рекорд?", MsgBoxStyle.YesNo, "Бришење на рекорд од базата") = MsgBoxResult.Yes Then
            If txtKluc.Text = "0" Then
                Exit Sub
            End If
            Dim KonBanki As New SqlConnection
            Dim KomBanki As New SqlCommand
            Try
                Dim q As String = "DELETE FROM dBanki WHERE banKluc = @kluc"
                KonBanki.ConnectionString = KonekcijaGlavna
                KomBanki.CommandText = q
                KomBanki.Parameters.AddWithValue("@kluc", txtKluc.Text)
                KomBanki.Connection = KonBanki
                KonBanki.Open()
                KomBanki.ExecuteNonQuery()

                KonBanki.Close()

                ' After the delete, fields are cleared, the grid is reloaded and the fields are
                ' refilled from the new current row.
                PrazniPolinja()
                PopolniTabela()
                Try
                    PopolniPolinja()
                Catch ex As Exception
                    PrazniPolinja()
                    MsgBox("Базата е празна!",, "Грешка при извршување!")
                End Try
            Catch ex As Exception
                KonBanki.Close()
                MsgBox("Податокот моментално е врзан со други табели и податоци! ",, "Грешка при извршување!")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Runs on each change to the search box. The query comes from BarajVoSifrarnik, with the key
    ''' and name columns and the table name as arguments. The grid layout matches PopolniTabela. On
    ''' error the previous grid contents stay.
    ''' </summary>
    Private Sub BarajPodatok()
        Dim KonBanki As New SqlConnection
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim bs As New BindingSource
        Dim q As String
        KonBanki.ConnectionString = KonekcijaGlavna
        Try
            BarajTxt = txtBaraj
            q = BarajVoSifrarnik(" banKluc", "banOpis", "banOpis", " dBanki", "")

            da = New SqlDataAdapter(q, KonBanki)
            ds = New DataSet
            bnGrid.BindingSource = bs
            da.Fill(ds, " dBanki")
            bs.DataSource = ds.Tables(0)
            gridBaza.DataSource = Nothing
            gridBaza.DataSource = bs
            gridBaza.Columns(0).Width = 60
            gridBaza.Columns(0).HeaderText = "Шифра"
            gridBaza.Columns(1).Width = 185
            gridBaza.Columns(1).HeaderText = "Банка"

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Proposes the highest key plus one. For example, MAX(banKluc) = 17 becomes "18" in txtKluc.
    ''' </summary>
    Private Sub MaxSifra()
        Try
            Dim Konekcija As New SqlConnection
            Dim MaxKlucRead As SqlDataReader
            Dim q As String
            Dim MaxKluc As String

            Konekcija.ConnectionString = KonekcijaGlavna
            q = "SELECT Max(banKluc) FROM dBanki"
            Konekcija.Open()

            Dim Komanda As New SqlCommand(q, Konekcija)
            MaxKlucRead = Komanda.ExecuteReader()
            ' On an empty table MAX returns one row holding NULL, so HasRows is True. CDbl of
            ' DBNull then throws, and the Catch sets the key to 1.
            If MaxKlucRead.HasRows Then
                While MaxKlucRead.Read
                    MaxKluc = CDbl(MaxKlucRead.GetValue(0))
                    txtKluc.Text = MaxKluc + 1
                End While
            Else
                txtKluc.Text = 1
            End If
            Konekcija.Close()
        Catch ex As Exception
            txtKluc.Text = 1
        End Try
    End Sub
    ''' <summary>
    ''' Exceptions are not caught here. btnPecati_Click shows their message, including the
    ''' missing-report-file error thrown below.
    ''' </summary>
    Private Sub Pecati()
        Dim DataSet As New DataSet
        Dim DataAdapter As New SqlDataAdapter
        Dim ConnectionSQL As New SqlConnection
        PrintSQL = "SELECT banKluc, banOpis, banZiro, banDanBroj, banLice from dBanki"
        Tabela = "dBanki"
        Report = "crBanka.rpt"

        ConnectionSQL.ConnectionString = KonekcijaGlavna

        DataAdapter.SelectCommand = New SqlCommand(PrintSQL, ConnectionSQL)
        DataAdapter.Fill(DataSet, Tabela)
        Dim reportFile = IO.Path.Combine(My.Settings.PatekaReport, Report)
        If Not IO.File.Exists(reportFile) Then _
           Throw New Exception("Unable to locate report file:" & vbCrLf & reportFile)
        Dim ReportDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ReportDoc.Load(reportFile)
        ' Applies the Server, Baza, UserBaza and PassBaza values to the report's first data-source
        ' connection before the database check.
        ReportDoc.DataSourceConnections.Item(0).SetConnection(Server, Baza, UserBaza, PassBaza)

        ReportDoc.VerifyDatabase()
        ' The report is fed the DataSet filled above, with the table named by Tabela.
        ReportDoc.SetDataSource(DataSet)
        FrmPecati.Text = "Прегледи"
        FrmPecati.StartPosition = FormStartPosition.CenterScreen
        FrmPecati.CrystalReportViewer1.ShowRefreshButton = False
        FrmPecati.CrystalReportViewer1.ShowCloseButton = False
        FrmPecati.CrystalReportViewer1.ShowGroupTreeButton = False
        FrmPecati.CrystalReportViewer1.ReportSource = ReportDoc

        ' FrmPecati is opened as an MDI child of frmGlavna, centered, with the refresh, close and
        ' group-tree buttons hidden.
        FrmPecati.MdiParent = frmGlavna
        FrmPecati.Show()
    End Sub
End Class
