Imports Xunit

''' <summary>
''' Tests the login window, the password change it can lead to and the year choice after it. Each
''' test starts with Ui.Login, which reopens the main window with only the login window inside and
''' clicks its button. It then checks, on the UI thread through Ui.Run, the module's user and year
''' values, the main window's child forms and menus, and the texts of message boxes that Ui.Messages
''' recorded as they closed.
''' </summary>
Public Class LoginTests
    ''' <summary>
    ''' Names of the main window's open child forms; it reads forms, so call it only inside Ui.Run.
    ''' </summary>
    Private Shared Function Children() As String()
        Return Ui.Forms.frmGlavna.MdiChildren.Select(Function(f) f.Name).ToArray()
    End Function

    <Fact>
    Public Sub GoodPairFillsTheUserOpensTheYearAndTheMenus()
        Ui.Login("test", "tajna")
        Ui.Run(Sub()
                   Assert.Equal(2, WelnoZo.modProgram.KorisnikID)
                   Assert.Equal("test", WelnoZo.modProgram.KorisnikUser)
                   Assert.Equal("Тест Корисник", Ui.Forms.frmGlavna.MDKorisnik.Text)
                   ' After a good login the year choice is the only child form, and the menus are
                   ' enabled.
                   Assert.Equal({"frmIzborGodina"}, Children())
                   Assert.True(Ui.Forms.frmGlavna.MGInfinity.Enabled)
                   Assert.True(Ui.Forms.frmGlavna.MGSifrarnici.Enabled)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub WrongPairOrEmptyFieldStaysOnTheLoginWindow()
        Ui.Login("test", "pogresna")
        Ui.Run(Sub()
                   Assert.Equal({"Погрешни корисничко ID или лозинка"}, Ui.Messages)
                   Assert.Equal({"frmVlez"}, Children())
                   ' Clearing here lets the check below see only what the second click shows.
                   Ui.Messages.Clear()
                   Ui.Forms.frmVlez.txtKorisnikLozinka.Text = ""
                   Ui.Forms.frmVlez.btnVlez.PerformClick()
                   ' An empty password field gives no message at all, and the login window stays
                   ' open with an empty ID field.
                   Assert.Equal("", Ui.Forms.frmVlez.txtKorisnikID.Text)
                   Assert.Empty(Ui.Messages)
                   Assert.Equal({"frmVlez"}, Children())
               End Sub)
    End Sub

    <Fact>
    Public Sub Password1234OpensPasswordChangeInstead()
        ' Password 1234 opens the password change form in place of the year choice.
        Ui.Login("admin", "1234")
        Ui.Run(Sub() Assert.Equal({"FrmPromeniLozinka"}, Children()))
    End Sub

    ''' <summary>
    ''' Fills the change form and clicks it; Messages is cleared first, so each call's check sees
    ''' only the boxes from this click.
    ''' </summary>
    Private Shared Sub ChangePassword(old As String, nova As String, potvrda As String)
        Ui.Run(Sub()
                   Ui.Messages.Clear()
                   With Ui.Forms.frmPromeniLozinka
                       .txtStaraLozinka.Text = old
                       .txtLozinka.Text = nova
                       .txtPotvrda.Text = potvrda
                       .Button1.PerformClick()
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub PasswordChangeChecksTheOldPasswordAndTheConfirmation()
        ' Resets user 3 to 1234 because the database is shared by all tests, and this test leaves
        ' the password as "nova".
        Ui.Sql("UPDATE dKorisnici SET korLozinka = '1234' WHERE korKluc = 3")
        Ui.Login("nov", "1234")
        ChangePassword("pogresna", "nova", "nova")
        Ui.Run(Sub() Assert.Equal({"Погрешни корисничко ID или лозинка"}, Ui.Messages))
        ChangePassword("1234", "nova", "druga")
        Ui.Run(Sub() Assert.Equal({"Лозинките не се совпаѓаат"}, Ui.Messages))
        ' Neither refused attempt changed the stored password.
        Assert.Equal("1234", Ui.Sql("SELECT korLozinka FROM dKorisnici WHERE korKluc = 3").Rows(0)(0))
        ChangePassword("1234", "nova", "nova")
        Ui.Run(Sub()
                   Assert.Equal({"Успешно променета лозинка"}, Ui.Messages)
                   ' A successful change closes the form, so no child form is left.
                   Assert.Empty(Children())
               End Sub)
        Assert.Equal("nova", Ui.Sql("SELECT korLozinka FROM dKorisnici WHERE korKluc = 3").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ChosenYearBecomesTheWorkingYear()
        Ui.Login("test", "tajna")
        Ui.Run(Sub()
                   With Ui.Forms.frmIzborGodina
                       Assert.Equal(11, .cmbGodina.Items.Count)
                       Assert.Equal(CStr(Now.Year), .cmbGodina.Text)
                       ' The check below shows that index 6 of the 11 listed years is next year.
                       .cmbGodina.SelectedIndex = 6
                       .btnVlez.PerformClick()
                   End With
                   Assert.Equal(Now.Year + 1, WelnoZo.modProgram.GodinaZaRabota.Year)
                   Assert.Empty(Children())
                   ' The working year is shared module state, so it is set back to today for later
                   ' tests.
                   WelnoZo.modProgram.GodinaZaRabota = Now.Date
               End Sub)
    End Sub
End Class
