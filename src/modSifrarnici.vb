' Loads lookup tables from the main database and shows them in the gridBaza grid on
' FrmPrikazSifrarnik. There is one group of three routines per table: operators, types, phases,
' account managers, regions, countries, places and banks. Each Sifrarnik routine points its
' module-level connection at KonekcijaGlavna, builds a module-level adapter and fills a fresh
' module-level DataSet, so other code reads the loaded rows from those fields after the call. Each
' PopolniGrid routine loads the whole table into local objects and binds it to the grid. Each
' BarajGrid routine does the same but keeps only rows whose chosen column starts with the text in
' txtPrebaraj, with the column picked by the shared BarajPo value. Both kinds of grid routine
' replace whatever the grid showed before, so the last one called decides what the shared grid
' displays.
Imports System.Data.SqlClient

''' <summary>
''' Members of a Module are shared program-wide, so each field below exists once for the whole
''' application and is overwritten every time its table is reloaded.
''' </summary>
Module modSifrarnici

    ''' <summary>
    ''' Each lookup table gets four fields: a connection, the DataSet holding the loaded rows, the
    ''' adapter that filled it and the query text. Only the connections are created up front. The
    ''' others stay Nothing until the matching Sifrarnik routine runs, so reading a DataSet earlier
    ''' yields Nothing.
    ''' </summary>
    Public conOperator As New SqlConnection
    Public dsOperator As DataSet
    Public daOperator As SqlDataAdapter
    Public sqlOperator As String

    Public conTip As New SqlConnection
    Public dsTip As DataSet
    Public daTip As SqlDataAdapter
    Public sqlTip As String

    Public conFaza As New SqlConnection
    Public dsFaza As DataSet
    Public daFaza As SqlDataAdapter
    Public sqlFaza As String

    Public conAccManager As New SqlConnection
    Public dsAccManager As DataSet
    Public daAccManager As SqlDataAdapter
    Public sqlAccManager As String

    Public conRegion As New SqlConnection
    Public dsRegion As DataSet
    Public daRegion As SqlDataAdapter
    Public sqlRegion As String

    Public conDrzava As New SqlConnection
    Public dsDrzava As DataSet
    Public daDrzava As SqlDataAdapter
    Public sqlDrzava As String

    ''' <summary>
    ''' The place rows are stored in dsMesta under the table name dMesto, not dMesta as in the grid
    ''' routines, so code that looks the table up by name must use dMesto.
    ''' </summary>
    Public conMesta As New SqlConnection
    Public dsMesta As DataSet
    Public daMesta As SqlDataAdapter
    Public sqlMesta As String

    ''' <summary>
    ''' The bank fields are filled by SifrarnikBanki without any key filter, so dsBanki can hold
    ''' rows that the bank grid routines hide.
    ''' </summary>
    Public conBanki As New SqlConnection
    Public dsBanki As DataSet
    Public daBanki As SqlDataAdapter
    Public sqlBanki As String

    Public Sub PrebarajSifrarnik()

    End Sub

    ''' <summary>
    ''' Reloads the operator list into dsOperator under the table name dOperatori. Fill opens the
    ''' connection when it is closed and closes it again afterwards, which is why no Open or Close
    ''' appears here. dsOperator is replaced before Fill runs, so if Fill throws, the previous rows
    ''' are already gone and the exception reaches the caller.
    ''' </summary>
    Public Sub SifrarnikOperator()
        conOperator.ConnectionString = KonekcijaGlavna
        sqlOperator = "SELECT opeKluc, opeIme FROM dOperatori"
        daOperator = New SqlDataAdapter(sqlOperator, conOperator)
        dsOperator = New DataSet
        daOperator.Fill(dsOperator, "dOperatori")
    End Sub


    ''' <summary>
    ''' Shows every operator in the grid. Apart from the grid, everything here is local, so each
    ''' call queries the database again rather than reusing dsOperator, and the previous
    ''' BindingSource and DataSet are simply dropped.
    ''' </summary>
    Public Sub PopolniGridOperator()
        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource
        sSql = "SELECT opeKluc, opeIme FROM dOperatori"
        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "Operatori")
        ' Tables(0) is the single table Fill created, so the name passed to Fill does not matter
        ' for the binding.
        bndBinding.DataSource = dsSql.Tables(0)
        ' Clearing DataSource first detaches the grid from the previous source, so its columns are
        ' rebuilt from this table before the index-based settings below touch them.
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        ' Columns are addressed by position, so they follow the SELECT order: index 0 is opeKluc
        ' and index 1 is opeIme. Reordering the selected columns would move these widths and
        ' headers onto other data.
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Tip"

    End Sub

    ''' <summary>
    ''' Shows operators whose key or name starts with the text in txtPrebaraj. Example: with BarajPo
    ''' 1 and the text Ma, the filter becomes opeIme LIKE 'Ma%', so every operator whose name begins
    ''' with Ma is listed. An empty box gives the pattern % alone, which matches every row whose
    ''' searched column is not NULL.
    ''' </summary>
    Public Sub BarajGridOperator()

        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource

        ' BarajPo 0 searches by key, and both names are set to the same column, so the OR repeats
        ' one test. BarajPo 1 sets both to the description. Any other value leaves both names as
        ' they were before the call.
        If BarajPo = 0 Then
            KojClen = "opeKluc"
            KojClen2 = "opeKluc"
        ElseIf BarajPo = 1 Then
            KojClen = "opeIme"
            KojClen2 = "opeIme"
        End If

        ' Only the fixed column names chosen above are spliced into the SQL text. The typed value
        ' travels in the @Prebaraj parameter, and the server appends the % wildcard. Any % or _
        ' inside the typed text still acts as a LIKE wildcard, because it becomes part of the
        ' pattern.
        sSql = "SELECT opeKluc, opeIme FROM dOperatori WHERE " & KojClen & " LIKE @Prebaraj + '%' OR " & KojClen2 & " LIKE @Prebaraj + '%'"

        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        ' AddWithValue with a String sends the text as an nvarchar parameter, read from the search
        ' box at the moment of the call.
        dasqlAdapter.SelectCommand.Parameters.AddWithValue("@Prebaraj", FrmPrikazSifrarnik.txtPrebaraj.Text)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dOperatori")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Tip"

    End Sub

    ''' <summary>
    ''' Loads dTip into dsTip under the table name dTip, following the same steps and error
    ''' behaviour as SifrarnikOperator.
    ''' </summary>
    Public Sub SifrarnikTip()
        conTip.ConnectionString = KonekcijaGlavna
        sqlTip = "SELECT tipKluc, tipOpis FROM dTip"
        daTip = New SqlDataAdapter(sqlTip, conTip)
        dsTip = New DataSet
        daTip.Fill(dsTip, "dTip")
    End Sub

    ''' <summary>
    ''' Binds the full type list to the grid with tipKluc at index 0 and tipOpis at index 1, in the
    ''' same way as PopolniGridOperator.
    ''' </summary>
    Public Sub PopolniGridTip()
        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource
        sSql = "SELECT tipKluc, tipOpis FROM dTip"
        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dTip")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Tip"

    End Sub

    ''' <summary>
    ''' Type search: BarajPo 0 tests the start of tipKluc, and BarajPo 1 tests the start of tipOpis.
    ''' Example: BarajPo 0 with the text 3 lists keys such as 3, 30 or 312, but not 13.
    ''' </summary>
    Public Sub BarajGridTip()

        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource

        If BarajPo = 0 Then
            KojClen = "tipKluc"
            KojClen2 = "tipKluc"
        ElseIf BarajPo = 1 Then
            KojClen = "tipOpis"
            KojClen2 = "tipOpis"
        End If

        sSql = "SELECT tipKluc, tipOpis FROM dTip WHERE " & KojClen & " LIKE @Prebaraj + '%' OR " & KojClen2 & " LIKE @Prebaraj + '%'"

        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dasqlAdapter.SelectCommand.Parameters.AddWithValue("@Prebaraj", FrmPrikazSifrarnik.txtPrebaraj.Text)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dTip")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Tip"

    End Sub

    ''' <summary>
    ''' Loads dFazi into dsFaza under the table name dFazi, using the same connection, adapter and
    ''' DataSet steps as the other lookups.
    ''' </summary>
    Public Sub SifrarnikFaza()
        conFaza.ConnectionString = KonekcijaGlavna
        sqlFaza = "SELECT fazKluc, fazOpis FROM dFazi"
        daFaza = New SqlDataAdapter(sqlFaza, conFaza)
        dsFaza = New DataSet
        daFaza.Fill(dsFaza, "dFazi")
    End Sub

    ''' <summary>
    ''' Shows all phases, with fazKluc in column 0 and fazOpis in column 1 headed Faza.
    ''' </summary>
    Public Sub PopolniGridFaza()
        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource
        sSql = "SELECT fazKluc, fazOpis FROM dFazi"
        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dFazi")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Faza"

    End Sub

    ''' <summary>
    ''' Phase search: BarajPo 0 matches the prefix of fazKluc and BarajPo 1 the prefix of fazOpis.
    ''' With any other BarajPo, the column names left from the previous search are reused, and the
    ''' query fails if they do not exist in dFazi.
    ''' </summary>
    Public Sub BarajGridFaza()

        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource

        If BarajPo = 0 Then
            KojClen = "fazKluc"
            KojClen2 = "fazKluc"
        ElseIf BarajPo = 1 Then
            KojClen = "fazOpis"
            KojClen2 = "fazOpis"
        End If

        sSql = "SELECT fazKluc, fazOpis FROM dFazi WHERE " & KojClen & " LIKE @Prebaraj + '%' OR " & KojClen2 & " LIKE @Prebaraj + '%'"

        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dasqlAdapter.SelectCommand.Parameters.AddWithValue("@Prebaraj", FrmPrikazSifrarnik.txtPrebaraj.Text)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dFazi")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Faza"

    End Sub

    ''' <summary>
    ''' Loads four account manager columns, manKluc, manIme, manPrezime and manEmail, into
    ''' dsAccManager under the table name dAccManager.
    ''' </summary>
    Public Sub SifrarnikAccManager()
        conAccManager.ConnectionString = KonekcijaGlavna
        sqlAccManager = "SELECT manKluc, manIme, manPrezime, manEmail  FROM dAccManager"
        daAccManager = New SqlDataAdapter(sqlAccManager, conAccManager)
        dsAccManager = New DataSet
        daAccManager.Fill(dsAccManager, "dAccManager")
    End Sub

    ''' <summary>
    ''' Only the first two columns get a width and a header. manPrezime and manEmail show with the
    ''' grid's default width and their column names as headers.
    ''' </summary>
    Public Sub PopolniGridAccManager()
        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource
        sSql = "SELECT manKluc, manIme, manPrezime, manEmail FROM dAccManager"
        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dAccManager")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Acc Manager"

    End Sub

    ''' <summary>
    ''' Account manager search: BarajPo 0 tests the start of manKluc and BarajPo 1 the start of
    ''' manIme only. Text that matches only a surname in manPrezime or an address in manEmail
    ''' therefore finds nothing.
    ''' </summary>
    Public Sub BarajGridAccManager()

        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource

        If BarajPo = 0 Then
            KojClen = "manKluc"
            KojClen2 = "manKluc"
        ElseIf BarajPo = 1 Then
            KojClen = "manIme"
            KojClen2 = "manIme"
        End If

        sSql = "SELECT manKluc, manIme, manPrezime, manEmail FROM dAccManager WHERE " & KojClen & " LIKE @Prebaraj + '%' OR " & KojClen2 & " LIKE @Prebaraj + '%'"

        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dasqlAdapter.SelectCommand.Parameters.AddWithValue("@Prebaraj", FrmPrikazSifrarnik.txtPrebaraj.Text)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dAccManager")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Acc Manager"

    End Sub

    ''' <summary>
    ''' Loads dRegion into dsRegion under the table name dRegion, so other code can read regKluc and
    ''' regOpis from it after this call.
    ''' </summary>
    Public Sub SifrarnikRegion()
        conRegion.ConnectionString = KonekcijaGlavna
        sqlRegion = "SELECT regKluc, regOpis FROM dRegion"
        daRegion = New SqlDataAdapter(sqlRegion, conRegion)
        dsRegion = New DataSet
        daRegion.Fill(dsRegion, "dRegion")
    End Sub

    ''' <summary>
    ''' Shows all regions, with regKluc in column 0 and regOpis in column 1 headed Region.
    ''' </summary>
    Public Sub PopolniGridRegion()
        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource
        sSql = "SELECT regKluc, regOpis FROM dRegion"
        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dRegion")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Region"

    End Sub

    ''' <summary>
    ''' Region search: BarajPo 0 matches the prefix of regKluc and BarajPo 1 the prefix of regOpis.
    ''' Example: BarajPo 1 with the text Ju lists every region whose description starts with Ju.
    ''' </summary>
    Public Sub BarajGridRegion()

        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource

        If BarajPo = 0 Then
            KojClen = "regKluc"
            KojClen2 = "regKluc"
        ElseIf BarajPo = 1 Then
            KojClen = "regOpis"
            KojClen2 = "regOpis"
        End If

        sSql = "SELECT regKluc, regOpis FROM dRegion WHERE " & KojClen & " LIKE @Prebaraj + '%' OR " & KojClen2 & " LIKE @Prebaraj + '%'"

        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dasqlAdapter.SelectCommand.Parameters.AddWithValue("@Prebaraj", FrmPrikazSifrarnik.txtPrebaraj.Text)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dRegion")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Region"

    End Sub

    ''' <summary>
    ''' Loads dDrzava into dsDrzava under the table name dDrzava, replacing any previously loaded
    ''' country rows.
    ''' </summary>
    Public Sub SifrarnikDrzava()
        conDrzava.ConnectionString = KonekcijaGlavna
        sqlDrzava = "SELECT drzKluc, drzOpis FROM dDrzava"
        daDrzava = New SqlDataAdapter(sqlDrzava, conDrzava)
        dsDrzava = New DataSet
        daDrzava.Fill(dsDrzava, "dDrzava")
    End Sub

    ''' <summary>
    ''' Shows all countries, with drzKluc in column 0 and drzOpis in column 1 headed Drzava.
    ''' </summary>
    Public Sub PopolniGridDrzava()
        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource
        sSql = "SELECT drzKluc, drzOpis FROM dDrzava"
        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dDrzava")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Drzava"

    End Sub

    ''' <summary>
    ''' Country search: BarajPo 0 matches the prefix of drzKluc and BarajPo 1 the prefix of drzOpis.
    ''' The result replaces the grid's source and columns as in the other searches.
    ''' </summary>
    Public Sub BarajGridDrzava()

        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource

        If BarajPo = 0 Then
            KojClen = "drzKluc"
            KojClen2 = "drzKluc"
        ElseIf BarajPo = 1 Then
            KojClen = "drzOpis"
            KojClen2 = "drzOpis"
        End If

        sSql = "SELECT drzKluc, drzOpis FROM dDrzava WHERE " & KojClen & " LIKE @Prebaraj + '%' OR " & KojClen2 & " LIKE @Prebaraj + '%'"

        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dasqlAdapter.SelectCommand.Parameters.AddWithValue("@Prebaraj", FrmPrikazSifrarnik.txtPrebaraj.Text)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dDrzava")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Drzava"

    End Sub

    ''' <summary>
    ''' Loads only mesKluc and mesOpis from dMesto into dsMesta.
    ''' </summary>
    Public Sub SifrarnikMesta()
        conMesta.ConnectionString = KonekcijaGlavna
        sqlMesta = "SELECT mesKluc, mesOpis FROM dMesto"
        daMesta = New SqlDataAdapter(sqlMesta, conMesta)
        dsMesta = New DataSet
        daMesta.Fill(dsMesta, "dMesto")
    End Sub

    ''' <summary>
    ''' Shows all places with two columns, mesKluc and mesOpis. The table is named dMesta here,
    ''' which is harmless because the binding uses Tables(0).
    ''' </summary>
    Public Sub PopolniGridMesta()
        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource
        sSql = "SELECT mesKluc, mesOpis FROM dMesto"
        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dMesta")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Mesto"

    End Sub

    ''' <summary>
    ''' Place search: BarajPo 0 matches the prefix of mesKluc and BarajPo 1 the prefix of mesOpis.
    ''' This query also returns mesDrzava and mesRegion, so the grid gets four columns here rather
    ''' than the two from PopolniGridMesta. Only the first two are sized and labelled.
    ''' </summary>
    Public Sub BarajGridMesta()

        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource

        If BarajPo = 0 Then
            KojClen = "mesKluc"
            KojClen2 = "mesKluc"
        ElseIf BarajPo = 1 Then
            KojClen = "mesOpis"
            KojClen2 = "mesOpis"
        End If

        sSql = "SELECT mesKluc, mesOpis, mesDrzava, mesRegion FROM dMesto WHERE " & KojClen & " LIKE @Prebaraj + '%' OR " & KojClen2 & " LIKE @Prebaraj + '%'"

        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dasqlAdapter.SelectCommand.Parameters.AddWithValue("@Prebaraj", FrmPrikazSifrarnik.txtPrebaraj.Text)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dMesta")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Mesta"

    End Sub

    ''' <summary>
    ''' Loads every row of dBanki into dsBanki, including rows with keys of zero or below that both
    ''' bank grid routines leave out.
    ''' </summary>
    Public Sub SifrarnikBanki()
        conBanki.ConnectionString = KonekcijaGlavna
        sqlBanki = "SELECT banKluc, banOpis FROM dBanki"
        daBanki = New SqlDataAdapter(sqlBanki, conBanki)
        dsBanki = New DataSet
        daBanki.Fill(dsBanki, "dBanki")
    End Sub

    ''' <summary>
    ''' Shows banks in the grid, but only those with banKluc above 0. Example: a row with key 0
    ''' stays in dsBanki but never appears here.
    ''' </summary>
    Public Sub PopolniGridBanki()
        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource
        sSql = "SELECT banKluc, banOpis FROM dBanki WHERE banKluc > 0"
        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dBanki")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Banka"

    End Sub

    ''' <summary>
    ''' Bank search, the only search that can test two different columns. BarajPo 0 checks the
    ''' description and the key together: with the text 12, a bank is listed if its name or its key
    ''' starts with 12, provided its key is above 0. BarajPo 1 checks only banOpis.
    ''' </summary>
    Public Sub BarajGridBanki()

        Dim sSql As String
        Dim conSql As New SqlConnection
        conSql.ConnectionString = KonekcijaGlavna
        Dim dsSql As DataSet
        Dim bndBinding As New BindingSource

        If BarajPo = 0 Then
            KojClen = "banOpis"
            KojClen2 = "banKluc"
        ElseIf BarajPo = 1 Then
            KojClen = "banOpis"
            KojClen2 = "banOpis"
        End If

        ' AND binds tighter than OR, so the two LIKE tests are bracketed and the key filter holds
        ' for both.
        sSql = "SELECT banKluc, banOpis FROM dbanki WHERE banKluc > 0 AND (" & KojClen & " LIKE @Prebaraj + '%' OR " & KojClen2 & " LIKE @Prebaraj + '%')"

        Dim dasqlAdapter As New SqlDataAdapter(sSql, conSql)
        ' The search text comes from the same txtPrebaraj box as every other search, so switching
        ' lookups keeps the previous text until the user changes it.
        dasqlAdapter.SelectCommand.Parameters.AddWithValue("@Prebaraj", FrmPrikazSifrarnik.txtPrebaraj.Text)
        dsSql = New DataSet
        dasqlAdapter.Fill(dsSql, "dBanki")
        bndBinding.DataSource = dsSql.Tables(0)
        FrmPrikazSifrarnik.gridBaza.DataSource = Nothing
        FrmPrikazSifrarnik.gridBaza.DataSource = bndBinding
        FrmPrikazSifrarnik.gridBaza.RowHeadersVisible = False
        FrmPrikazSifrarnik.gridBaza.Columns(0).Width = 100
        FrmPrikazSifrarnik.gridBaza.Columns(0).HeaderText = "Sifra"
        FrmPrikazSifrarnik.gridBaza.Columns(1).Width = 380
        FrmPrikazSifrarnik.gridBaza.Columns(1).HeaderText = "Banka"

    End Sub

End Module
