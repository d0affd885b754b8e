Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' What the tests share: the stand-ins that test.sh starts (a fresh database), one UI thread on
''' which every test drives the program's forms as the program does, and the answers to its
''' message boxes, which are recorded and closed as they open.
''' </summary>
Public NotInheritable Class Ui
    Public Shared ReadOnly Folder As String = Path.GetDirectoryName(GetType(Ui).Assembly.Location)
    Public Shared ReadOnly Root As String = FindRoot()
    Public Shared ReadOnly Messages As New List(Of String)
    Public Shared ReadOnly Answers As New Queue(Of DialogResult)

    Shared Sub New()
        Driver.UseTestServers()
        Directory.SetCurrentDirectory(Root)
        Dim ready As New ManualResetEventSlim
        Dim thread As New Thread(AddressOf Pump.Run) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start(ready)
        ready.Wait()
        Sql("INSERT INTO dKorisnici VALUES (2, 'test', 'tajna', N'Тест', N'Корисник', 'test@localhost', '', 1, 1);" &
            "INSERT INTO dKorisnici VALUES (3, 'nov', '1234', N'Нов', N'Корисник', 'nov@localhost', '', 1, 1)")
    End Sub

    Private Shared Function FindRoot() As String
        Dim folder = Ui.Folder
        While Not File.Exists(Path.Combine(folder, "db", "WelnoZo.sql"))
            folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
        End While
        Return folder
    End Function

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

    ''' <summary>Makes the grid's row with this key the current one, as a click on it does.</summary>
    Public Shared Sub [Select](grid As DataGridView, key As Integer)
        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells(0).Value) = key).Cells(0)
    End Sub

    Public Shared Function Keys(grid As DataGridView) As Integer()
        Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CInt(r.Cells(0).Value)).ToArray()
    End Function

    ''' <summary>Runs SQL on the test database through the stand-in; gives the first result's rows.</summary>
    Public Shared Function Sql(query As String) As DataTable
        Dim table As New DataTable
        Using adapter As New SqlDataAdapter(query, "Data Source=" & Driver.Server & ";User ID=sa;Password=test")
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
