Imports System.Windows.Forms

''' <summary>
''' Runs the program's main window in a process of its own and clicks the login window's Exit
''' button, for the test of that job: the program's End ends the whole process.
''' </summary>
Public Module Driver
    Public Const Server As String = "127.0.0.1,14331"

    ''' <summary>Points the program at the stand-ins that test.sh starts.</summary>
    Public Sub UseTestServers()
        WelnoZo.My.MySettings.Default("ServerBaza") = Server
        WelnoZo.My.MySettings.Default("AdresaUpdate") = "http://127.0.0.1:8766/UpdateNov.txt"
    End Sub

    Sub Main()
        UseTestServers()
        Dim glavna = WelnoZo.My.MyProject.Forms.frmGlavna
        AddHandler glavna.Shown, Sub() WelnoZo.My.MyProject.Forms.frmVlez.btnIzlez.PerformClick()
        Application.Run(glavna)
        Environment.Exit(3)
    End Sub
End Module
