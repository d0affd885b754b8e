' Stand-in for Crystal Reports (CrystalDecisions.*), a report renderer that cannot be had here.
' A report is the .rpt file it was loaded from plus the DataSet handed to it; the viewer shows
' that DataSet's first table as a grid.
Imports System.Data
Imports System.IO
Imports System.Windows.Forms

Namespace CrystalDecisions.Shared
    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    Public Class ParameterField
        Public Property ParameterFieldName As String
        Public ReadOnly Property CurrentValues As New List(Of ParameterDiscreteValue)
    End Class

    Public Class ParameterFields
        Inherits List(Of ParameterField)
    End Class

    Public Class ConnectionInfo
        Public Property ServerName As String
        Public Property DatabaseName As String
        Public Property UserID As String
        Public Property Password As String

        Public Sub SetConnection(server As String, database As String, user As String, password As String)
            ServerName = server
            DatabaseName = database
            UserID = user
            Me.Password = password
        End Sub
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Public ReadOnly Property FileName As String
        Public ReadOnly Property DataSourceConnections As New List(Of [Shared].ConnectionInfo) From {New [Shared].ConnectionInfo}
        Friend ReadOnly Property Data As DataSet

        Public Sub Load(fileName As String)
            If Not File.Exists(fileName) Then Throw New FileNotFoundException("Load report failed.", fileName)
            _FileName = fileName
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, while in Crystal Reports it checks the report's database
        ''' connection and can throw.
        ''' </summary>
        Public Sub VerifyDatabase()
        End Sub

        Public Sub SetDataSource(dataSet As DataSet)
            _Data = dataSet
        End Sub
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits DataGridView

        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ReuseParameterValuesOnRefresh As Boolean
        Public Property ParameterFieldInfo As [Shared].ParameterFields

        Private report As CrystalReports.Engine.ReportDocument

        Public Sub New()
            [ReadOnly] = True
            AllowUserToAddRows = False
        End Sub

        Public Property ReportSource As Object
            Get
                Return report
            End Get
            Set(value As Object)
                ' Only a ReportDocument is accepted here, while Crystal Reports also takes a
                ' report file path, which this cast rejects.
                report = CType(value, CrystalReports.Engine.ReportDocument)
                DataSource = If(report?.Data?.Tables.Count > 0, report.Data.Tables(0), Nothing)
            End Set
        End Property
    End Class
End Namespace
