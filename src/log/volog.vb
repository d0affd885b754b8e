''' <summary>
''' The program's log writer: ZapisiLinijaVoLogGreska makes one log line from its four values.
''' </summary>
Namespace Global.log
    Public Class volog
        Public Function ZapisiLinijaVoLogGreska(ByVal datum As String, ByVal korisnik As Integer, ByVal poraka As String, ByVal ip As String) As String
            Return datum & vbTab & korisnik & vbTab & poraka & vbTab & ip
        End Function
    End Class
End Namespace
