''' <summary>
''' Builds three identical SQL Server connection strings from the server, user and password in
''' application settings and the fixed catalog "Test". They are computed once at module
''' initialization, so later changes to Server or Baza leave them unchanged.
''' </summary>
Module modKonekcija

    Public Server As String = My.Settings.ServerBaza
    Public Baza As String = "Test"
    Public UserBaza As String = My.Settings.UserBaza
    Public PassBaza As String = My.Settings.PassBaza
    Public KonekcijaPrva As String = "Data Source=" & Server & ";Initial Catalog='" & Baza & "';User ID= '" & UserBaza & "'; Password='" & PassBaza & "'"
    Public KonekcijaGlavna As String = "Data Source=" & Server & ";Initial Catalog='" & Baza & "';User ID= '" & UserBaza & "'; Password='" & PassBaza & "'"
    Public KonekcijaPomosna As String = "Data Source=" & Server & ";Initial Catalog='" & Baza & "';User ID= '" & UserBaza & "'; Password='" & PassBaza & "'"

End Module
