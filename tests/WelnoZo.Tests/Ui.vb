Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Sockets
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' What the tests share: the stand-ins the program talks to (a fresh database), one UI thread on
''' which every test drives the program's forms as the program does, and the answers to its
''' message boxes, which are recorded and closed as they open.
''' </summary>
Public NotInheritable Class Ui
    Public Shared ReadOnly Root As String = FindRoot()
    Public Shared ReadOnly Messages As New List(Of String)
    Public Shared ReadOnly Answers As New Queue(Of DialogResult)
    Private Shared ReadOnly servers As New List(Of Process)

    Shared Sub New()
        WelnoZo.My.MySettings.Default("ServerBaza") = "127.0.0.1,14331"
        WelnoZo.My.MySettings.Default("AdresaUpdate") = "http://127.0.0.1:8766/UpdateNov.txt"
        Dim database = Path.Combine(Path.GetTempPath(), "welnozo-tests-" & Guid.NewGuid().ToString("N") & ".db")
        StartServer("dotnet", $"""{Root}/stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll"" 14331 ""{database}"" ""{Root}/db/WelnoZo.sql""", 14331)
        StartServer("python3", $"-m http.server 8766 --bind 127.0.0.1 --directory ""{Root}/stubs/Update""", 8766)
        AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf StopServers
        AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf StopServers
        Dim ready As New ManualResetEventSlim
        Dim thread As New Thread(AddressOf Pump.Run) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start(ready)
        ready.Wait()
        Sql("INSERT INTO dKorisnici VALUES (2, 'test', 'tajna', N'Тест', N'Корисник', 'test@localhost', '', 1, 1);" &
            "INSERT INTO dKorisnici VALUES (3, 'nov', '1234', N'Нов', N'Корисник', 'nov@localhost', '', 1, 1)")
    End Sub

    Private Shared Function FindRoot() As String
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(folder, "db", "WelnoZo.sql"))
            folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
        End While
        Return folder
    End Function

    Private Shared Sub StopServers(sender As Object, e As EventArgs)
        For Each running In servers.Where(Function(p) Not p.HasExited)
            running.Kill()
        Next
    End Sub

    Private Shared Sub StartServer(program As String, arguments As String, port As Integer)
        servers.Add(Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}))
        For i = 1 To 300
            Try
                Using client As New TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException(program & " did not start")
    End Sub

    Friend Shared Sub AnswerMessageBoxes(sender As Object, e As EventArgs)
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            If form.GetType().Name = "MessageBoxForm" AndAlso form.Visible Then
                Messages.Add(CStr(form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)))
                form.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub

    ''' <summary>Runs an action on the UI thread and waits for it, message boxes included.</summary>
    Public Shared Sub Run(action As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Pump.Context.Post(Sub()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub, Nothing)
        If Not done.Wait(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("The UI thread did not answer")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Public Shared Function Run(Of T)(func As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = func())
        Return result
    End Function

    ''' <summary>The program's own forms, as its code reaches them (one set for the UI thread).</summary>
    Friend Shared ReadOnly Property Forms As WelnoZo.My.MyProject.MyForms
        Get
            Return WelnoZo.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The main window opened as at start, with only the login window inside it.</summary>
    Public Shared Sub Start()
        Run(Sub()
                Messages.Clear()
                If Not Forms.frmGlavna.Visible Then
                    Forms.frmGlavna.Show()
                Else
                    For Each child In Forms.frmGlavna.MdiChildren
                        child.Close()
                    Next
                    Forms.frmVlez.MdiParent = Forms.frmGlavna
                    Forms.frmVlez.Show()
                End If
            End Sub)
    End Sub

    ''' <summary>Starts, then logs in through the login window.</summary>
    Public Shared Sub Login(user As String, password As String, Optional remember As Boolean = False)
        Start()
        Run(Sub()
                Forms.frmVlez.txtKorisnikID.Text = user
                Forms.frmVlez.txtKorisnikLozinka.Text = password
                Forms.frmVlez.cbPamtiKorisnik.Checked = remember
                Forms.frmVlez.btnVlez.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Runs SQL on the test database through the stand-in; gives the first result's rows.</summary>
    Public Shared Function Sql(query As String) As DataTable
        Dim table As New DataTable
        Using adapter As New SqlDataAdapter(query, WelnoZo.modKonekcija.KonekcijaGlavna)
            adapter.Fill(table)
        End Using
        Return table
    End Function
End Class

''' <summary>The UI thread's message loop; apart from Ui, whose start waits for it.</summary>
Friend NotInheritable Class Pump
    Public Shared Context As SynchronizationContext

    Public Shared Sub Run(ready As Object)
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Context = SynchronizationContext.Current
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, AddressOf Ui.AnswerMessageBoxes
        timer.Start()
        CType(ready, ManualResetEventSlim).Set()
        Application.Run()
    End Sub
End Class
