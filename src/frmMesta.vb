' Maintains places, each tied to a country and a region: it lists them, filters them by code
' prefix, and adds, updates, deletes and prints them. On load the two lookup combos are bound
' first and the grid is filled. The grid's current row then drives PopolniPolinja, which reads
' that record into the edit fields, and each selection change repeats this. The NovVnes and Otkazi
' flags switch the Promeni and Izlezi buttons between edit mode and add mode. The grid loaders
' store PrintSql, Report and the search pattern, which Pecati reuses so the printout shows the
' same rows as the grid.
Imports Telerik.WinControls.UI.Localization
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data
Imports System.Data.SqlClient
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Public Class frmMesta
    ''' <summary>
    ''' NovVnes = 1 marks add mode, and Otkazi = 1 makes Izlezi cancel instead of close; btnNov sets
    ''' both and both are reset together. PromenaZa keeps the navigator position across a reload
    ''' after an update.
    ''' </summary>
    Dim NovVnes As Integer = 0, Otkazi As Integer = 0, PromenaZa As Integer = 0
    Dim Dopolnitelni As Boolean
    Dim Pasiven As Boolean
    ''' <summary>
    ''' PrintSql, Tabela and Report are written by PopolniTabela and BarajPodatok and read by
    ''' Pecati, so printing follows whichever loader ran last.
    ''' </summary>
    Dim PrintSql As String
    Dim Tabela As String
    Dim Report As String
    Dim BarajVrednost As String = ""

    ''' <summary>
    ''' Every activation returns the form to Normal, and the window state decides which column
    ''' layout the grid loaders apply.
    ''' </summary>
    Private Sub frmMesto_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Order matters: the combos must be bound before PopolniPolinja sets their SelectedValue, and
    ''' the grid must be filled before PopolniPolinja reads its current row. With no rows that read
    ''' fails, the exception is swallowed, and the fields stay empty.
    ''' </summary>
    Private Sub frmMesta_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtBaraj.Text = ""
        PopolniSifrarnikDrzava()
        PopolniSifrarnikRegion()
        PopolniTabela()
        Try
            PopolniPolinja()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter is turned into Tab, so pressing Enter moves focus to the next control for keys that
    ''' reach the form.
    ''' </summary>
    Private Sub frmMesta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Binds the country combo to the first table that SifrarnikDrzava leaves in dsDrzava, with
    ''' drzKluc as the value and drzOpis as the text. Column auto-generation is off, so only the two
    ''' columns added here appear in the drop-down.
    ''' </summary>
    Private Sub PopolniSifrarnikDrzava()
        SifrarnikDrzava()
        cmbDrzava.EditorControl.MasterTemplate.AutoGenerateColumns = False
        cmbDrzava.DataSource = dsDrzava.Tables(0)
        cmbDrzava.ValueMember = "drzKluc"
        cmbDrzava.DisplayMember = "drzOpis"

        Dim comboElement As RadMultiColumnComboBoxElement = cmbDrzava.MultiColumnComboBoxElement
        comboElement.EditorControl.MasterTemplate.AutoGenerateColumns = False

        comboElement.DropDownSizingMode = SizingMode.UpDownAndRightBottom

        Dim col As New GridViewTextBoxColumn("drzKluc")
        col.HeaderText = "Шифра"
        comboElement.Columns.Add(col)

        col = New GridViewTextBoxColumn("drzOpis")
        col.HeaderText = "Назив"
        col.HeaderTextAlignment = ContentAlignment.MiddleLeft
        col.Width = 152
        comboElement.Columns.Add(col)
        cmbDrzava.MultiColumnComboBoxElement.AutoCompleteMode = AutoCompleteMode.SuggestAppend
    End Sub

    ''' <summary>
    ''' Adds one composite filter that keeps a row when either its code or its name contains the
    ''' descriptor value; both values start empty. Each call adds another such filter, and the
    ''' argument is returned unchanged.
    ''' </summary>
    Private Function MultiFilter(ByRef Int As Integer) As Integer
        cmbDrzava.AutoFilter = True

        Dim compFilter As New CompositeFilterDescriptor()

        Dim filter1 As New FilterDescriptor("drzKluc", FilterOperator.Contains, "")
        Dim filter2 As New FilterDescriptor("drzOpis", FilterOperator.Contains, "")

        compFilter.FilterDescriptors.Add(filter1)
        compFilter.FilterDescriptors.Add(filter2)
        compFilter.LogicalOperator = FilterLogicalOperator.Or

        cmbDrzava.EditorControl.FilterDescriptors.Add(compFilter)
        Return Int
    End Function
    ''' <summary>
    ''' Same binding as the country combo but for regions, with a minimum drop-down size of 223 by
    ''' 200 so both columns fit.
    ''' </summary>
    Private Sub PopolniSifrarnikRegion()
        SifrarnikRegion()
        cmbRegion.EditorControl.MasterTemplate.AutoGenerateColumns = False
        cmbRegion.DataSource = dsRegion.Tables(0)
        cmbRegion.DisplayMember = "regOpis"
        cmbRegion.ValueMember = "regKluc"

        Dim comboElement As RadMultiColumnComboBoxElement = cmbRegion.MultiColumnComboBoxElement
        comboElement.EditorControl.MasterTemplate.AutoGenerateColumns = False

        comboElement.DropDownSizingMode = SizingMode.UpDownAndRightBottom
        comboElement.DropDownMinSize = New Size(223, 200)

        Dim col As New GridViewTextBoxColumn("regKluc")
        col.HeaderText = "Шифра"
        comboElement.Columns.Add(col)

        col = New GridViewTextBoxColumn("regOpis")
        col.HeaderText = "Назив"
        col.HeaderTextAlignment = ContentAlignment.MiddleLeft
        col.Width = 152
        comboElement.Columns.Add(col)
        cmbRegion.MultiColumnComboBoxElement.AutoCompleteMode = AutoCompleteMode.SuggestAppend
    End Sub
    ''' <summary>
    ''' Reloads every place through the WHERE join, so a place whose country or region is missing
    ''' from its lookup table is not listed. A maximized form gets widths and headers for columns 0
    ''' to 5; otherwise only the code and country columns are styled.
    ''' </summary>
    Private Sub PopolniTabela()
        Try
            ' Errors from clearing the grid are ignored so the reload still goes ahead.
            gridBaza.Rows.Clear()
            gridBaza.Columns.Clear()
        Catch ex As Exception

        End Try
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim bs As New BindingSource
        Dim sel As String
        Dim Kon As New SqlConnection
        Kon.ConnectionString = KonekcijaGlavna
        sel = "SELECT mesKluc, drzOpis, regOpis, mesPtt, mesPovikTel, mesOpis, regKluc, drzKluc, mesDrzava, mesRegion FROM dMesto, dDrzava, dRegion WHERE mesDrzava = drzKluc and mesRegion = regKluc"
        PrintSql = sel
        Tabela = "dRegion"
        Report = "crMesto.rpt"
        ' The navigator gets the new BindingSource, so its position item tracks the grid;
        ' btnPromeni reads that position.
        bnGrid.BindingSource = bs

        da = New SqlDataAdapter(sel, Kon)
        ds = New DataSet
        da.Fill(ds, "dMesto")
        bs.DataSource = ds.Tables(0)

        If Me.WindowState = FormWindowState.Maximized Then
            With gridBaza
                ' Detaching first makes the grid rebuild its columns from the new source before
                ' columns are styled by index.
                .DataSource = Nothing
                .DataSource = bs
                .Columns(0).Width = 60
                .Columns(0).HeaderText = "Место"
                .Columns(1).Width = 185
                .Columns(1).HeaderText = "Држава"
                .Columns(2).Width = 185
                .Columns(2).HeaderText = "Регион"
                .Columns(3).Width = 50
                .Columns(3).HeaderText = "ПТТ"
                .Columns(4).Width = 50
                .Columns(4).HeaderText = "Пов. број"
                .Columns(5).Width = 200
                .Columns(5).HeaderText = "Опис"
            End With
        Else
            With gridBaza
                .DataSource = Nothing
                .DataSource = bs
                .Columns(0).Width = 60
                .Columns(0).HeaderText = "Место"
                .Columns(1).Width = 185
                .Columns(1).HeaderText = "Држава"
            End With
        End If
    End Sub

    Private Sub cmbBaraj_SelectedIndexChanged(sender As Object, e As EventArgs)
        PopolniTabela()
    End Sub

    ''' <summary>
    ''' Copies the code from column 0 of the grid's current row into txtKluc and reads that one
    ''' place by parameter. It throws when there is no current row, so its callers guard against
    ''' that or catch it. SelectedValue picks the lookup rows, and then Text sets the shown
    ''' descriptions from the joined names.
    ''' </summary>
    Private Sub PopolniPolinja()
        Dim Kon As New SqlConnection
        Dim Sel As String
        Dim datareader As SqlDataReader
        txtKluc.Text = gridBaza.CurrentRow.Cells(0).Value.ToString
        Kon.ConnectionString = KonekcijaGlavna
        Sel = "SELECT mesKluc, mesDrzava, mesOpis, mesRegion, mesPTT, mesPovikTel, drzOpis, regOpis from dMesto, dDrzava, dRegion where dMesto.mesDrzava = dDrzava.drzKluc and dMesto.mesRegion = dRegion.regKluc and mesKluc= @Kluc"
        Kon.Open()
        Dim Com As New SqlCommand(Sel, Kon)
        Com.Parameters.AddWithValue("@Kluc", txtKluc.Text)
        datareader = Com.ExecuteReader
        ' If several rows came back, the last one read would fill the fields.
        If datareader.HasRows = True Then
            While datareader.Read
                cmbDrzava.SelectedValue = CStr(datareader.GetValue(1))
                txtOpis.Text = datareader.GetValue(2)
                cmbRegion.SelectedValue = CInt(datareader.GetValue(3))
                txtPtt.Text = datareader.GetValue(4)
                txtPovikTel.Text = datareader.GetValue(5)
                cmbDrzava.Text = datareader.GetValue(6)
                cmbRegion.Text = datareader.GetValue(7)
            End While
        End If
        Kon.Close()
    End Sub
    Private Sub PrazniPolinja()
        txtKluc.Text = ""
        cmbDrzava.SelectedValue = 0
        cmbRegion.SelectedValue = 0
        txtPtt.Text = ""
        txtPovikTel.Text = ""
        txtOpis.Text = ""
    End Sub
    ''' <summary>
    ''' SelectionChanged can fire while the grid is rebinding with no current row, which
    ''' PopolniPolinja cannot handle.
    ''' </summary>
    Private Sub gridBaza_SelectionChanged(sender As Object, e As EventArgs) Handles gridBaza.SelectionChanged
        If gridBaza.CurrentRow Is Nothing Then Exit Sub
        PopolniPolinja()
    End Sub

    ''' <summary>
    ''' Every keystroke runs a fresh prefix query against the database.
    ''' </summary>
    Private Sub txtBaraj_TextChanged(sender As Object, e As EventArgs) Handles txtBaraj.TextChanged
        BarajPodatok()
    End Sub

    ''' <summary>
    ''' Add mode disables the grid so a selection change cannot overwrite the fields being typed.
    ''' Promeni is relabelled as save, Izlezi as cancel, and the country combo shows a prompt
    ''' instead of a value.
    ''' </summary>
    Private Sub btnNov_Click(sender As Object, e As EventArgs) Handles btnNov.Click
        btnNov.Enabled = False
        gridBaza.Enabled = False
        NovVnes = 1
        Otkazi = 1
        PrazniPolinja()
        txtKluc.Focus()
        btnPromeni.Text = "Внеси"
        btnPromeni.Image = My.Resources.Save_Zeleno_32
        btnIzlezi.Text = "Откажи"
        btnIzlezi.Image = My.Resources.Cancel_Crveno_32
        cmbDrzava.SelectedValue = 0
        cmbDrzava.Text = "Одберете:"
    End Sub
    ''' <summary>
    ''' In add mode the form leaves add mode once the insert succeeded; NovPodatok reports its own
    ''' errors, and add mode stays for another try. Otherwise the current record is updated, the
    ''' table is reloaded, and the saved position is written back.
    ''' </summary>
    Private Sub btnPromeni_Click(sender As Object, e As EventArgs) Handles btnPromeni.Click
        If NovVnes = 1 Then
            If Not NovPodatok() Then Exit Sub
            btnNov.Enabled = True
            gridBaza.Enabled = True
            NovVnes = 0
            Otkazi = 0
            btnPromeni.Text = "Промени"
            btnPromeni.Image = My.Resources.EditProp_Plavo_32
            btnIzlezi.Text = "Излези"
            btnIzlezi.Image = My.Resources.Shutdown_Crveno_32
        ElseIf NovVnes = 0 Then
            ' The navigator's position text converts implicitly to Integer; for example, "3" for
            ' the third row is kept as 3 and put back after the reload.
            PromenaZa = bnGridPositionItem.Text
            PromeniPodatok()
            gridBaza.Focus()

            PopolniTabela()
            bnGridPositionItem.Text = PromenaZa
            bnGridPositionItem.Focus()
            btnPromeni.Text = "Промени"
            btnPromeni.Image = My.Resources.EditProp_Plavo_32
            btnIzlezi.Text = "Излези"
            btnIzlezi.Image = My.Resources.Shutdown_Crveno_32
        End If
    End Sub

    ''' <summary>
    ''' BrisiPodatok asks for confirmation itself, so the click goes straight to it.
    ''' </summary>
    Private Sub btnBrisi_Click(sender As Object, e As EventArgs) Handles btnBrisi.Click
        BrisiPodatok()
        gridBaza.Focus()
    End Sub

    ''' <summary>
    ''' Pecati throws when the report file is missing or its query fails; the message is shown here
    ''' instead of ending the click handler.
    ''' </summary>
    Private Sub btnPecati_Click(sender As Object, e As EventArgs) Handles btnPecati.Click
        Try
            Pecati()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Грешка при извршување!")
        End Try
    End Sub

    ''' <summary>
    ''' In add mode this only leaves add mode and restores the buttons and grid; the typed fields
    ''' stay until the next selection. Outside add mode the form closes.
    ''' </summary>
    Private Sub btnIzlezi_Click(sender As Object, e As EventArgs) Handles btnIzlezi.Click

        If Otkazi = 1 Then
            btnNov.Enabled = True
            gridBaza.Enabled = True
            NovVnes = 0
            Otkazi = 0
            btnPromeni.Text = "Промени"
            btnPromeni.Image = My.Resources.EditProp_Plavo_32
            btnIzlezi.Text = "Излези"
            btnIzlezi.Image = My.Resources.Shutdown_Crveno_32
        ElseIf Otkazi = 0 Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Inserts the fields as a new place. A combo with no value gives Nothing, which CType turns
    ''' into 0, so "0" is sent. True once the place is stored.
    ''' </summary>
    Private Function NovPodatok() As Boolean
        Dim Kon As New SqlConnection
        Dim Com As SqlCommand
        Dim Query As String
        Kon.ConnectionString = KonekcijaGlavna

        Try
            Query = "INSERT INTO dMesto(mesKluc, mesDrzava, mesOpis, mesRegion, mesPTT, mesPovikTel) values (@Kluc, @Drzava, @Opis, @Region, @Ptt, @PovikTel)"
            Kon.Open()
            Com = New SqlCommand(Query, Kon)
            Com.Parameters.AddWithValue("@Kluc", txtKluc.Text)
            Com.Parameters.AddWithValue("@Drzava", CStr(CType(cmbDrzava.SelectedValue, Integer)))
            Com.Parameters.AddWithValue("@Opis", txtOpis.Text)
            Com.Parameters.AddWithValue("@Region", CStr(CType(cmbRegion.SelectedValue, Integer)))
            Com.Parameters.AddWithValue("@Ptt", txtPtt.Text)
            Com.Parameters.AddWithValue("@PovikTel", txtPovikTel.Text)
            Com.ExecuteNonQuery()
            Kon.Close()
            ' The reload makes the new row appear in the grid before add mode ends.
            PopolniTabela()
            Return True

        Catch ex As Exception
            Kon.Close()
            MsgBox("Шифрата веќе постои во базата! Пробајте повторно.", MsgBoxStyle.OkOnly, "Грешка при извршување!")
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Does nothing when the code is "0". mesKluc appears only in the WHERE clause, so the code
    ''' cannot be changed here; if txtKluc names no row, the update affects nothing and no message
    ''' appears.
    ''' </summary>
    Private Sub PromeniPodatok()
        Dim Kon As New SqlConnection
        Dim Com As New SqlCommand
        Dim Query As String
        If txtKluc.Text <> "0" Then
            Try
                Try
                    Query = "UPDATE dMesto SET  " &
                                               "mesDrzava = @Drzava, " &
                                               " mesRegion = @Region, " &
                                               " mesOpis = @Opis, " &
                                               " mesPTT = @Ptt, " &
                                               " mesPovikTel = @PovikTel" &
                                               "  WHERE mesKluc = @Kluc"
                    Com.Parameters.AddWithValue("@Drzava", CStr(CType(cmbDrzava.SelectedValue, Integer)))
                    Com.Parameters.AddWithValue("@Region", CStr(CType(cmbRegion.SelectedValue, Integer)))
                    Com.Parameters.AddWithValue("@Opis", txtOpis.Text)
                    Com.Parameters.AddWithValue("@Ptt", txtPtt.Text)
                    Com.Parameters.AddWithValue("@PovikTel", txtPovikTel.Text)
                    Com.Parameters.AddWithValue("@Kluc", txtKluc.Text)
                    Kon.ConnectionString = KonekcijaGlavna
                    Com.CommandText = Query
                    Com.Connection = Kon
                    Kon.Open()
                    Com.ExecuteNonQuery()
                    Kon.Close()
                    Try
                        ' Refills the fields from the grid's current row, not from txtKluc; any
                        ' error while doing so is ignored.
                        PopolniPolinja()
                    Catch ex As Exception

                    End Try

                Catch ex As Exception
                    Kon.Close()
                    MsgBox("Шифрата не трпи промени! Ако имате грешка во шифрата, избришете го податокот и внесете го како нов.", MsgBoxStyle.Critical, "Zenvinor - Грешка при извршување!")
                End Try

            Catch ex As Exception
                MsgBox("Имате грешка при внесувањето! ", MsgBoxStyle.Critical, "Zenvinor - Грешка при извршување!")
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Asks first and skips code "0". After a delete it clears the fields, reloads, and refills
    ''' from whichever row is now current. When no row is left, that refill throws and the "empty
    ''' database" message is shown. Any failure of the delete itself is reported as the record being
    ''' linked to other data.
    ''' </summary>
    Private Sub BrisiPodatok()
        Dim Soobshtenie As Integer
        Soobshtenie = MsgBox("Дали сте сигурни дека сакате да го избришете селектираниот рекорд?", MsgBoxStyle.YesNo, "Бришење на рекорд од базата")
        If Soobshtenie = MsgBoxResult.Yes Then
            If txtKluc.Text <> "0" Then
                Dim Kon As New SqlConnection
                Dim Com As New SqlCommand
                Try
                    Dim Query As String
                    Query = "DELETE FROM dMesto WHERE mesKluc = @Kluc"
                    Kon.ConnectionString = KonekcijaGlavna
                    Com.CommandText = Query
                    Com.Parameters.AddWithValue("@Kluc", txtKluc.Text)
                    Com.Connection = Kon
                    Kon.Open()
                    Com.ExecuteNonQuery()
                    Kon.Close()
                    PrazniPolinja()
                    PopolniTabela()
                    Try
                        PopolniPolinja()
                    Catch ex As Exception
                        PrazniPolinja()
                        MsgBox("Базата е празна!", MsgBoxStyle.OkOnly, "Грешка при извршување!")
                    End Try

                Catch ex As Exception
                    Kon.Close()
                    MsgBox("Податокот моментално е врзан со други табели и податоци! ", MsgBoxStyle.OkOnly, "Грешка при извршување!")
                End Try

            End If
        End If

    End Sub
    ''' <summary>
    ''' Filters by code prefix: typing "12" gives the pattern "12%", which matches codes such as 12
    ''' or 125. The query and pattern are stored for Pecati and Tabela is set to dMesto. Any error
    ''' is swallowed and the grid keeps its previous rows.
    ''' </summary>
    Private Sub BarajPodatok()
        Dim Kon As New SqlConnection
        Dim ds As DataSet
        Dim bs As New BindingSource
        Kon.ConnectionString = KonekcijaGlavna
        Try
            BarajTxt = txtBaraj
            Dim Sel = "SELECT mesKluc, drzOpis, regOpis, mesPtt, mesPovikTel, mesOpis, regKluc, drzKluc, mesDrzava, mesRegion FROM dMesto, dDrzava, dRegion WHERE dMesto.mesDrzava = dDrzava.drzKluc and dMesto.mesRegion = dRegion.regKluc AND meskluc LIKE @Baraj"
            BarajVrednost = txtBaraj.Text & "%"
            PrintSql = Sel

            Dim da As SqlDataAdapter
            da = New SqlDataAdapter(Sel, Kon)
            da.SelectCommand.Parameters.AddWithValue("@Baraj", BarajVrednost)
            ds = New DataSet
            ' Rebinding the navigator keeps its position item in step with the filtered rows.
            bnGrid.BindingSource = bs

            da.Fill(ds)
            bs.DataSource = ds.Tables(0)
            PrintSql = Sel
            Tabela = "dMesto"
            Report = "crMesto.rpt"

            If Me.WindowState = FormWindowState.Maximized Then
                With gridBaza
                    .DataSource = Nothing
                    .DataSource = bs
                    .Columns(0).Width = 60
                    .Columns(0).HeaderText = "Место"
                    .Columns(1).Width = 185
                    .Columns(1).HeaderText = "Држава"
                    .Columns(2).Width = 185
                    .Columns(2).HeaderText = "Регион"
                    .Columns(3).Width = 50
                    .Columns(3).HeaderText = "ПТТ"
                    .Columns(4).Width = 50
                    .Columns(4).HeaderText = "Пов. број"
                    .Columns(5).Width = 200
                    .Columns(5).HeaderText = "Опис"
                End With
            Else
                With gridBaza
                    .DataSource = Nothing
                    .DataSource = bs
                    .Columns(0).Width = 60
                    .Columns(0).HeaderText = "Место"
                    .Columns(1).Width = 185
                    .Columns(1).HeaderText = "Држава"
                End With
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Puts the largest stored code plus one into txtKluc. A maximum of 57 becomes the string "57",
    ''' and adding 1 converts it back to a number, so the field shows 58. A failure, including a
    ''' NULL maximum on an empty table, is swallowed and leaves txtKluc as it was.
    ''' </summary>
    Private Sub MaxSifra()
        Try
            Dim Kon As New SqlConnection
            Dim Query As String
            Kon.ConnectionString = KonekcijaGlavna
            Dim MaxKluc As String
            Dim Max As SqlDataReader
            Query = "SELECT Max (mesKluc) FROM dMesto"
            Kon.Open()
            Dim Com As New SqlCommand(Query, Kon)
            Max = Com.ExecuteReader
            If Max.HasRows = True Then
                While Max.Read
                    MaxKluc = CDbl(Max.GetValue(0))
                    txtKluc.Text = MaxKluc + 1
                End While
            End If
            Kon.Close()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Fills a fresh DataSet from the stored PrintSql and loads the report file named by Report
    ''' from the folder in PatekaReport. The report's first connection is pointed at the module's
    ''' server credentials and verified, and the DataSet is supplied as its data. The result is
    ''' shown in the shared FrmPecati viewer as a child of frmGlavna. PopolniParametriheader runs
    ''' before the viewer receives paramFields.
    ''' </summary>
    Private Sub Pecati()
        Dim dsPodatoci As New DataSet("dMesto")
        Dim adapter As New SqlDataAdapter()
        Dim cnn As New SqlConnection()
        Dim reportDocument1 As New ReportDocument()
        Dim reportPath As String

        cnn.ConnectionString = KonekcijaGlavna

        adapter.SelectCommand = New SqlCommand(PrintSql, cnn)
        ' @Baraj is added even when PrintSql is the unfiltered query, which does not reference it.
        adapter.SelectCommand.Parameters.AddWithValue("@Baraj", BarajVrednost)
        adapter.Fill(dsPodatoci, "dMesto")

        reportPath = Path.Combine(My.Settings.PatekaReport, Report)

        ' The thrown message carries the full path, and btnPecati_Click shows it to the user.
        If Not File.Exists(reportPath) Then
            Throw New System.Exception("Unable to locate report file:" & ControlChars.CrLf & reportPath)
        End If
        reportDocument1.Load(reportPath)

        PopolniParametriheader("asas")

        reportDocument1.DataSourceConnections(0).SetConnection(Server, Baza, UserBaza, PassBaza)
        reportDocument1.VerifyDatabase()
        reportDocument1.SetDataSource(dsPodatoci)
        FrmPecati.Text = "Прегледи"
        FrmPecati.StartPosition = FormStartPosition.CenterScreen
        FrmPecati.CrystalReportViewer1.ShowRefreshButton = False
        FrmPecati.CrystalReportViewer1.ShowCloseButton = False
        FrmPecati.CrystalReportViewer1.ShowGroupTreeButton = False
        FrmPecati.CrystalReportViewer1.ParameterFieldInfo = paramFields
        FrmPecati.CrystalReportViewer1.ReuseParameterValuesOnRefresh = True
        FrmPecati.CrystalReportViewer1.ReportSource = reportDocument1

        FrmPecati.MdiParent = frmGlavna
        FrmPecati.Show()

        ' Only local references are dropped here; the viewer still holds the report document as
        ' its source.
        cnn.Close()
        cnn = Nothing
        dsPodatoci = Nothing

        reportDocument1 = Nothing

    End Sub

    ''' <summary>
    ''' Each key press adds one more StartsWith filter on the display member and switches the combo
    ''' to DropDownList, so the filters pile up as typing continues.
    ''' </summary>
    Private Sub cmbDrzava_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbDrzava.KeyPress
        Dim filterDescriptor As FilterDescriptor = New FilterDescriptor(cmbDrzava.DisplayMember, FilterOperator.StartsWith, String.Empty)
        cmbDrzava.EditorControl.FilterDescriptors.Add(filterDescriptor)
        cmbDrzava.DropDownStyle = RadDropDownStyle.DropDownList
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub
End Class
