Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Tests the places form, opened from the main window's menu after a login as the test user.
''' NewPlace enters a row through the form's new and save buttons, and Ui.Select loads a grid row
''' into the fields as a click does. Tests read what the form shows and also check the stored rows
''' with Ui.Sql, because the form's messages alone do not show what was saved. Rows are seeded with
''' direct inserts, whose positional values follow dMesto's column order.
''' </summary>
Public Class MestaTests
    ''' <summary>
    ''' The form's default instance; after Close, a menu click opens a new one, so call this again
    ''' rather than keep the old reference.
    ''' </summary>
    Private Shared Function Mesta() As WelnoZo.frmMesta
        Return Ui.Forms.frmMesta
    End Function

    ''' <summary>
    ''' Clearing Messages after the menu click leaves only the boxes that the test itself causes.
    ''' </summary>
    Private Shared Sub Open()
        Ui.Login("test", "tajna")
        Ui.Run(Sub()
                   Ui.Forms.frmGlavna.MGSifrarniciMesta.PerformClick()
                   Ui.Messages.Clear()
               End Sub)
    End Sub

    ''' <summary>
    ''' Runs inside Ui.Run; country and region are chosen by key through SelectedValue, and the
    ''' postal code and phone prefix are fixed.
    ''' </summary>
    Private Shared Sub NewPlace(key As String, drzava As Integer, region As Integer, opis As String)
        With Mesta()
            .btnNov.PerformClick()
            .txtKluc.Text = key
            .cmbDrzava.SelectedValue = drzava
            .cmbRegion.SelectedValue = region
            .txtOpis.Text = opis
            .txtPtt.Text = "7000"
            .txtPovikTel.Text = "047"
            .btnPromeni.PerformClick()
        End With
    End Sub

    <Fact>
    Public Sub PlacesEnteredThroughTheFormAreListedShownAndSearched()
        Open()
        Ui.Run(Sub()
                   With Mesta()
                       ' The country list comes from the database, so its items are DataRowView
                       ' rows read by drzOpis.
                       Assert.Equal({"Македонија", "Србија"}, .cmbDrzava.Items.Cast(Of DataRowView)().Select(Function(r) r("drzOpis")).ToArray())
                       Assert.Equal(2, .cmbRegion.Items.Count)
                       NewPlace("701", 1, 2, "Битола")
                       NewPlace("7021", 2, 1, "Ниш")
                       Assert.Empty(Ui.Messages)
                       Ui.Select(.gridBaza, 701)
                       Assert.Equal("Битола", .txtOpis.Text)
                       Assert.Equal(1, .cmbDrzava.SelectedValue)
                       Assert.Equal("Македонија", .cmbDrzava.Text)
                       Assert.Equal(2, .cmbRegion.SelectedValue)
                       Assert.Equal("7000", .txtPtt.Text)
                       Ui.Select(.gridBaza, 7021)
                       ' The grid's second and third columns show country and region names, not
                       ' their keys.
                       Assert.Equal("Србија", .gridBaza.CurrentRow.Cells(1).Value)
                       Assert.Equal("Скопски", .gridBaza.CurrentRow.Cells(2).Value)
                       ' Search "70" matches both 701 and 7021, and "702" only 7021; the grid's
                       ' order is not fixed, so the first result is sorted.
                       .txtBaraj.Text = "70"
                       Assert.Equal({701, 7021}, Ui.Keys(.gridBaza).OrderBy(Function(k) k).ToArray())
                       .txtBaraj.Text = "702"
                       Assert.Equal({7021}, Ui.Keys(.gridBaza))
                       ' Printing gives only the filtered rows, here the single row 7021.
                       .btnPecati.PerformClick()
                       Assert.Equal(1, Ui.Forms.FrmPecati.CrystalReportViewer1.Rows.Count)
                       Assert.Equal(7021, Ui.Forms.FrmPecati.CrystalReportViewer1.Rows(0).Cells(0).Value)
                   End With
               End Sub)
        ' Integer columns may come back as Integer, so they are widened to Long to compare with 1L
        ' and 2L.
        Assert.Equal({1L, 2L, "Битола"}, Ui.Sql("SELECT mesDrzava, mesRegion, mesOpis FROM dMesto WHERE mesKluc = 701").Rows(0).ItemArray.Select(Function(v) If(TypeOf v Is Integer, CLng(v), v)).ToArray())
    End Sub

    <Fact>
    Public Sub EditedPlaceIsSavedAndAnExistingCodeIsRefused()
        Ui.Sql("INSERT INTO dMesto VALUES (711, 1, 'Ohrid', 1, '6000', '046')")
        Open()
        Ui.Run(Sub()
                   With Mesta()
                       Ui.Select(.gridBaza, 711)
                       .txtOpis.Text = "Охрид"
                       .cmbDrzava.SelectedValue = 2
                       .cmbRegion.SelectedValue = 2
                       .btnPromeni.PerformClick()
                       Assert.Empty(Ui.Messages)
                       ' Entering code 711 again is refused with a message, and the button stays
                       ' in entry mode.
                       NewPlace("711", 1, 1, "Друго")
                       Assert.Equal({"Шифрата веќе постои во базата! Пробајте повторно."}, Ui.Messages)
                       Assert.Equal("Внеси", .btnPromeni.Text)
                   End With
               End Sub)
        ' The refused entry did not overwrite the edited row.
        Dim row = Ui.Sql("SELECT mesOpis, mesDrzava, mesRegion FROM dMesto WHERE mesKluc = 711").Rows(0)
        Assert.Equal("Охрид", row(0))
        Assert.Equal(2, CInt(row(1)))
        Assert.Equal(2, CInt(row(2)))
    End Sub

    <Fact>
    Public Sub TextCodeIsRefusedAndTheListStillLoads()
        Ui.Sql("INSERT INTO dMesto VALUES (731, 1, 'Prilep', 1, '7500', '048')")
        Open()
        Ui.Run(Sub()
                   ' A text code is refused with the same message as a duplicate code.
                   NewPlace("Bitola", 1, 1, "Bitola")
                   Assert.Equal({"Шифрата веќе постои во базата! Пробајте повторно."}, Ui.Messages)
                   Mesta().Close()
                   Ui.Forms.frmGlavna.MGSifrarniciMesta.PerformClick()
                   ' Reopening the form still loads the list, with the seeded row 731 in it.
                   Assert.Contains(731, Ui.Keys(Mesta().gridBaza))
               End Sub)
        Assert.Equal(0, Ui.Sql("SELECT mesKluc FROM dMesto WHERE mesOpis = 'Bitola'").Rows.Count)
    End Sub

    <Fact>
    Public Sub DeleteAsksKeepsUsedPlacesAndTellsWhenNoneIsLeft()
        Ui.Sql("DELETE FROM dKlienti; DELETE FROM dMesto")
        Ui.Sql("INSERT INTO dMesto VALUES (721, 1, 'Kumanovo', 1, '1300', '031')")
        ' Place 721 gets a client that uses it.
        Klienti.Insert(721, 1, 1, False)
        Open()
        Ui.Run(Sub()
                   With Mesta()
                       Ui.Select(.gridBaza, 900)
                       ' Messages also records the confirmation question, so the checks below use
                       ' Last.
                       Ui.Answers.Enqueue(DialogResult.Yes)
                       .btnBrisi.PerformClick()
                       Assert.Equal("Податокот моментално е врзан со други табели и податоци! ", Ui.Messages.Last())
                       Ui.Messages.Clear()
                       Ui.Select(.gridBaza, 721)
                       ' Answering No keeps 721 in the list.
                       Ui.Answers.Enqueue(DialogResult.No)
                       .btnBrisi.PerformClick()
                       Assert.Contains(721, Ui.Keys(.gridBaza))
                       ' With the client and place 900 removed, nothing uses 721, so the next Yes
                       ' deletes it.
                       Ui.Sql("DELETE FROM dKlienti; DELETE FROM dMesto WHERE mesKluc = 900")
                       Ui.Answers.Enqueue(DialogResult.Yes)
                       .btnBrisi.PerformClick()
                       Assert.Empty(Ui.Keys(.gridBaza))
                       ' Deleting the last row shows the empty message and clears the key field.
                       Assert.Equal("Базата е празна!", Ui.Messages.Last())
                       Assert.Equal("", .txtKluc.Text)
                   End With
               End Sub)
        Assert.Equal(0, Ui.Sql("SELECT mesKluc FROM dMesto").Rows.Count)
    End Sub
End Class
