Module modKonekcija

    Public Server As String = My.Settings.ServerBaza
    Public Baza As String = "Test"
    Public UserBaza As String = "sa"
    Public PassBaza As String = "<password>"
    Public KonekcijaPrva As String = "Data Source=" & Server & ";Initial Catalog='" & Baza & "';User ID= '" & UserBaza & "'; Password='" & PassBaza & "'"
    Public KonekcijaGlavna As String = "Data Source=" & Server & ";Initial Catalog='" & Baza & "';User ID= '" & UserBaza & "'; Password='" & PassBaza & "'"
    Public KonekcijaPomosna As String = "Data Source=" & Server & ";Initial Catalog='" & Baza & "';User ID= '" & UserBaza & "'; Password='" & PassBaza & "'"

End Module
