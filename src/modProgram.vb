Imports log
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Net
Imports System.Net.Dns
Imports System.Net.IPHostEntry
Imports System.Net.IPAddress
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Net.Mail

Module modProgram


    ''' <summary>
    ''' These three layouts are filled by Jazici and stay Nothing until it runs.
    ''' </summary>
    Public MacedonianInput As InputLanguage
    Public EnglishInput As InputLanguage
    Public CroatianInput As InputLanguage

    Public KojClen As String
    Public KojClen2 As String

    Public Modul As String
    Public Program As String
    Public Greska As String
    Public Aktivnost As String

    ''' <summary>
    ''' Its ZapisiLinijaVoLogGreska formats every line written by ZapisiLog and ZapisiLogGreska.
    ''' </summary>
    Public novlog As New log.volog

    Public KorisnikID As Integer
    Public KorisnikUser As String
    Public KorisnikIme As String
    Public KorisnikPrezime As String
    Public KorisnikEmail As String
    Public KorisnikStatus As Integer
    Public KorisnikLog As String
    Public KorisnikPrivilegii As Integer
    Public KorisnikSektor As Integer
    Public KorisnikVoPrivilegii As Integer
    Public KorisnikTip As Integer

    Public ZaKlient As Integer
    Public NovKlient As Integer

    Public Vrateno As Integer = 0

    Public ComboBoxPrenos As New ComboBox
    ''' <summary>
    ''' BarajVoSifrarnik reads the text of this box as the search prefix.
    ''' </summary>
    Public BarajTxt As New TextBox

    Public Prebaraj As Integer = 0
    Public BarajPo As Integer = 0
    ''' <summary>
    ''' ComboGodina uses this as the middle year of its list.
    ''' </summary>
    Public GodinaZaRabota As Date = Now.Date

    ''' <summary>
    ''' Resolved once when the module initializes. The log routines take the entry at index 2, or
    ''' the last entry when there are fewer than three.
    ''' </summary>
    Public IPAdresa As System.Net.IPAddress() = System.Net.Dns.GetHostAddresses(System.Net.Dns.GetHostName)

    Public DozvoliPristap As Integer = 0
    Public KorisnickiPrava As Integer = 0

    ''' <summary>
    ''' Returns 1 for any value of 1 or more, and 0 for zero or negative values. The same result is
    ''' also stored in DozvoliPristap.
    ''' </summary>
    Function PravoZaPristap(ByVal pravoPristap As Integer)
        If pravoPristap >= 1 Then
            DozvoliPristap = 1
        Else
            DozvoliPristap = 0
        End If
        Return DozvoliPristap
    End Function

    Sub Jazici()
        ' Starting every field at the current layout keeps each one non-null when no installed
        ' layout matches its language.
        MacedonianInput = InputLanguage.CurrentInputLanguage
        EnglishInput = InputLanguage.CurrentInputLanguage
        CroatianInput = InputLanguage.CurrentInputLanguage
        ' A later matching layout overwrites an earlier one. A name containing two language words
        ' only fills the first branch it matches.
        For i = 0 To InputLanguage.InstalledInputLanguages.Count - 1
            If InputLanguage.InstalledInputLanguages(i).LayoutName.Contains("Macedonian") Then
                MacedonianInput = InputLanguage.InstalledInputLanguages(i)
            ElseIf InputLanguage.InstalledInputLanguages(i).LayoutName.Contains("Croatian") Then
                CroatianInput = InputLanguage.InstalledInputLanguages(i)
            ElseIf InputLanguage.InstalledInputLanguages(i).LayoutName.Contains("English") Then
                EnglishInput = InputLanguage.InstalledInputLanguages(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' These report parameter objects are shared module-wide, so every call to
    ''' PopolniParametriheader works on the same instances.
    ''' </summary>
    Public paramFields As New ParameterFields
    Public paramField As New ParameterField
    Public discreteVal As New ParameterDiscreteValue

    Public paramField2 As New ParameterField
    Public discreteVal2 As New ParameterDiscreteValue

    ''' <summary>
    ''' Counts 8 hours for each Monday to Friday in the month; holidays are not considered. For
    ''' example, February of a leap year whose 1st is a Thursday has 29 days and 21 weekdays, giving
    ''' 168. A month outside 1 to 12 makes the New Date call throw.
    ''' </summary>
    Function BrojNaCasoviVoMesecot(ByVal CasoviZaMesec As Integer, ByVal CasoviZaGodina As Integer)
        Dim mes As Integer = CasoviZaMesec
        Dim godina As Integer = CasoviZaGodina
        Dim VkupnoDenoviVoMesecot As Integer = 30
        If mes = 1 Or mes = 3 Or mes = 5 Or mes = 7 Or mes = 8 Or mes = 10 Or mes = 12 Then
            VkupnoDenoviVoMesecot = 31
        End If
        If mes = 2 Then
            VkupnoDenoviVoMesecot = 28
        End If
        ' The leap-year check runs after the 28-day rule, so it overrides it only for February.
        If Date.IsLeapYear(godina) And mes = 2 Then
            VkupnoDenoviVoMesecot = 29
        End If

        Dim VkupenBrojCasovi As Integer = 0

        Dim startDate As Date = New Date(CasoviZaGodina, CasoviZaMesec, 1)
        Dim endDate As Date = New Date(CasoviZaGodina, CasoviZaMesec, VkupnoDenoviVoMesecot)
        Do While startDate <= endDate

            Dim n = startDate.DayOfWeek
            If n = DayOfWeek.Sunday Or n = DayOfWeek.Saturday Then
                VkupenBrojCasovi = VkupenBrojCasovi
            ElseIf n = DayOfWeek.Monday Or n = DayOfWeek.Tuesday Or n = DayOfWeek.Wednesday Or n = DayOfWeek.Thursday Or n = DayOfWeek.Friday Then
                VkupenBrojCasovi = VkupenBrojCasovi + 8
            End If

            startDate = DateAdd(DateInterval.Day, 1, startDate)
        Loop
        Return VkupenBrojCasovi
    End Function

    ''' <summary>
    ''' The leading blank item makes each index equal its month number, so SelectedIndex = Now.Month
    ''' selects the current month, for example index 3 selects "03". The same combo box passed in is
    ''' returned.
    ''' </summary>
    Function ComboMesec(ByRef ComboBoxMesec As ComboBox)
        ComboBoxMesec.Items.Clear()
        ComboBoxMesec.Items.AddRange(New Object() {"", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        ComboBoxMesec.SelectedIndex = Now.Month
        Return ComboBoxMesec
    End Function

    ''' <summary>
    ''' Fills eleven years, from five before GodinaZaRabota to five after it. Index 5 is
    ''' GodinaZaRabota's own year.
    ''' </summary>
    Function ComboGodina(ByRef ComboBoxGodina As ComboBox)
        ComboBoxGodina.Items.Clear()
        ComboBoxGodina.Items.AddRange(New Object() {Format(DateAdd(DateInterval.Year, -5, GodinaZaRabota), "yyyy"),
                                                    Format(DateAdd(DateInterval.Year, -4, GodinaZaRabota), "yyyy"),
                                                    Format(DateAdd(DateInterval.Year, -3, GodinaZaRabota), "yyyy"),
                                                    Format(DateAdd(DateInterval.Year, -2, GodinaZaRabota), "yyyy"),
                                                    Format(DateAdd(DateInterval.Year, -1, GodinaZaRabota), "yyyy"),
                                                    Format(GodinaZaRabota, "yyyy"), Format(DateAdd(DateInterval.Year, 1, GodinaZaRabota), "yyyy"),
                                                    Format(DateAdd(DateInterval.Year, 2, GodinaZaRabota), "yyyy"), Format(DateAdd(DateInterval.Year, 3, GodinaZaRabota), "yyyy"),
                                                    Format(DateAdd(DateInterval.Year, 4, GodinaZaRabota), "yyyy"), Format(DateAdd(DateInterval.Year, 5, GodinaZaRabota), "yyyy")})
        ComboBoxGodina.SelectedIndex = 5
        Return ComboBoxGodina
    End Function

    Function VratiGo(ByVal Vrateno As Integer)
        ' The parameter shadows the module field Vrateno, so that field is not changed. The cell
        ' text is converted to Integer implicitly, which throws if it is not numeric.
        Vrateno = FrmPrikazSifrarnik.gridBaza.CurrentRow.Cells(0).Value.ToString
        Return Vrateno
    End Function

    Function ProveriStatusSifrarnik(ByVal ZaKogo As String, ByVal KojaVrednost As String)
        ' Produces a clause to append to an existing WHERE and doubles single quotes in the value.
        ' For example, ZaKogo "Status" and value "a'b" give " AND Status = 'a''b'". The column
        ' name is inserted as given.
        Return " AND " & ZaKogo & " = '" & Replace(KojaVrednost, "'", "''") & "'"
    End Function

    Function BarajVoSifrarnik(ByVal Klucot As String, ByVal VtoriotClen As String, ByVal ZaKojClen As String, ByVal odKojaTabela As String,
                               ByVal Uslov As String)

        ' Uslov is placed directly before ZaKojClen, so it must be empty or end with a connector
        ' such as "X = 1 AND". For example, Klucot "ID", VtoriotClen "Ime", table "T", an empty
        ' Uslov, ZaKojClen "Ime" and text "Ma" give a prefix match on 'Ma%' that keeps only rows
        ' with ID > 0.
        Return "SELECT " & Klucot & ", " & VtoriotClen & " FROM " & odKojaTabela &
               " WHERE " & Klucot & " > 0 AND " & Uslov & " " & ZaKojClen & " LIKE '" & Replace(BarajTxt.Text, "'", "''") & "%'"

    End Function

    Sub ZapisiLog(ByVal poraka As String)
        Dim SW As System.IO.StreamWriter
        ' One file per month, with the month number written unpadded (month 3 gives "_3.log").
        ' AppendText creates the file if it is missing.
        SW = System.IO.File.AppendText(My.MySettings.Default.PatekaProgram & "\Log_" & Now.Year & "_" & Now.Month & ".log")
        SW.WriteLine(novlog.ZapisiLinijaVoLogGreska(Now.Date.ToLongDateString, KorisnikID, poraka, IPAdresa(Math.Min(2, IPAdresa.Length - 1)).ToString))

        SW.Close()
    End Sub

    Sub ZapisiLogGreska(ByVal poraka As String)
        Dim SW As System.IO.StreamWriter
        ' Uses the same line format as ZapisiLog but writes to a separate monthly file.
        SW = System.IO.File.AppendText(My.MySettings.Default.PatekaProgram & "\LogGreski_" & Now.Year & "_" & Now.Month & ".log")
        SW.WriteLine(novlog.ZapisiLinijaVoLogGreska(Now.Date.ToLongDateString, KorisnikID, poraka, IPAdresa(Math.Min(2, IPAdresa.Length - 1)).ToString))

        SW.Close()
    End Sub

    Sub PopolniParametriheader(NaslovNaReport As String)

        ' Sets the parameter named "1" to a constant value and adds it to the shared paramFields
        ' collection.
        paramField.ParameterFieldName = "1"
        Dim vrednost As String = "aaaaa"
        discreteVal.Value = vrednost
        paramField.CurrentValues.Add(discreteVal)
        paramFields.Add(paramField)

    End Sub

End Module
