Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>Test data: a client stored directly, in the place 900 that it needs.</summary>
Public NotInheritable Class Klienti
    ''' <summary>
    ''' The row is inserted by column position, so the VALUES list must follow the table's column
    ''' order exactly. tip, faza, the bank key and pasiven (written as 1 or 0) are the fields the
    ''' tests vary.
    ''' </summary>
    Public Shared Sub Insert(key As Integer, tip As Integer, faza As Integer, pasiven As Boolean, Optional bank As Integer = 0, Optional ime As String = "Ime", Optional prezime As String = "Prezime")
        ' NOT EXISTS makes this insert idempotent, so every call after the first leaves dMesto
        ' unchanged.
        Ui.Sql("INSERT INTO dMesto SELECT 900, 1, 'Test', 1, '1000', '02' WHERE NOT EXISTS (SELECT 1 FROM dMesto WHERE mesKluc = 900)")
        Ui.Sql($"INSERT INTO dKlienti VALUES ({key}, '{ime}', '{prezime}', {faza}, {tip}, 1, '{key}', 'Adresa', 900, '', '', '', '', '', '', '', '', '', '', '', '', '', {bank}, '', 0, 1, '2026-01-01 00:00:00', '', '', '2026-01-01 00:00:00', '2026-01-01 00:00:00', {If(pasiven, 1, 0)}, '')")
    End Sub
End Class

Public Class KlientiTests
    Private Shared Function Lista() As WelnoZo.frmKlienti
        Return Ui.Forms.frmKlienti
    End Function

    ''' <summary>
    ''' Returns the keys in the binding source's current order, so one assertion checks both which
    ''' clients pass the filter and how they are sorted.
    ''' </summary>
    Private Shared Function Shown() As Integer()
        Return Lista().bnGrid.BindingSource.Cast(Of DataRowView)().Select(Function(r) CInt(r("kliKluc"))).ToArray()
    End Function

    ''' <summary>
    ''' dKlienti is emptied first, so only these three exist: 1001 with tip 1, faza 1 and pasiven
    ''' False; 1002 with tip 2, faza 2 and pasiven False; 1003 with tip 2, faza 1 and pasiven True.
    ''' Every filter expectation below is read against this set.
    ''' </summary>
    Private Shared Sub Open()
        Ui.Sql("DELETE FROM dKlienti")
        Klienti.Insert(1001, 1, 1, False, ime:="Ана")
        Klienti.Insert(1002, 2, 2, False, ime:="Борис")
        Klienti.Insert(1003, 2, 1, True, ime:="Весна")
        Ui.Login("test", "tajna")
        Ui.Run(Sub() Ui.Forms.frmGlavna.MGKartoteka.PerformClick())
    End Sub

    ''' <summary>
    ''' The combos are set by index, not by value, and btnPrikazi then reloads the list. What each
    ''' index means comes only from the form's item lists, which the first test pins down.
    ''' </summary>
    Private Shared Sub Show(pregled As Integer, faza As Integer, status As Integer)
        With Lista()
            .cmbPregled.SelectedIndex = pregled
            .cmbPregled1.SelectedIndex = faza
            .cmbStatus.SelectedIndex = status
            .btnPrikazi.PerformClick()
        End With
    End Sub

    <Fact>
    Public Sub ClientsAreFilteredByTypePhaseAndStatus()
        Open()
        Ui.Run(Sub()
                   ' By default only the two clients with pasiven False show. Show(0,0,1) leaves
                   ' only 1003 and Show(0,0,2) shows all three, so status index 1 selects pasiven
                   ' rows and index 2 selects both.
                   Assert.Equal({1001, 1002}, Shown())
                   Assert.Equal("1001", Lista().DataPregled.CurrentItem.Controls()("txtKluc").Text)
                   Show(0, 0, 1)
                   Assert.Equal({1003}, Shown())
                   Show(0, 0, 2)
                   Assert.Equal({1001, 1002, 1003}, Shown())
                   ' Show(2,0,2) keeps tip 2 (1002 and 1003), Show(1,0,2) keeps tip 1 (1001) and
                   ' Show(0,2,2) keeps faza 2 (1002). Show(0,1,0) selects faza 1 without pasiven,
                   ' which leaves 1001 because 1003 has pasiven True.
                   Show(2, 0, 2)
                   Assert.Equal({1002, 1003}, Shown())
                   Show(1, 0, 2)
                   Assert.Equal({1001}, Shown())
                   Show(0, 2, 2)
                   Assert.Equal({1002}, Shown())
                   Show(0, 1, 0)
                   Assert.Equal({1001}, Shown())
               End Sub)
    End Sub

    <Fact>
    Public Sub ClientsAreSortedAndSearchedByTheChosenColumn()
        Open()
        Ui.Run(Sub()
                   With Lista()
                       ' With every status shown and descending order chosen, the three clients
                       ' must come back as 1003, 1002, 1001.
                       .cmbStatus.SelectedIndex = 2
                       .cmbPodredi.SelectedIndex = 2
                       .rbDESC.Checked = True
                       .btnPrikazi.PerformClick()
                       Assert.Equal({1003, 1002, 1001}, Shown())
                       .bnGrid.BindingSource.MoveNext()
                       ' txtImePrezime joins name and surname with two spaces, so the row after
                       ' MoveNext (1002) reads "Борис  Prezime".
                       Assert.Equal("Борис  Prezime", .DataPregled.CurrentItem.Controls()("txtImePrezime").Text)
                       ' Typing filters at once and ignores case, so "бор" matches only "Борис".
                       ' After cmbBaraj moves to index 0, "100" matches all three keys, and the
                       ' descending order is kept.
                       .txtBaraj.Text = "бор"
                       Assert.Equal({1002}, Shown())
                       .cmbBaraj.SelectedIndex = 0
                       .txtBaraj.Text = "100"
                       Assert.Equal({1003, 1002, 1001}, Shown())
                       .rbASC.Checked = True
                       ' btnBaraj re-runs the list with the ascending choice, giving 1001, 1002,
                       ' 1003.
                       .btnBaraj.PerformClick()
                       Assert.Equal({1001, 1002, 1003}, Shown())
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub NewAndEditOpenTheClientCardAndExitCloses()
        Open()
        Ui.Run(Sub()
                   ' MoveNext makes 1002 current, so btnPromeni must open the card on that client,
                   ' as the two assertions check.
                   Lista().bnGrid.BindingSource.MoveNext()
                   Lista().btnPromeni.PerformClick()
                   Assert.Equal("1002", Ui.Forms.FrmKartoteka.txtKluc.Text)
                   Assert.Equal("Борис", Ui.Forms.FrmKartoteka.txtImeKlient.Text)
                   Ui.Forms.FrmKartoteka.btnBaraj.PerformClick()
                   Lista().btnNov.PerformClick()
                   Assert.Equal("Внеси нов", Ui.Forms.FrmKartoteka.btnPromeni.Text)
                   ' A new card proposes 1004, one past the highest of the three keys that Open
                   ' inserted.
                   Assert.Equal("1004", Ui.Forms.FrmKartoteka.txtKluc.Text)
                   Ui.Forms.FrmKartoteka.btnBaraj.PerformClick()
                   ' A search that matches nothing leaves no current row, so btnPromeni must not
                   ' open a card.
                   Lista().txtBaraj.Text = "Нема таков"
                   Lista().btnPromeni.PerformClick()
                   Assert.DoesNotContain("FrmKartoteka", Ui.Forms.frmGlavna.MdiChildren.Select(Function(f) f.Name))
                   Lista().btnIzlezi.PerformClick()
                   Assert.DoesNotContain("frmKlienti", Ui.Forms.frmGlavna.MdiChildren.Select(Function(f) f.Name))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClientCardStoresANewClientAndUpdatesAnExistingOne()
        Open()
        Ui.Run(Sub()
                   Lista().btnNov.PerformClick()
                   With Ui.Forms.FrmKartoteka
                       ' The card's fixed lists hold 4, 2 and 2 items, while the bank and place
                       ' combos must hold one item per row of their tables.
                       Assert.Equal(4, .cmbFaza.Items.Count)
                       Assert.Equal(2, .cmbTip.Items.Count)
                       Assert.Equal(2, .cmbOperator.Items.Count)
                       Assert.Equal(Ui.Sql("SELECT banKluc FROM dBanki").Rows.Count, .cmbBanka2.Items.Count)
                       Assert.Equal(Ui.Sql("SELECT mesKluc FROM dMesto").Rows.Count, .cmbMesto.Items.Count)
                       Assert.Equal(1, .cmbAccManager.Items.Count)
                       .txtImeKlient.Text = "Драган"
                       .txtPrezime.Text = "Петров"
                       .txtArchNo.Text = "77"
                       .cmbFaza.SelectedValue = 3
                       .cmbTip.SelectedValue = 2
                       .cmbMesto.SelectedValue = "900"
                       .cmbOperator.SelectedValue = 2
                       .btnPromeni.PerformClick()
                       .btnBaraj.PerformClick()
                   End With
                   ' Status index 2 shows every client, including the one just stored, and
                   ' MoveLast is expected to reach it, as the check that txtKluc is 1004 confirms.
                   Lista().cmbStatus.SelectedIndex = 2
                   Lista().btnPrikazi.PerformClick()
                   Lista().bnGrid.BindingSource.MoveLast()
                   Lista().btnPromeni.PerformClick()
                   With Ui.Forms.FrmKartoteka
                       Assert.Equal("1004", .txtKluc.Text)
                       Assert.Equal("Петров", .txtPrezime.Text)
                       Assert.Equal(3, .cmbFaza.SelectedValue)
                       Assert.Equal(2, .cmbTip.SelectedValue)
                       Assert.Equal(2, .cmbOperator.SelectedValue)
                       ' txtdataVnes must show today's date as dd-MM-yyyy, the day this client was
                       ' stored.
                       Assert.Equal(Format(Now.Date, "dd-MM-yyyy"), .txtdataVnes.Text)
                       Assert.False(.cbPasiven.Checked)
                       .txtPrezime.Text = "Петровски"
                       .cbPasiven.Checked = True
                       .btnPromeni.PerformClick()
                   End With
               End Sub)
        Dim row = Ui.Sql("SELECT kliIme, kliPrezime, kliFaza, kliTip, kliMesto, kliOperator, kliPasiven FROM dKlienti WHERE kliKluc = 1004").Rows(0)
        ' Every value is compared as a string, so the flag must read "True" and the numbers must
        ' read as their digits, whatever types Ui.Sql returns.
        Assert.Equal({"Драган", "Петровски", "3", "2", "900", "2", "True"}, row.ItemArray.Select(Function(v) CStr(v)).ToArray())
    End Sub

    <Fact>
    Public Sub NewClientWithoutAnOperatorIsStoredWithOperatorZeroAsAnEditIs()
        Open()
        ' An operator with key 0 is added after Open so that the stored 0 refers to an existing
        ' row. The Finally removes it and client 1004 even when the assertion fails, so other
        ' tests start from the usual tables.
        Ui.Sql("INSERT INTO dOperatori VALUES (0, N'Нема')")
        Try
            Ui.Run(Sub()
                       Lista().btnNov.PerformClick()
                       With Ui.Forms.FrmKartoteka
                           .txtImeKlient.Text = "Без оператор"
                           .cmbMesto.SelectedValue = "900"
                           ' SelectedIndex -1 leaves the combo with no choice, and storing the
                           ' client must then write operator 0.
                           .cmbOperator.SelectedIndex = -1
                           .btnPromeni.PerformClick()
                           .btnBaraj.PerformClick()
                       End With
                   End Sub)
            Assert.Equal(0, CInt(Ui.Sql("SELECT kliOperator FROM dKlienti WHERE kliKluc = 1004").Rows(0)(0)))
        Finally
            Ui.Sql("DELETE FROM dKlienti WHERE kliKluc = 1004; DELETE FROM dOperatori WHERE opeKluc = 0")
        End Try
    End Sub

    Private Shared Sub Press(control As Control, key As Keys)
        ' OnKeyDown is protected, so reflection calls it on the control to raise its KeyDown
        ' handlers with F2, without focus or a real key press.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Public Sub F2LookupSearchesAndPutsTheChosenCodeIntoItsCombo()
        Open()
        Ui.Run(Sub()
                   Lista().btnNov.PerformClick()
                   Dim card = Ui.Forms.FrmKartoteka
                   Press(card.cmbFaza, Keys.F2)
                   ' F2 on cmbFaza must open a lookup listing codes 1 to 4. Typing "3" in
                   ' txtPrebaraj narrows it to one row, and RadButton1 puts that code into the
                   ' combo and closes the lookup.
                   Assert.Equal({1, 2, 3, 4}, Ui.Keys(Ui.Forms.FrmPrikazSifrarnik.gridBaza))
                   Ui.Forms.FrmPrikazSifrarnik.txtPrebaraj.Text = "3"
                   Assert.Equal({3}, Ui.Keys(Ui.Forms.FrmPrikazSifrarnik.gridBaza))
                   Ui.Forms.FrmPrikazSifrarnik.RadButton1.PerformClick()
                   Assert.Equal(3, card.cmbFaza.SelectedValue)
                   Assert.DoesNotContain("FrmPrikazSifrarnik", Ui.Forms.frmGlavna.MdiChildren.Select(Function(f) f.Name))
                   Press(card.cmbTip, Keys.F2)
                   Ui.Forms.FrmPrikazSifrarnik.txtPrebaraj.Text = "2"
                   Assert.Equal({2}, Ui.Keys(Ui.Forms.FrmPrikazSifrarnik.gridBaza))
                   Ui.Forms.FrmPrikazSifrarnik.RadButton1.PerformClick()
                   Assert.Equal(2, card.cmbTip.SelectedValue)
                   Press(card.cmbOperator, Keys.F2)
                   ' For operators the row is chosen with Ui.Select rather than a search before
                   ' RadButton1 confirms it.
                   Ui.Select(Ui.Forms.FrmPrikazSifrarnik.gridBaza, 2)
                   Ui.Forms.FrmPrikazSifrarnik.RadButton1.PerformClick()
                   Assert.Equal(2, card.cmbOperator.SelectedValue)
                   Dim banka = card.cmbBanka2.SelectedValue
                   Press(card.cmbBanka2, Keys.F2)
                   ' The bank lookup must never list key 0, not even when searching for "0".
                   ' RadButton2 closes it and leaves the bank chosen before F2 unchanged.
                   Assert.DoesNotContain(0, Ui.Keys(Ui.Forms.FrmPrikazSifrarnik.gridBaza))
                   Ui.Forms.FrmPrikazSifrarnik.txtPrebaraj.Text = "0"
                   Assert.DoesNotContain(0, Ui.Keys(Ui.Forms.FrmPrikazSifrarnik.gridBaza))
                   Ui.Forms.FrmPrikazSifrarnik.RadButton2.PerformClick()
                   Assert.Equal(banka, card.cmbBanka2.SelectedValue)
                   Assert.DoesNotContain("FrmPrikazSifrarnik", Ui.Forms.frmGlavna.MdiChildren.Select(Function(f) f.Name))
               End Sub)
    End Sub
End Class
