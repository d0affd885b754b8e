Imports Xunit

''' <summary>Test data: a client stored directly, in the place 900 that it needs.</summary>
Public NotInheritable Class Klienti
    Public Shared Sub Insert(key As Integer, tip As Integer, faza As Integer, pasiven As Boolean, Optional bank As Integer = 0, Optional ime As String = "Ime", Optional prezime As String = "Prezime")
        Ui.Sql("INSERT INTO dMesto SELECT 900, 1, 'Test', 1, '1000', '02' WHERE NOT EXISTS (SELECT 1 FROM dMesto WHERE mesKluc = 900)")
        Ui.Sql($"INSERT INTO dKlienti VALUES ({key}, '{ime}', '{prezime}', {faza}, {tip}, 1, '{key}', 'Adresa', 900, '', '', '', '', '', '', '', '', '', '', '', '', '', {bank}, '', 0, 1, '2026-01-01 00:00:00', '', '', '2026-01-01 00:00:00', '2026-01-01 00:00:00', {If(pasiven, 1, 0)}, '')")
    End Sub
End Class
