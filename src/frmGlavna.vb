' The main MDI window, which shows the program version and, on each tick of a timer, the current
' date and time. On load it calls Jazici and then checks for updates by reading a text from the
' configured update address. If the running version appears in that text as a whitespace-separated
' word, frmVlez opens centred inside this window. Otherwise the program starts the configured
' updater path and ends. Three menu items open FrmBanki, frmKlienti and frmMesta as children of
' this window.
Imports System.Net
Imports System.IO
Public Class frmGlavna

    Private Sub frmGlavna_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MDVerzija.Text = "WelnoZo v." & My.Settings.ProgramVerzija
        Vreme.Start()
        Jazici()
        ' The update check runs last because one outcome ends the program and the other opens
        ' frmVlez inside this window.
        NajdiUpdate()
    End Sub
    Private Sub Vreme_Tick(sender As Object, e As EventArgs) Handles Vreme.Tick
        MDVreme.Text = FormatDateTime(Now, DateFormat.GeneralDate)
    End Sub

    Private Sub NajdiUpdate()
        Dim verzija As String = My.Settings.ProgramVerzija
        ' Without an answer from the update server (offline, unreachable, an error) the program
        ' starts as it is: html then holds just its own version.
        Dim html As String = verzija
        Try
            Dim nov As HttpWebRequest = WebRequest.Create(My.Settings.AdresaUpdate)
            Dim Odg As HttpWebResponse = nov.GetResponse
            Dim str As StreamReader
            str = New StreamReader(Odg.GetResponseStream())
            html = str.ReadToEnd
            str.Close()
            Odg.Close()
        Catch ex As WebException
        End Try
        ' The version counts only as a word of its own in the file, so version "1.2" does not
        ' match a file containing "1.21".
        If html.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries).Contains(verzija) Then

            With frmVlez
                .MdiParent = Me
                .WindowState = FormWindowState.Normal
                .StartPosition = FormStartPosition.CenterScreen
                .MaximizeBox = False
                .Show()
                .Focus()
            End With
        Else
            ' The program reaches this line when the server answers but does not list this
            ' version, and End then stops the process at once, without the forms' normal closing.
            Process.Start(My.Settings.PatekaUpdate)
            End
        End If
    End Sub
    Private Sub MGSifrarniciBanki_Click(sender As Object, e As EventArgs) Handles MGSifrarniciBanki.Click
        With FrmBanki
            .MdiParent = Me
            .Show()
        End With
    End Sub

    Private Sub MGKartoteka_Click(sender As Object, e As EventArgs) Handles MGKartoteka.Click
        With frmKlienti
            .MdiParent = Me
            .Show()
        End With
    End Sub

    Private Sub MGSifrarniciDrzavi_Click(sender As Object, e As EventArgs) Handles MGSifrarniciDrzavi.Click
    End Sub

    Private Sub MGSifrarniciMesta_Click(sender As Object, e As EventArgs) Handles MGSifrarniciMesta.Click
        With frmMesta
            .MdiParent = Me
            .Show()
        End With
    End Sub

    Private Sub MGInfinity_Click(sender As Object, e As EventArgs) Handles MGInfinity.Click

    End Sub
End Class
