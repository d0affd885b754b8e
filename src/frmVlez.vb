' Runs the login screen. Loading it disables the main form's menus. Vlez checks the credentials
' with the "Login" stored procedure, loads the user's profile into shared variables and saves the
' remember-ID settings. It then re-enables the menus and opens either the year-selection form or
' the password-change form inside frmGlavna before closing itself. Exit ends the whole
' application.
Imports System.Data.SqlClient

Public Class frmVlez
    ''' <summary>
    ''' Holds the saved PamtiID setting read at load. It decides whether the remembered ID is
    ''' pre-filled.
    ''' </summary>
    Dim PamtiKor As Boolean
    Private Sub frmVlez_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Makes Enter act like Tab. Arguments are forward, tab stops only, nested controls and
            ' wrap-around, so focus cycles through all fields.
            Me.SelectNextControl(ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub frmVlez_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With frmGlavna
            ' These menus stay disabled until Vlez succeeds and turns them back on.
            .MGInfinity.Enabled = False
            .MGSifrarnici.Enabled = False
        End With
        PamtiKor = My.Settings.PamtiID
        If PamtiKor = True Then
            cbPamtiKorisnik.Checked = PamtiKor
            txtKorisnikID.Text = My.Settings.ZapamtenoID
            txtKorisnikLozinka.Focus()
        Else
            txtKorisnikID.Focus()
        End If
        txtKorisnikLozinka.Focus()
    End Sub

    Private Sub Label1_MouseHover(sender As Object, e As EventArgs) Handles Label1.MouseHover
        ' Hovering over Label1 shows the password as plain text, and leaving it masks the password
        ' again.
        txtKorisnikLozinka.UseSystemPasswordChar = False
    End Sub

    Private Sub Label1_MouseLeave(sender As Object, e As EventArgs) Handles Label1.MouseLeave
        txtKorisnikLozinka.UseSystemPasswordChar = True
    End Sub

    Private Sub btnVlez_Click(sender As Object, e As EventArgs) Handles btnVlez.Click
        ' Both fields must be non-blank. Otherwise both are cleared and focus returns to the ID.
        If txtKorisnikID.Text <> "" And txtKorisnikLozinka.Text <> "" Then
            Vlez()
        Else
            txtKorisnikID.Text = ""
            txtKorisnikLozinka.Text = ""
            txtKorisnikID.Focus()
        End If
    End Sub

    Private Sub btnIzlez_Click(sender As Object, e As EventArgs) Handles btnIzlez.Click
        Izlez()
    End Sub

    Private Sub Izlez()
        ' Hides frmGlavna's Ikonce first, because End stops the process at once without further
        ' form events.
        frmGlavna.Ikonce.Visible = False
        End
    End Sub

    Private Sub Vlez()
        Dim conLogin As New SqlConnection
        conLogin.ConnectionString = KonekcijaGlavna

        conLogin.Close()

        ' Success is judged only by whether the procedure returns any row. No returned values are
        ' read.
        Dim inpCommand As New SqlCommand("Login", conLogin)
        inpCommand.CommandType = CommandType.StoredProcedure

        inpCommand.Parameters.AddWithValue("@username", txtKorisnikID.Text)
        inpCommand.Parameters.AddWithValue("@password", txtKorisnikLozinka.Text)
        conLogin.Open()
        Dim result As SqlDataReader = inpCommand.ExecuteReader()
        If result.HasRows = True Then
            conLogin.Close()

            Dim konInfo As New SqlConnection
            Dim reaInfo As SqlDataReader

            konInfo.ConnectionString = KonekcijaGlavna

            Dim sqlInfo As String
            ' Looks up the profile by username into shared variables. If several rows match, the
            ' last row read wins.
            sqlInfo = "SELECT korKluc, korUser, korIme, korPrezime, korEmail, korLog, korTipKorisnik, korPrava FROM dKorisnici WHERE korUser = @korUser"
            konInfo.Open()

            Dim cmd As New SqlCommand(sqlInfo, konInfo)
            cmd.Parameters.AddWithValue("@korUser", txtKorisnikID.Text)
            reaInfo = cmd.ExecuteReader()
            If reaInfo.HasRows Then
                While reaInfo.Read()
                    KorisnikID = reaInfo.GetValue(0)
                    KorisnikUser = reaInfo.GetValue(1)
                    KorisnikIme = reaInfo.GetValue(2)
                    KorisnikPrezime = reaInfo.GetValue(3)
                    KorisnikEmail = reaInfo.GetValue(4)
                    KorisnikLog = reaInfo.GetValue(5)
                    KorisnikTip = reaInfo.GetValue(6)
                    KorisnickiPrava = reaInfo.GetValue(7)
                End While
            End If
            konInfo.Close()

            Dim Loz As String
            Loz = txtKorisnikLozinka.Text
            ' Saves the remember-ID choice. Both branches write the same program path, and Save
            ' persists the settings between runs.
            If cbPamtiKorisnik.Checked = True Then
                My.Settings.ZapamtenoID = txtKorisnikID.Text
                My.Settings.PamtiID = True
                My.Settings.PatekaProgram = "C:\Pelvovex\TorsaTix"
                My.Settings.Save()
            Else
                My.Settings.ZapamtenoID = ""
                My.Settings.PamtiID = False
                My.Settings.PatekaProgram = "C:\Pelvovex\TorsaTix"
                My.Settings.Save()
            End If
            frmGlavna.MGInfinity.Enabled = True
            frmGlavna.MGSifrarnici.Enabled = True
            ' If the password equals the fixed value, the change-password form opens instead. In
            ' that case MGPodesuvanja stays disabled and the user name is not shown in MDKorisnik.
            If Loz <> "1234" Then

                With frmIzborGodina
                    .MdiParent = frmGlavna
                    .WindowState = FormWindowState.Normal
                    .StartPosition = FormStartPosition.CenterScreen
                    .Show()
                End With
                With frmGlavna
                    .MGPodesuvanja.Enabled = True
                    .MDKorisnik.Text = KorisnikIme & " " & KorisnikPrezime
                End With
                Me.Close()
            Else
                With frmPromeniLozinka
                    .MdiParent = frmGlavna
                    .WindowState = FormWindowState.Normal
                    .StartPosition = FormStartPosition.CenterScreen
                    .Show()
                End With
                Me.Close()
            End If
        Else
            conLogin.Close()
            ' No matching credentials: show the message and return focus to the ID so the user can
            ' retry.
            MsgBox("Погрешни корисничко ID или лозинка", vbInformation, "Zenvinor")
            txtKorisnikID.Focus()
        End If
    End Sub
End Class
