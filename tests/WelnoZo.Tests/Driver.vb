Imports System.Windows.Forms

''' <summary>
''' Runs the program's main window in a process of its own, under the program's own config. With a
''' user, a password and True or False it logs in with "Запамти корисник" so set; without them it
''' prints what the login window shows (ID and box) and clicks its Exit button, whose End ends the
''' whole process. A single argument is the update file's address.
''' </summary>
Public Module Driver
    Public Const Server As String = "127.0.0.1,14331"

    ''' <summary>Points the program at the stand-ins that test.sh starts.</summary>
    Public Sub UseTestServers()
        WelnoZo.My.MySettings.Default("ServerBaza") = Server
        WelnoZo.My.MySettings.Default("AdresaUpdate") = "http://127.0.0.1:8766/UpdateNov.txt"
    End Sub

    Sub Main(args As String())
        UseTestServers()
        If args.Length = 1 Then WelnoZo.My.MySettings.Default("AdresaUpdate") = args(0)
        Dim glavna = WelnoZo.My.MyProject.Forms.frmGlavna
        Dim vlez = WelnoZo.My.MyProject.Forms.frmVlez
        AddHandler glavna.Shown, Sub()
                                     If args.Length = 3 Then
                                         vlez.txtKorisnikID.Text = args(0)
                                         vlez.txtKorisnikLozinka.Text = args(1)
                                         vlez.cbPamtiKorisnik.Checked = CBool(args(2))
                                         vlez.btnVlez.PerformClick()
                                         Environment.Exit(0)
                                     End If
                                     Console.WriteLine(vlez.txtKorisnikID.Text & " " & vlez.cbPamtiKorisnik.Checked)
                                     vlez.btnIzlez.PerformClick()
                                 End Sub
        Application.Run(glavna)
        Environment.Exit(3)
    End Sub
End Module
