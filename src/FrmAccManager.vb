''' <summary>
''' Declares a public class whose body defines no members or behaviour.
''' </summary>
Public Class FrmAccManager

End Class
