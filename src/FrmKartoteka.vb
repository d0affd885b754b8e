' Shows one client record for viewing, changing or entering, with its lookup lists bound from
' datasets filled by the Sifrarnik routines. On load, the lookup lists are bound first. The shared
' NovKlient value then picks the path: 0 and 2 fill the fields from an existing record, and 1
' prepares a new one and proposes the next key from the highest kliKluc in dKlienti. Five plain
' combo boxes share one pattern: every key press records the combo in the shared ComboBoxPrenos,
' F2 opens FrmPrikazSifrarnik with the matching list, and typing switches suggestion autocomplete
' off while the dropdown is open. The save button reads NovKlient again to choose between changing
' and adding a record.
Imports System.Data.SqlClient
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Data

Partial Public Class FrmKartoteka
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach to these controls; cmbFaza,
    ''' cmbOperator, cmbTip, cmbBanka1 and cmbBanka2 each get a KeyDown and a TextChanged handler of
    ''' the same shape.
    ''' </summary>
    Friend WithEvents cmbFaza As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds the client key; when NovKlient is 1, MaxSifra writes the proposed next key here during
    ''' load.
    ''' </summary>
    Friend WithEvents txtKluc As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A multi-column Telerik combo, bound in PopolniSifrarnikMesta with mesKluc as both the shown
    ''' text and the value.
    ''' </summary>
    Friend WithEvents cmbMesto As Telerik.WinControls.UI.RadMultiColumnComboBox
    Friend WithEvents cmbOperator As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBanka2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBanka1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cmbTip As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents txtLatinSurname As System.Windows.Forms.TextBox
    Friend WithEvents txtLatinName As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents RadButton13 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton7 As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadButton11 As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtPostBroj As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtArchNo As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The seven lookup routines run before the NovKlient branch, so the combo lists are bound by
    ''' the time the fields are filled. Both banks are bound separately, and Operator is bound last.
    ''' </summary>
    Private Sub FrmKartoteka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PopolniSifrarnikMesta()         ' Mesta
        PopolniSifrarnikAccManager()
        PopolniSifrarnikFaza()
        PopolniSifrarnikTip()
        PopolniSifrarnikBanki1()
        PopolniSifrarnikBanki2()
        PopolniSifrarnikOperator()

        ' Modes 0 and 2 load the same way and differ only at save time, where btnPromeni_Click
        ' acts on 0 and 1 alone. Any other value leaves the fields as the lookups left them.
        If NovKlient = 0 Then
            PopolniPolinja()
        ElseIf NovKlient = 1 Then
            ' SpremiNov runs before MaxSifra, so the proposed key is written into txtKluc after
            ' the form has been prepared for a new client.
            SpremiNov()
            MaxSifra()
        ElseIf NovKlient = 2 Then
            PopolniPolinja()
        End If
    End Sub

    ''' <summary>
    ''' A form-level KeyDown receives keys pressed inside child controls only when the form's
    ''' KeyPreview is on.
    ''' </summary>
    Private Sub frmKartoteka_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Turns Enter into Tab, so Enter moves focus to the next control in tab order instead
            ' of leaving it in the current field.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    '////////////////////////////////////////
    ' Пренесува последовната шифра          //
    ' ++++++++++++++++++++++++++++++++++++  //
    Private Sub MaxSifra()
        ' Opens its own connection from KonekcijaGlavna for this one query and closes it inside
        ' the Try once the reader has been read.
        Dim Konekcija As New SqlConnection
        Dim datareader As SqlDataReader
        Dim RedenBroj As String
        Konekcija.ConnectionString = KonekcijaGlavna
        ' MAX over a table with no rows still returns one row, holding NULL, which the IsDBNull
        ' branch turns into a starting key of 1.
        Dim Max As String = "SELECT Max(kliKluc) FROM dKlienti"
        Konekcija.Open()
        Dim Komanda As New SqlCommand(Max, Konekcija)
        ' Any failure in reading is swallowed, leaving txtKluc with whatever text it had before.
        Try
            datareader = Komanda.ExecuteReader
            If datareader.HasRows Then
                While datareader.Read
                    If datareader.IsDBNull(0) Then
                        txtKluc.Text = 1
                    Else
                        ' The value passes through CDbl and is stored in a String, so a key such
                        ' as 41 arrives as the text "41".
                        RedenBroj = CDbl(datareader.GetValue(0))
                        ' With one numeric operand, VB's + adds numerically rather than joining
                        ' text: "41" + 1 gives 42, and the Text becomes "42".
                        txtKluc.Text = RedenBroj + 1
                    End If
                End While
            Else
                ' Covers a reader that returns no rows at all; the key then also starts at 1.
                txtKluc.Text = 1
            End If
            Konekcija.Close()
        Catch ex As Exception
        End Try
    End Sub

    '#######################################################################
    ' Aкциски менаџер                                                      '
    ' ###################################################################  '
    ' Во оваа потпрограма го креираме dsaccmanager.                        '
    ' Го пополнуваме ComboBox-от Акциски менаџери.                       '
    ' Се врши подесување и дизајн.                                       '
    '### Код за попланјенето  - Aкциски менаџер Почетно###################
    Private Sub PopolniSifrarnikAccManager()
        ' SifrarnikAccManager must fill WelnoZo.dsAccManager before the binding below reads
        ' Tables(0).
        Call SifrarnikAccManager()
        'Задолжително поради подесувањата од Telerik
        cmbAccManager.EditorControl.MasterTemplate.AutoGenerateColumns = False
        ' Unlike the other lookups, this dataset is reached through WelnoZo. The shown name comes
        ' from manIme and the stored value from manKluc.
        cmbAccManager.DataSource = WelnoZo.dsAccManager.Tables(0)
        cmbAccManager.DisplayMember = "manIme"
        cmbAccManager.ValueMember = "manKluc"
        ' Layoutto на MultiColumnComboBox -от
        Dim comboElement As RadMultiColumnComboBoxElement
        comboElement = cmbAccManager.MultiColumnComboBoxElement
        ' Ова буквално го сили Render-от да форматира како што треба
        comboElement.EditorControl.MasterTemplate.AutoGenerateColumns = False
        ' The list can be resized downward and to the right, but never below 323 by 200 pixels.
        comboElement.DropDownSizingMode = SizingMode.UpDownAndRightBottom ' Ова е за изменливоста на листата
        comboElement.DropDownMinSize = New Size(323, 200)
        ' Because auto generation is off, only the four columns added here appear in the dropdown,
        ' in the order they are added: key, first name, surname, email. The key column keeps its
        ' default width, and the other three are set to 80.
        Dim Kluc As New GridViewTextBoxColumn("manKluc")        ' Додадена колона
        Kluc.HeaderText = "Шифра"          ' заглавие на колоната
        comboElement.Columns.Add(Kluc)                            ' се додава колоната
        Dim Ime As New GridViewTextBoxColumn("manIme")          ' Додадена колона
        Ime.HeaderText = "Име"             ' Заглавие на колоната
        Ime.HeaderTextAlignment = ContentAlignment.MiddleLeft
        Ime.Width = 80
        comboElement.Columns.Add(Ime)                             ' се додава колоната
        Dim Prezime As New GridViewTextBoxColumn("manPrezime")  ' Додадена колона
        Prezime.HeaderText = "презиме"          ' заглавие на колоната
        Prezime.HeaderTextAlignment = ContentAlignment.MiddleLeft
        Prezime.Width = 80
        comboElement.Columns.Add(Prezime)                         ' се додава колоната
        Dim Email2 As New GridViewTextBoxColumn("manEmail")    ' Додадена колона
        Email2.HeaderText = "Email"              ' заглавие на колоната
        Email2.HeaderTextAlignment = ContentAlignment.MiddleLeft
        Email2.Width = 80
        comboElement.Columns.Add(Email2)                          ' се додава колоната
        ' SuggestAppend both shows matching entries and completes the typed text in place.
        cmbAccManager.MultiColumnComboBoxElement.AutoCompleteMode = AutoCompleteMode.SuggestAppend ' AutoComplete Mode
    End Sub
    '### Код за попланјенето  - Акциски менаџер Крај #####################
    '### Филтер Менаџери Почетно ##########################################
    ' Идеа на cmbAccManager. Да филтрираме во сложен стилски филтер од
    ' Telerik и да филтрира преку Шифра, Име, Презиме
    Private Function MultiFilterAccManager(ByRef Int As Integer) As Integer
        ' AutoFilter is turned on before the filter is added. The three descriptors are joined by
        ' Or, so a row passes when any one of the key, first-name or surname columns contains the
        ' filter text. Each call adds another composite filter to the editor's collection, and the
        ' ByRef Int comes back unchanged.
        cmbAccManager.AutoFilter = True
        Dim compFilter As New CompositeFilterDescriptor
        ' The three descriptors all start with an empty value.
        Dim BaranjeShifra As New FilterDescriptor("manKluc", FilterOperator.Contains, "")
        Dim BaranjeIme As New FilterDescriptor("manIme", FilterOperator.Contains, "")
        Dim BaranjePrezime As New FilterDescriptor("manPrezime", FilterOperator.Contains, "")
        compFilter.FilterDescriptors.Add(BaranjeShifra)
        compFilter.FilterDescriptors.Add(BaranjeIme)
        compFilter.FilterDescriptors.Add(BaranjePrezime)
        compFilter.LogicalOperator = FilterLogicalOperator.Or
        cmbAccManager.EditorControl.FilterDescriptors.Add(compFilter)
        Return Int
    End Function
    '### Филтер Aкциски менаџер Крај #######################################
    '#######################################################################
    '################# КРАЈ-ОД МЕНАЏЕРИ ####################################
    '#######################################################################

    '#######################################################################
    ' Фаза                                                                 '
    ' ###################################################################  '
    ' Во оваа потпрограма го креираме dsFAZA.                              '
    ' Го пополнуваме ComboBox-от Фаза.                                     '
    Private Sub PopolniSifrarnikFaza()
        ' SifrarnikFaza fills dsFaza before its first table is bound, with fazOpis shown and
        ' fazKluc kept as the value.
        Call SifrarnikFaza()
        cmbFaza.DataSource = dsFaza.Tables(0)
        cmbFaza.DisplayMember = "fazOpis"
        cmbFaza.ValueMember = "fazKluc"
    End Sub
    Private Sub cmbFaza_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbFaza.KeyDown
        ' ComboBoxPrenos is overwritten on every key press, not only on F2, so it always points at
        ' the last of these combos the user typed in.
        ComboBoxPrenos = cmbFaza
        ' Прави код, go зема од cmbFaza и го праќа во забелешките на Kлиентите
        ' Значи прави шифра/ опис
        If e.KeyCode = Keys.F2 Then
            ' Closing first and then showing again under frmGlavna as MDI parent reopens the
            ' lookup window, and PopolniGridFaza then fills its grid.
            FrmPrikazSifrarnik.Close()
            FrmPrikazSifrarnik.MdiParent = frmGlavna
            FrmPrikazSifrarnik.Show()
            Call PopolniGridFaza()
            ' Prebaraj is set to 1 only on the F2 path, after the grid has been filled.
            Prebaraj = 1
        End If
    End Sub
    ''' <summary>
    ''' While the list is dropped down, autocomplete is switched off and nothing else runs. On the
    ''' first text change after the list closes, Suggest is turned back on.
    ''' </summary>
    Private Sub cmbFaza_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFaza.TextChanged
        ' Автокомплит
        If cmbFaza.DroppedDown = True Then
            cmbFaza.AutoCompleteMode = AutoCompleteMode.None
            Return
        End If
        ' The mode is written only when it differs from Suggest, so repeated keystrokes leave the
        ' property alone.
        If cmbFaza.AutoCompleteMode <> AutoCompleteMode.Suggest Then
            cmbFaza.AutoCompleteMode = AutoCompleteMode.Suggest
        End If
    End Sub
    '#######################################################################
    '################# КРАЈ-ОД Faza   #######################################
    '#######################################################################

    '#######################################################################
    ' Оператор                                                             '
    ' ###################################################################  '
    ' Во оваа потпрограма го креираме dsOpertorot.                        '
    ' Го пополнуваме ComboBox-от Оператор.                       '
    Private Sub PopolniSifrarnikOperator()
        ' Fills dsOperator first, then shows opeIme and keeps opeKluc as the value.
        Call SifrarnikOperator()
        cmbOperator.DataSource = dsOperator.Tables(0)
        cmbOperator.DisplayMember = "opeIme"
        cmbOperator.ValueMember = "opeKluc"
    End Sub
    Private Sub cmbOperator_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbOperator.KeyDown
        ' Same pattern as cmbFaza: the combo is recorded on every key, and F2 opens the lookup
        ' window with the operator grid.
        ComboBoxPrenos = cmbOperator
        ' Прави код, go зема од cmbOperator и го праќа во забелешките на Kлиентите
        ' Значи прави шифра/ опис
        If e.KeyCode = Keys.F2 Then
            FrmPrikazSifrarnik.Close()
            FrmPrikazSifrarnik.MdiParent = frmGlavna
            FrmPrikazSifrarnik.Show()
            Call PopolniGridOperator()
            Prebaraj = 1
        End If
    End Sub
    ''' <summary>
    ''' Autocomplete is off while the list is open and back to Suggest once it closes, the same as
    ''' for cmbFaza.
    ''' </summary>
    Private Sub cmbOperator_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOperator.TextChanged
        ' Автокомплит
        If cmbOperator.DroppedDown = True Then
            cmbOperator.AutoCompleteMode = AutoCompleteMode.None
            Return
        End If
        If cmbOperator.AutoCompleteMode <> AutoCompleteMode.Suggest Then
            cmbOperator.AutoCompleteMode = AutoCompleteMode.Suggest
        End If
    End Sub
    '#######################################################################
    '################# КРАЈ-ОД Operator########### #######################
    '#######################################################################

    '#######################################################################
    ' Tip                                                                  '
    ' ###################################################################  '
    ' Во оваа потпрограма го креираме dsTip.                              '
    ' Го пополнуваме ComboBox-от Tip.                                     '
    Private Sub PopolniSifrarnikTip()
        ' Fills dsTip first, then shows tipOpis and keeps tipKluc as the value.
        Call SifrarnikTip()
        cmbTip.DataSource = dsTip.Tables(0)
        cmbTip.DisplayMember = "tipOpis"
        cmbTip.ValueMember = "tipKluc"
    End Sub
    Private Sub cmbTip_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbTip.KeyDown
        ' On F2, the lookup window is filled by PopolniGridTip. The other keys only record this
        ' combo in ComboBoxPrenos.
        ComboBoxPrenos = cmbTip
        ' Прави код, go зема од cmbTip и го праќа во забелешките на Kлиентите
        ' Значи прави шифра/ опис
        If e.KeyCode = Keys.F2 Then
            FrmPrikazSifrarnik.Close()
            FrmPrikazSifrarnik.MdiParent = frmGlavna
            FrmPrikazSifrarnik.Show()
            Call PopolniGridTip()
            Prebaraj = 1
        End If
    End Sub
    ''' <summary>
    ''' Same autocomplete switching as the other plain combos.
    ''' </summary>
    Private Sub cmbTip_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTip.TextChanged
        ' Автокомплит
        If cmbTip.DroppedDown = True Then
            cmbTip.AutoCompleteMode = AutoCompleteMode.None
            Return
        End If
        If cmbTip.AutoCompleteMode <> AutoCompleteMode.Suggest Then
            cmbTip.AutoCompleteMode = AutoCompleteMode.Suggest
        End If
    End Sub
    '#######################################################################
    '################# КРАЈ-ОД Tip ########################################
    '#######################################################################

    '#######################################################################
    ' Банка                                                                 '
    ' ###################################################################  '
    ' Во оваа потпрограма го креираме dsBanki.                              '
    ' Го пополнуваме ComboBox-от Банка.                                     '
    Private Sub PopolniSifrarnikBanki1()
        ' Binds the first bank combo to the first table of dsBanki, showing banOpis and keeping
        ' banKluc.
        Call SifrarnikBanki()
        cmbBanka1.DataSource = dsBanki.Tables(0)
        cmbBanka1.DisplayMember = "banOpis"
        cmbBanka1.ValueMember = "banKluc"
    End Sub
    Private Sub cmbBanka1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbBanka1.KeyDown
        ' Both bank combos open the same bank grid through PopolniGridBanki. ComboBoxPrenos is
        ' what tells the two apart.
        ComboBoxPrenos = cmbBanka1
        ' Прави код, go зема од cmbBanka1 и го праќа во забелешките на Kлиентите
        ' Значи прави шифра/ опис
        If e.KeyCode = Keys.F2 Then
            FrmPrikazSifrarnik.Close()
            FrmPrikazSifrarnik.MdiParent = frmGlavna
            FrmPrikazSifrarnik.Show()
            Call PopolniGridBanki()
            Prebaraj = 1
        End If
    End Sub
    ''' <summary>
    ''' Same autocomplete switching as the other plain combos.
    ''' </summary>
    Private Sub cmbBanka1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBanka1.TextChanged
        ' Автокомплит
        If cmbBanka1.DroppedDown = True Then
            cmbBanka1.AutoCompleteMode = AutoCompleteMode.None
            Return
        End If
        If cmbBanka1.AutoCompleteMode <> AutoCompleteMode.Suggest Then
            cmbBanka1.AutoCompleteMode = AutoCompleteMode.Suggest
        End If
    End Sub
    Private Sub PopolniSifrarnikBanki2()
        ' SifrarnikBanki runs a second time here before cmbBanka2 is bound to dsBanki's first
        ' table, with the same display and value columns as cmbBanka1.
        Call SifrarnikBanki()
        cmbBanka2.DataSource = dsBanki.Tables(0)
        cmbBanka2.DisplayMember = "banOpis"
        cmbBanka2.ValueMember = "banKluc"
    End Sub
    Private Sub cmbBanka2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbBanka2.KeyDown
        ' Identical to cmbBanka1_KeyDown except for the combo stored in ComboBoxPrenos.
        ComboBoxPrenos = cmbBanka2
        ' Прави код, go зема од cmbBanka2 и го праќа во забелешките на Kлиентите
        ' Значи прави шифра/ опис
        If e.KeyCode = Keys.F2 Then
            FrmPrikazSifrarnik.Close()
            FrmPrikazSifrarnik.MdiParent = frmGlavna
            FrmPrikazSifrarnik.Show()
            Call PopolniGridBanki()
            Prebaraj = 1
        End If
    End Sub
    ''' <summary>
    ''' Same autocomplete switching as the other plain combos.
    ''' </summary>
    Private Sub cmbBanka2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBanka2.TextChanged
        ' Автокомплит
        If cmbBanka2.DroppedDown = True Then
            cmbBanka2.AutoCompleteMode = AutoCompleteMode.None
            Return
        End If
        If cmbBanka2.AutoCompleteMode <> AutoCompleteMode.Suggest Then
            cmbBanka2.AutoCompleteMode = AutoCompleteMode.Suggest
        End If
    End Sub
    '#######################################################################
    '################# КРАЈ-ОД Banki ######################################
    '#######################################################################

    '#######################################################################
    ' Mesta                                                                '
    ' ###################################################################  '
    ' Во оваа потпрограма го креираме dsMesta.                              '
    ' Го пополнуваме ComboBox-от Mesta.                                     '
    Private Sub PopolniSifrarnikMesta()
        ' Runs first in Load. dsMesta must be filled before its first table is bound.
        Call SifrarnikMesta()
        cmbMesto.DataSource = dsMesta.Tables(0)
        ' The key column is used for both the shown text and the value, so the combo displays
        ' place keys rather than names.
        cmbMesto.DisplayMember = "mesKluc"
        cmbMesto.ValueMember = "mesKluc"
    End Sub
    '#######################################################################
    '################# КРАЈ-OД Mesta #######################################
    '#######################################################################

    Private Sub btnBaraj_Click(sender As System.Object, e As EventArgs) Handles btnBaraj.Click
        ' Closes this form without saving anything.
        Me.Close()
    End Sub

    Private Sub CistiForma()
    End Sub

    Private Sub SpremiNov()
    End Sub

    ' Прави промени кај постоечки клиент (код)
    Private Sub btnPromeni_Click(sender As System.Object, e As EventArgs) Handles btnPromeni.Click

        ' NovKlient decides the action: 0 changes the existing client and 1 adds a new one. In
        ' mode 2 the button does nothing, although that mode loads the record like mode 0.
        If NovKlient = 0 Then
            PromeniPodatok()
        ElseIf NovKlient = 1 Then
            NovPodatok()
        End If

    End Sub

    Private Sub PromeniPodatok()
        ' Passes straight to Promeni, which does the actual change of the existing client.
        Promeni()
    End Sub
End Class
