Public Class FrmPrikazSifrarnik
    ''' <summary>
    ''' Typing searches the lookup that the combo in ComboBoxPrenos opened.
    ''' </summary>
    Private Sub txtPrebaraj_TextChanged(sender As Object, e As EventArgs) Handles txtPrebaraj.TextChanged
        Select Case ComboBoxPrenos.Name
            Case "cmbFaza" : BarajGridFaza()
            Case "cmbTip" : BarajGridTip()
            Case "cmbOperator" : BarajGridOperator()
            Case "cmbBanka1", "cmbBanka2" : BarajGridBanki()
        End Select
    End Sub

    ''' <summary>
    ''' Puts the chosen code into the combo that opened the browser.
    ''' </summary>
    Private Sub RadButton1_Click(sender As Object, e As EventArgs) Handles RadButton1.Click
        ComboBoxPrenos.SelectedValue = VratiGo(Vrateno)
        Me.Close()
    End Sub

    Private Sub RadButton2_Click(sender As Object, e As EventArgs) Handles RadButton2.Click
        Me.Close()
    End Sub
End Class
