Imports System.Windows.Forms

''' <summary>
''' Runs the program's main window in a process of its own and clicks the login window's Exit
''' button, for the test of that job: the program's End ends the whole process.
''' </summary>
Public Module Driver
    Sub Main()
        Dim glavna = WelnoZo.My.MyProject.Forms.frmGlavna
        AddHandler glavna.Shown, Sub() WelnoZo.My.MyProject.Forms.frmVlez.btnIzlez.PerformClick()
        Application.Run(glavna)
        Environment.Exit(3)
    End Sub
End Module
