''' <summary>
''' Lists clients from dKlienti, joined with the account manager, type, place and country tables, in
''' a data repeater with a navigator, and opens FrmKartoteka to add or edit a client. Combo boxes
''' choose a type range, a phase range, an active or passive status, a sort column and a search
''' column. PodgotviBarajSpored and PodgotovkaZaBaraj turn the combo indices into form fields, and
''' Prikazi and the BarajKlienti function splice those fields into SELECT text. PopolniGrid (load
''' and show button) and the BarajKlienti sub (search button and each change of the search box) run
''' that text through a SqlDataAdapter. They then rebind the text boxes, repeater and navigator to a
''' new BindingSource, so the fields must be refreshed from the combos before each query is built.
''' </summary>
Friend Class frmKlienti


    Dim NovVnes As Integer = 0
    Dim Otkazi As Integer = 0

    ''' <summary>
    ''' Inclusive bounds for kliTip and kliFaza in the WHERE clause, filled by PodgotviBarajSpored
    ''' from cmbPregled and cmbPregled1 before each query.
    ''' </summary>
    Dim TipOd As Integer
    Dim TipDo As Integer
    Dim FazaOd As Integer
    Dim FazaDo As Integer

    ''' <summary>
    ''' Column name placed on the left of LIKE in a search, set by PodgotovkaZaBaraj from cmbBaraj.
    ''' </summary>
    Dim Baraj As String
    ''' <summary>
    ''' ORDER BY expression and its direction text (ASC or DESC), spliced into the query text as
    ''' they stand.
    ''' </summary>
    Dim Podredi As String
    Dim PodrediSpored As String

    Dim Opredeleno As Integer = 0
    Dim Neopredeleno As Integer = 0
    Dim Maski As Integer = 0
    Dim Zenski As Integer = 0
    Dim Vss As Integer = 0
    Dim Sss As Integer = 0

    ''' <summary>
    ''' Compared with kliPasiven; string concatenation puts it into the SQL as the quoted text True
    ''' or False.
    ''' </summary>
    Dim Status As Boolean
    Private Sub FrmKlienti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Combos are filled first so their SelectedIndex values are set before PopolniGrid reads
        ' them through PodgotviBarajSpored.
        PopolniCombobox()

        ' False matches cmbStatus index 0, the default, so the first list shows rows whose
        ' kliPasiven is False.
        Status = False
        PopolniGrid()

        btnNov.Enabled = True
        btnPromeni.Enabled = True
    End Sub

Private Sub PopolniCombobox()

    With cmbPregled
        ' DataSource is cleared first because WinForms refuses changes to Items while a combo is
        ' data-bound.
        .DataSource = Nothing
        .Items.Clear()
            .Items.AddRange(New Object() {"Сите", "Правни лица/Фирми", "Физички лица"})

            .SelectedIndex = 0
    End With

    With cmbPregled1
            .DataSource = Nothing
            .Items.Clear()
            .Items.AddRange(New Object() {"Сите", "Lead", "Prospect", "Candidate", "Client"})

            .SelectedIndex = 0
    End With

    With cmbStatus
        .DataSource = Nothing
        .Items.Clear()
            .Items.AddRange(New Object() {"Активни", "Пасивни", "Сите"})

            .SelectedIndex = 0
    End With

    With cmbPodredi
        .DataSource = Nothing
        .Items.Clear()
            ' Item positions must match the index branches in PodgotviBarajSpored; inserting an
            ' item shifts every later mapping.
            .Items.AddRange(New Object() {"Реден број", "Досие/архивски број", "Име клиент", "Презиме", "ФАза", "Дата договор почеток", "Дата договор престанок"})

            .SelectedIndex = 0
    End With

    With cmbBaraj
        .DataSource = Nothing
        .Items.Clear()
            .Items.AddRange(New Object() {"Реден број", "Досие/архивски број", "Име клиент", "Презиме", "ЕДБ/ЕМБГ"})

            ' Index 2 makes kliIme the default search column in PodgotovkaZaBaraj.
            .SelectedIndex = 2
    End With

    ' Ascending is the default sort direction read by PopolniGrid and BarajKlienti.
    rbASC.Checked = True

End Sub

Private Sub PodgotviBarajSpored()
    ' Index 0 allows kliTip 1 through 2, index 1 only 1, index 2 only 2; with no selection (index
    ' -1) the bounds keep their previous values.
    If cmbPregled.SelectedIndex = 0 Then

        TipOd = 1
        TipDo = 2
    ElseIf cmbPregled.SelectedIndex = 1 Then

        TipOd = 1
        TipDo = 1
    ElseIf cmbPregled.SelectedIndex = 2 Then

        TipOd = 2
        TipDo = 2
    End If

        ' Index 0 spans phases 1 to 4; any other index n sets both bounds to n, e.g. index 3 gives
        ' FazaOd = FazaDo = 3, so only kliFaza 3 passes.
        If cmbPregled1.SelectedIndex = 0 Then
            FazaOd = 1
            FazaDo = 4
        ElseIf cmbPregled1.SelectedIndex = 1 Then
            FazaOd = 1
            FazaDo = 1
        ElseIf cmbPregled1.SelectedIndex = 2 Then
            FazaOd = 2
            FazaDo = 2
        ElseIf cmbPregled1.SelectedIndex = 3 Then
            FazaOd = 3
            FazaDo = 3
        ElseIf cmbPregled1.SelectedIndex = 4 Then
            FazaOd = 4
            FazaDo = 4
        End If


        'Podredi po
        If cmbPodredi.SelectedIndex = 0 Then
            Podredi = "kliKluc"
        ElseIf cmbPodredi.SelectedIndex = 1 Then
            ' The cast makes sorting numeric, so 9 comes before 10, where text order would put 10
            ' first.
            Podredi = "CAST(kliArhivskiBroj AS INT)"
        ElseIf cmbPodredi.SelectedIndex = 2 Then
            Podredi = "kliIme"
        ElseIf cmbPodredi.SelectedIndex = 3 Then
            Podredi = "kliPrezime"
        ElseIf cmbPodredi.SelectedIndex = 4 Then
            Podredi = "kliFaza"
        ElseIf cmbPodredi.SelectedIndex = 5 Then
            Podredi = "kliDataVnes"
        ElseIf cmbPodredi.SelectedIndex = 6 Then
            Podredi = "kliAccManager"
        End If
    End Sub

    Private Sub PodgotovkaZaBaraj()
        ' Positions follow the items of cmbBaraj; the chosen name is used as a column on the left
        ' of LIKE.
        If cmbBaraj.SelectedIndex = 0 Then
            Baraj = "kliKluc"
        ElseIf cmbBaraj.SelectedIndex = 1 Then
            Baraj = "kliArhivskiBroj"
        ElseIf cmbBaraj.SelectedIndex = 2 Then
            Baraj = "kliIme"
        ElseIf cmbBaraj.SelectedIndex = 3 Then
            Baraj = "kliPrezime"
        ElseIf cmbBaraj.SelectedIndex = 4 Then
            Baraj = "kliEdb"
        End If
    End Sub

    Private Sub PopolniGrid()

        ' Refreshes the range and sort fields from the combos before they go into the SQL text.
        Call PodgotviBarajSpored()

        ' Old bindings are removed before new ones are added, since a second binding to the same
        ' Text property throws; every call rebinds to a new BindingSource.
        txtKluc.DataBindings.Clear()
        txtDosie.DataBindings.Clear()
        txtImePrezime.DataBindings.Clear()
        txtAdresa.DataBindings.Clear()
        txtMesto.DataBindings.Clear()
        txtTel1.DataBindings.Clear()
        txtEmail.DataBindings.Clear()
        txtKontaktLice.DataBindings.Clear()
        txtKontaktTel.DataBindings.Clear()
        txtAccManager.DataBindings.Clear()
        txtPostBroj.DataBindings.Clear()
        txtDrzava.DataBindings.Clear()

        If rbASC.Checked = True Then
            PodrediSpored = "ASC"
        Else
            PodrediSpored = "DESC"
        End If


        ' A new connection per call; SqlDataAdapter.Fill opens a closed connection itself and
        ' closes it again when done.
        Dim objConnection As New SqlClient.SqlConnection
        objConnection.ConnectionString = KonekcijaGlavna

        Dim objBindingSource As New BindingSource
        Dim strSQL As String

        ' cmbStatus.SelectedIndex picks the branch in Prikazi: 0 or 1 filters on Status, 2 omits
        ' that filter.
        strSQL = Prikazi(cmbStatus.SelectedIndex, TipOd, TipDo, FazaOd, FazaDo, Podredi, PodrediSpored)

        Dim SQLAdapter As New SqlClient.SqlDataAdapter(strSQL, objConnection)

        Dim myDataSet As New DataSet
        SQLAdapter.Fill(myDataSet, "dKlienti")

        objBindingSource.DataMember = "dKlienti"
        objBindingSource.DataSource = myDataSet.Tables(0)
        ' Navigator and repeater share one BindingSource, so moving in one moves the current row
        ' in the other and in the bound text boxes.
        bnGrid.BindingSource = objBindingSource


        txtKluc.DataBindings.Add(New Binding("Text", objBindingSource, "kliKluc"))
        txtDosie.DataBindings.Add(New Binding("Text", objBindingSource, "kliArhivskiBroj"))
        ' ImePrezime and manImePrezime are computed aliases from the SELECT text, so these names
        ' must match it.
        txtImePrezime.DataBindings.Add(New Binding("Text", objBindingSource, "ImePrezime"))
        txtAdresa.DataBindings.Add(New Binding("Text", objBindingSource, "kliAdresa"))
        txtMesto.DataBindings.Add(New Binding("Text", objBindingSource, "kliMesto"))
        txtTel1.DataBindings.Add(New Binding("Text", objBindingSource, "kliTel1"))
        txtEmail.DataBindings.Add(New Binding("Text", objBindingSource, "kliEmail"))
        txtKontaktLice.DataBindings.Add(New Binding("Text", objBindingSource, "kliKontakt"))
        txtKontaktTel.DataBindings.Add(New Binding("Text", objBindingSource, "kliKontaktMob"))
        txtAccManager.DataBindings.Add(New Binding("Text", objBindingSource, "manImePrezime"))
        txtPostBroj.DataBindings.Add(New Binding("Text", objBindingSource, "mesPtt"))
        txtDrzava.DataBindings.Add(New Binding("Text", objBindingSource, "drzOpis"))
        DataPregled.DataSource = objBindingSource

    End Sub

    Private Sub BarajKlienti()

        ' Both preparation steps run so the search column and the range and sort fields reflect
        ' the combos at this moment.
        Call PodgotovkaZaBaraj()
        Call PodgotviBarajSpored()

        If rbASC.Checked = True Then
            PodrediSpored = "ASC"
        Else
            PodrediSpored = "DESC"
        End If

        txtKluc.DataBindings.Clear()
        txtDosie.DataBindings.Clear()
        txtImePrezime.DataBindings.Clear()
        txtAdresa.DataBindings.Clear()
        txtMesto.DataBindings.Clear()
        txtTel1.DataBindings.Clear()
        txtEmail.DataBindings.Clear()
        txtKontaktLice.DataBindings.Clear()
        txtKontaktTel.DataBindings.Clear()
        txtAccManager.DataBindings.Clear()
        txtPostBroj.DataBindings.Clear()
        txtDrzava.DataBindings.Clear()

        Dim objConnection As New SqlClient.SqlConnection
        objConnection.ConnectionString = KonekcijaGlavna

        Dim objBindingSource As New BindingSource
        Dim strSQL As String

        ' This call resolves to the BarajKlienti function overload because of its arguments, not
        ' to this Sub.
        strSQL = BarajKlienti(cmbStatus.SelectedIndex, TipOd, TipDo, FazaOd, FazaDo, Podredi, PodrediSpored, txtBaraj.Text, Baraj)

        Dim SQLAdapter As New SqlClient.SqlDataAdapter(strSQL, objConnection)
        ' The search text enters as the @BarajSto parameter, not in the SQL text; with LIKE
        ' @BarajSto + '%' the match is a prefix, so ab matches abc and abd but not cab.
        SQLAdapter.SelectCommand.Parameters.AddWithValue("@BarajSto", txtBaraj.Text)

        Dim myDataSet As New DataSet
        SQLAdapter.Fill(myDataSet, "dKlienti")

        objBindingSource.DataMember = "dKlienti"
        objBindingSource.DataSource = myDataSet.Tables(0)
        bnGrid.BindingSource = objBindingSource

        txtKluc.DataBindings.Add(New Binding("Text", objBindingSource, "kliKluc"))
        txtDosie.DataBindings.Add(New Binding("Text", objBindingSource, "kliArhivskiBroj"))
        txtImePrezime.DataBindings.Add(New Binding("Text", objBindingSource, "ImePrezime"))
        txtAdresa.DataBindings.Add(New Binding("Text", objBindingSource, "kliAdresa"))
        txtMesto.DataBindings.Add(New Binding("Text", objBindingSource, "kliMesto"))
        txtTel1.DataBindings.Add(New Binding("Text", objBindingSource, "kliTel1"))
        txtEmail.DataBindings.Add(New Binding("Text", objBindingSource, "kliEmail"))
        txtKontaktLice.DataBindings.Add(New Binding("Text", objBindingSource, "kliKontakt"))
        txtKontaktTel.DataBindings.Add(New Binding("Text", objBindingSource, "kliKontaktMob"))
        txtAccManager.DataBindings.Add(New Binding("Text", objBindingSource, "manImePrezime"))
        txtPostBroj.DataBindings.Add(New Binding("Text", objBindingSource, "mesPtt"))
        txtDrzava.DataBindings.Add(New Binding("Text", objBindingSource, "drzOpis"))
        DataPregled.DataSource = objBindingSource

    End Sub

    ''' <summary>
    ''' Builds the list query as an implicit inner join of five tables, so a client with no matching
    ''' manager, type, place or country row is left out. Filters on the type range, the phase range
    ''' and, for KojStatus 0 or 1, the Status field, then sorts by KojPodredi and KojRedosled. The
    ''' phase bounds come from the FazaOd and FazaDo fields set by PodgotviBarajSpored.
    ''' </summary>
    Private Function Prikazi(ByVal KojStatus As Integer, ByVal KojOd As Integer, ByVal KojDo As Integer, ByVal ZaFazaOd As Integer, ByVal ZaFazaDo As Integer, ByVal KojPodredi As String, ByVal KojRedosled As String) As String

        Dim _prik As String = ""

        If KojStatus = 0 Or KojStatus = 1 Then
            ' Example: Status False, type 1 to 2, phase 1 to 4 and sort kliIme ASC give ...And
            ' kliPasiven = 'False' AND kliTip >= 1 AND kliTip <= 2 AND kliFaza >= 1 AND kliFaza <=
            ' 4 ORDER BY kliIme ASC.
            _prik = "SELECT kliKluc, kliArhivskiBroj, kliIme + '  ' + kliPrezime AS ImePrezime, kliAdresa, kliMesto, kliTel1, kliEmail, kliKontakt, kliKontaktMob, kliAccManager, manKluc, manIme + ' ' + manPrezime AS manImePrezime, kliTip, tipKluc, TipOpis, mesKluc, mesDrzava, mesPtt, drzKluc, drzOpis FROM dKlienti, dAccManager, dTip, dMesto, dDrzava WHERE kliAccManager = manKluc AND kliTip = tipKluc AND klimesto = mesKluc AND mesDrzava = drzKluc " & " And kliPasiven = '" & Status & "' AND kliTip >= " & KojOd & " AND kliTip <= " & KojDo & " AND kliFaza >= " & FazaOd & " AND kliFaza <= " & FazaDo & " ORDER BY " & KojPodredi & " " & KojRedosled & ""
        ElseIf KojStatus = 2 Then
            _prik = "SELECT kliKluc, kliArhivskiBroj, kliIme + '  ' + kliPrezime AS ImePrezime, kliAdresa, kliMesto, kliTel1, kliEmail, kliKontakt, kliKontaktMob, kliAccManager, manKluc, manIme + ' ' + manPrezime AS manImePrezime, kliTip, tipKluc, TipOpis, mesKluc, mesDrzava, mesPtt, drzKluc, drzOpis FROM dKlienti, dAccManager, dTip, dMesto, dDrzava WHERE kliAccManager = manKluc AND kliTip = tipKluc AND klimesto = mesKluc AND mesDrzava = drzKluc " & " And kliTip >= " & KojOd & " And kliTip <= " & KojDo & " And kliFaza >= " & FazaOd & " And kliFaza <= " & FazaDo & " ORDER BY " & KojPodredi & " " & KojRedosled & ""
        End If

        Return (_prik)

    End Function

    Private Function BarajKlienti(ByVal KojStatus As Integer, ByVal KojOd As Integer, ByVal KojDo As Integer, ByVal ZaFazaOd As Integer, ByVal ZaFazaDo As Integer, ByVal KojPodredi As String, ByVal KojRedosled As String, ByVal BarajSto As String, ByVal BarajPo As String) As String

        Dim _prik As String = ""

        If KojStatus = 0 Or KojStatus = 1 Then
            _prik = "SELECT kliKluc, kliArhivskiBroj, kliIme + '  ' + kliPrezime AS ImePrezime, kliAdresa, kliMesto, kliTel1, kliEmail, kliKontakt, kliKontaktMob, kliAccManager, manKluc, manIme + ' ' + manPrezime AS manImePrezime, kliTip, tipKluc, TipOpis, mesKluc, mesDrzava, mesPtt, drzKluc, drzOpis FROM dKlienti, dAccManager, dTip, dMesto, dDrzava WHERE kliAccManager = manKluc AND kliTip = tipKluc AND klimesto = mesKluc AND mesDrzava = drzKluc " & " And kliPasiven = '" & Status & "' AND  kliTip >= " & KojOd & " AND  kliTip <= " & KojDo & " AND kliFaza >= " & FazaOd & " AND kliFaza <= " & FazaDo & " AND " & BarajPo & " LIKE @BarajSto + '%' ORDER BY " & KojPodredi & " " & KojRedosled & ""
        Else
            _prik = "SELECT kliKluc, kliArhivskiBroj, kliIme + '  ' + kliPrezime AS ImePrezime, kliAdresa, kliMesto, kliTel1, kliEmail, kliKontakt, kliKontaktMob, kliAccManager, manKluc, manIme + ' ' + manPrezime AS manImePrezime, kliTip, tipKluc, TipOpis, mesKluc, mesDrzava, mesPtt, drzKluc, drzOpis FROM dKlienti, dAccManager, dTip, dMesto, dDrzava WHERE kliAccManager = manKluc AND kliTip = tipKluc AND klimesto = mesKluc AND mesDrzava = drzKluc " & " And kliTip >= " & KojOd & " And kliTip <= " & KojDo & " And kliFaza >= " & FazaOd & " And kliFaza <= " & FazaDo & " And " & BarajPo & " Like @BarajSto + '%' ORDER BY " & KojPodredi & " " & KojRedosled & ""
        End If

        Return (_prik)

    End Function

    Private Sub btnPrikazi_Click(sender As Object, e As EventArgs) Handles btnPrikazi.Click
        ' Rebuilds the list with the current filters and sort, without the search condition.
        Call PopolniGrid()
    End Sub

    Private Sub btnBaraj_Click(sender As Object, e As EventArgs) Handles btnBaraj.Click
        Call BarajKlienti()
    End Sub

    Private Sub txtBaraj_TextChanged(sender As Object, e As EventArgs) Handles txtBaraj.TextChanged
        ' Runs the full search query on each change of the search text, so the list follows
        ' typing.
        Call BarajKlienti()

    End Sub


    Private Sub btnNov_Click(sender As Object, e As EventArgs) Handles btnNov.Click
        ' NovKlient is 1 here and 0 in btnPromeni_Click, set before the default FrmKartoteka
        ' instance is shown.
        NovKlient = 1
        ' FrmKartoteka opens as an MDI child of frmGlavna; its button caption is set after Show.
        With FrmKartoteka
            .MdiParent = frmGlavna
            .WindowState = FormWindowState.Normal
            .Show()
            .btnPromeni.Text = "Внеси нов"
        End With
    End Sub

    Private Sub btnPromeni_Click(sender As Object, e As EventArgs) Handles btnPromeni.Click
        ' With no card (nothing listed) there is no client to edit.
        If DataPregled.CurrentItem Is Nothing Then Exit Sub
        NovKlient = 0
        ' The key is read from txtKluc inside the current repeater item, which is bound to
        ' kliKluc; CInt throws if that text is not numeric.
        ZaKlient = CInt(DataPregled.CurrentItem.Controls().Item("txtKluc").Text)

        With FrmKartoteka
            .MdiParent = frmGlavna
            .Show()
        End With

    End Sub

    Private Sub btnIzlezi_Click(sender As Object, e As EventArgs) Handles btnIzlezi.Click
        Me.Close()
    End Sub

    Private Sub cmbStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStatus.SelectedIndexChanged
        ' Index 2 leaves Status unchanged, since the queries drop the status filter for that
        ' index.
        If cmbStatus.SelectedIndex = 0 Then
            Status = False
        ElseIf cmbStatus.SelectedIndex = 1 Then
            Status = True
        End If
    End Sub

    Private Sub SplitContainer1_Panel2_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Panel2.Paint

    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub btnBrisi_Click(sender As Object, e As EventArgs) Handles btnBrisi.Click

    End Sub

    Private Sub DataPregled_DrawItem(sender As Object, e As Microsoft.VisualBasic.PowerPacks.DataRepeaterItemEventArgs) Handles DataPregled.DrawItem

    End Sub

    Private Sub lblAdresa_Click(sender As Object, e As EventArgs) Handles txtAdresa.Click

    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click

    End Sub

    Private Sub DataPregled_CurrentItemIndexChanged(sender As Object, e As EventArgs) Handles DataPregled.CurrentItemIndexChanged

    End Sub
End Class
