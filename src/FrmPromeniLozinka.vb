Imports System.Data.SqlClient
Imports System.Windows.Forms.Form

Public Class frmPromeniLozinka
    Private Sub frmPromeniLozinka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Checks the old password by running the "Login" stored procedure with the logged-in user's
    ''' name and txtStaraLozinka; any returned row counts as a match. Only then, and only if the new
    ''' password equals its confirmation, is the password changed.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim conCus As New SqlConnection

        conCus.ConnectionString = KonekcijaGlavna
        conCus.Close()

        Dim command1 As New SqlCommand("Login", conCus)
        command1.CommandType = CommandType.StoredProcedure
        command1.Parameters.AddWithValue("@username", KorisnikUser)
        command1.Parameters.AddWithValue("@password", txtStaraLozinka.Text)

        conCus.Open()
        Dim reader1 As SqlDataReader = command1.ExecuteReader
        If (reader1.HasRows) Then
            ' Closes this connection before PromeniLozinka opens its own.
            conCus.Close()

            If txtLozinka.Text = txtPotvrda.Text Then
                PromeniLozinka()

                MsgBox("Успешно променета лозинка", vbInformation, "Примерко")
                Me.Close()
                InputLanguage.CurrentInputLanguage = MacedonianInput
            Else
                MsgBox("Лозинките не се совпаѓаат", MsgBoxStyle.Information)
                Exit Sub
            End If
        Else
            conCus.Close()
            MsgBox("Погрешни корисничко ID или лозинка", MsgBoxStyle.Information, "Примерко")
            txtLozinka.Focus()
            Exit Sub

        End If

    End Sub
    ''' <summary>
    ''' Writes txtLozinka's text to korLozinka for the row whose korKluc equals KorisnikID as a
    ''' string. It does no checks itself, so it relies on Button1_Click having verified the old
    ''' password and the confirmation first.
    ''' </summary>
    Private Sub PromeniLozinka()
        Dim conCus As New SqlConnection
        Dim com As New SqlCommand
        ' The new password and key go in as parameters, not as text joined into the SQL.
        Dim Que As String = "UPDATE dKorisnici SET  korLozinka = @lozinka WHERE korKluc = @kluc"
        conCus.ConnectionString = KonekcijaGlavna
        com.CommandText = Que
        com.Parameters.AddWithValue("@lozinka", txtLozinka.Text)
        com.Parameters.AddWithValue("@kluc", CStr(KorisnikID))
        com.Connection = conCus
        conCus.Open()
        com.ExecuteNonQuery()
        conCus.Close()

    End Sub
End Class
