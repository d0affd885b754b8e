Imports Xunit

Public Class BankiTests
    ''' <summary>
    ''' The form is looked up through Ui.Forms on each call rather than kept in a field, so every
    ''' step reads whatever instance Ui.Forms holds at that moment.
    ''' </summary>
    Private Shared Function Banki() As WelnoZo.FrmBanki
        Return Ui.Forms.FrmBanki
    End Function

    ''' <summary>
    ''' The menu click runs inside Ui.Run, and Ui.Messages is cleared afterwards. Later assertions
    ''' on Messages therefore see only what the test's own steps produced, not anything shown while
    ''' the form opened.
    ''' </summary>
    Private Shared Sub Open()
        Ui.Login("test", "tajna")
        Ui.Run(Sub()
                   Ui.Forms.frmGlavna.MGSifrarniciBanki.PerformClick()
                   Ui.Messages.Clear()
               End Sub)
    End Sub

    ''' <summary>
    ''' A key of Nothing leaves txtKluc as btnNov filled it. txtDanBroj is always "4030" followed by
    ''' ziro, so ziro "300" gives "4030300", the value the first test reads back after selecting the
    ''' row.
    ''' </summary>
    Private Shared Sub NewBank(key As String, opis As String, ziro As String)
        With Banki()
            .btnNov.PerformClick()
            If key IsNot Nothing Then .txtKluc.Text = key
            .txtOpis.Text = opis
            .txtZiro.Text = ziro
            .txtDanBroj.Text = "4030" & ziro
            .btnPromeni.PerformClick()
        End With
    End Sub

    <Fact>
    Public Sub BanksEnteredThroughTheFormAreListedShownAndSearched()
        ' The highest key is read before the form opens because btnNov is expected to propose the
        ' next one; for example, a max of 920 must give txtKluc "921".
        Dim max = CInt(Ui.Sql("SELECT MAX(banKluc) FROM dBanki").Rows(0)(0))
        Open()
        Ui.Run(Sub()
                   With Banki()
                       .btnNov.PerformClick()
                       Assert.Equal(CStr(max + 1), .txtKluc.Text)
                       ' btnIzlezi here only leaves new-entry mode without saving, so the two
                       ' NewBank calls that follow are expected to receive max + 1 and max + 2.
                       .btnIzlezi.PerformClick()
                       NewBank(Nothing, "Комерцијална банка", "300")
                       NewBank(Nothing, "Стопанска банка", "200")
                       Assert.Empty(Ui.Messages)
                       Assert.Contains(max + 1, Ui.Keys(.gridBaza))
                       Assert.Contains(max + 2, Ui.Keys(.gridBaza))
                       Ui.Select(.gridBaza, max + 1)
                       Assert.Equal("Комерцијална банка", .txtOpis.Text)
                       Assert.Equal("300", .txtZiro.Text)
                       Assert.Equal("4030300", .txtDanBroj.Text)
                       ' Typing alone must filter the grid, with no button click. The lowercase
                       ' "ком" must still match "Комерцијална", so the search ignores case, and it
                       ' must exclude the second bank and key 0.
                       .txtBaraj.Text = "ком"
                       Assert.Contains(max + 1, Ui.Keys(.gridBaza))
                       Assert.DoesNotContain(max + 2, Ui.Keys(.gridBaza))
                       Assert.DoesNotContain(0, Ui.Keys(.gridBaza))
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub NewBankNeedsItsFieldsAndAFreeCode()
        Ui.Sql("INSERT INTO dBanki VALUES (901, 'Prva', '1', '2', '')")
        Open()
        Ui.Run(Sub()
                   ' An empty description must be refused with a message, and the button must
                   ' still read "Внеси", so the form stays in new-entry mode instead of saving.
                   NewBank(Nothing, "", "100")
                   Assert.Equal({"Молиме внесете шифра или димензија! "}, Ui.Messages)
                   Assert.Equal("Внеси", Banki().btnPromeni.Text)
                   Ui.Messages.Clear()
                   NewBank("901", "Druga", "100")
                   Assert.Equal("Шифрата веќе постои во базата! Пробајте повторно.", Ui.Messages.Last())
               End Sub)
        ' This check runs after Ui.Run and confirms that the refused duplicate 901 did not
        ' overwrite the description of the row inserted directly above.
        Assert.Equal("Prva", Ui.Sql("SELECT banOpis FROM dBanki WHERE banKluc = 901").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub EditedBankIsSavedAndKeepsItsPosition()
        Ui.Sql("INSERT INTO dBanki VALUES (911, 'Treta', '1', '2', '');INSERT INTO dBanki VALUES (912, 'Cetvrta', '1', '2', '')")
        Open()
        Ui.Run(Sub()
                   With Banki()
                       Ui.Select(.gridBaza, 912)
                       ' The navigator's position text is taken before saving, because saving an
                       ' edit must leave the same row current.
                       Dim position = .bnGridPositionItem.Text
                       .txtOpis.Text = "Cetvrta izmeneta"
                       .txtLice.Text = "Petre"
                       .btnPromeni.PerformClick()
                       Assert.Equal(position, .bnGridPositionItem.Text)
                       Assert.Empty(Ui.Messages)
                   End With
               End Sub)
        Dim row = Ui.Sql("SELECT banOpis, banLice FROM dBanki WHERE banKluc = 912").Rows(0)
        Assert.Equal({"Cetvrta izmeneta", "Petre"}, row.ItemArray)
    End Sub

    <Fact>
    Public Sub DeleteAsksAndKeepsBanksThatClientsUse()
        Ui.Sql("INSERT INTO dBanki VALUES (921, 'Peta', '1', '2', '');INSERT INTO dBanki VALUES (922, 'Sesta', '1', '2', '')")
        ' Bank 922 is given to a client through Klienti.Insert's bank argument, so it has a
        ' dependent row and its delete must be refused. Bank 921 has no dependent row, so its
        ' delete goes through.
        Klienti.Insert(921, 1, 1, False, bank:=922)
        Open()
        Ui.Run(Sub()
                   With Banki()
                       Ui.Select(.gridBaza, 921)
                       ' Each answer enqueued in Ui.Answers serves the next confirmation. No must
                       ' leave 921 listed, and only the following Yes removes it.
                       Ui.Answers.Enqueue(Windows.Forms.DialogResult.No)
                       .btnBrisi.PerformClick()
                       Assert.Contains(921, Ui.Keys(.gridBaza))
                       Ui.Answers.Enqueue(Windows.Forms.DialogResult.Yes)
                       .btnBrisi.PerformClick()
                       Assert.DoesNotContain(921, Ui.Keys(.gridBaza))
                       Ui.Select(.gridBaza, 922)
                       Ui.Messages.Clear()
                       Ui.Answers.Enqueue(Windows.Forms.DialogResult.Yes)
                       .btnBrisi.PerformClick()
                       ' A bank still used by a client must yield this message after Yes. The row
                       ' counts checked after Ui.Run confirm that 922 survives while 921 is gone.
                       Assert.Equal("Податокот моментално е врзан со други табели и податоци! ", Ui.Messages.Last())
                   End With
               End Sub)
        Assert.Equal(0, Ui.Sql("SELECT banKluc FROM dBanki WHERE banKluc = 921").Rows.Count)
        Assert.Equal(1, Ui.Sql("SELECT banKluc FROM dBanki WHERE banKluc = 922").Rows.Count)
    End Sub

    <Fact>
    Public Sub CancelLeavesNewEntryAndExitCloses()
        Open()
        Ui.Run(Sub()
                   With Banki()
                       .btnNov.PerformClick()
                       ' The first btnIzlezi only cancels new entry, restoring the button text and
                       ' re-enabling btnNov and the grid. The second one closes the form, which
                       ' must then be gone from frmGlavna's MDI children.
                       .btnIzlezi.PerformClick()
                       Assert.Equal("Промени", .btnPromeni.Text)
                       Assert.True(.btnNov.Enabled)
                       Assert.True(.gridBaza.Enabled)
                       .btnIzlezi.PerformClick()
                   End With
                   Assert.DoesNotContain("FrmBanki", Ui.Forms.frmGlavna.MdiChildren.Select(Function(f) f.Name))
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintShowsTheBanks()
        Open()
        Ui.Run(Sub()
                   Banki().btnPecati.PerformClick()
                   Assert.True(Ui.Forms.FrmPecati.Visible)
                   ' The viewer must hold one row per dBanki row, counted directly with SQL, so
                   ' banks left by other tests count too.
                   Assert.Equal(CInt(Ui.Sql("SELECT COUNT(*) FROM dBanki").Rows(0)(0)), Ui.Forms.FrmPecati.CrystalReportViewer1.Rows.Count)
               End Sub)
    End Sub
End Class
