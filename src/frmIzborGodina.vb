''' <summary>
''' Opens after a login: the chosen year becomes GodinaZaRabota, the year the program works in.
''' </summary>
Public Class frmIzborGodina
    Private Sub frmIzborGodina_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboGodina(cmbGodina)
    End Sub

    Private Sub btnVlez_Click(sender As Object, e As EventArgs) Handles btnVlez.Click
        GodinaZaRabota = DateAdd(DateInterval.Year, CInt(cmbGodina.Text) - GodinaZaRabota.Year, GodinaZaRabota)
        Me.Close()
    End Sub
End Class
