' Stand-in for Telerik UI for WinForms (Telerik.WinControls.*), which cannot be had here.
' Only the members that WelnoZo calls, built on the WinForms classes they stand for.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Telerik.WinControls
    Public Enum RadDropDownStyle
        DropDown
        DropDownList
    End Enum

    Public Class RadElement
        Public Property ApplyShapeToControl As Boolean
        Public Property MaxSize As Size
    End Class
End Namespace

Namespace Telerik.WinControls.Themes
    Public Class Windows8Theme
        Inherits Component
    End Class
End Namespace

Namespace Telerik.WinControls.Data
    Public Enum FilterOperator
        Contains
        StartsWith
    End Enum

    Public Enum FilterLogicalOperator
        [And]
        [Or]
    End Enum

    Public Class FilterDescriptor
        Public Property PropertyName As String
        Public Property [Operator] As FilterOperator
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String, [operator] As FilterOperator, value As Object)
            Me.PropertyName = propertyName
            Me.Operator = [operator]
            Me.Value = value
        End Sub
    End Class

    Public Class CompositeFilterDescriptor
        Inherits FilterDescriptor
        Public ReadOnly Property FilterDescriptors As New List(Of FilterDescriptor)
        Public Property LogicalOperator As FilterLogicalOperator
    End Class
End Namespace

Namespace Telerik.WinControls.UI
    Public Enum SizingMode
        None
        UpDownAndRightBottom
    End Enum


    Public Class TableViewDefinition
    End Class

    Public Class RadForm
        Inherits Form
        Implements ISupportInitialize

        Public ReadOnly Property RootElement As New RadElement
        ''' <summary>
        ''' ThemeName is only stored here and no theme is applied, whereas Telerik restyles the
        ''' control by it.
        ''' </summary>
        Public Property ThemeName As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize

        Public Property ThemeName As String
        Public Property TextWrap As Boolean

        Public Property ImageAlignment As ContentAlignment
            Get
                Return ImageAlign
            End Get
            Set(value As ContentAlignment)
                ImageAlign = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GridViewTemplate
        Implements ISupportInitialize

        Public Property AllowAddNewRow As Boolean
        Public Property AllowDeleteRow As Boolean
        Public Property AllowEditRow As Boolean
        Public Property AllowDragToGroup As Boolean
        Public Property AllowCellContextMenu As Boolean
        Public Property AllowColumnChooser As Boolean
        Public Property EnableGrouping As Boolean
        Public Property ShowFilteringRow As Boolean
        Public Property ShowGroupedColumns As Boolean
        Public Property AutoGenerateColumns As Boolean = True
        Public Property ViewDefinition As TableViewDefinition

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadGridView
        Inherits DataGridView

        ''' <summary>
        ''' The template's Allow and Show settings are only stored and change nothing. The grid
        ''' stays read-only with single full-row selection, as the constructor sets it, whereas in
        ''' Telerik these settings govern editing and filtering.
        ''' </summary>
        Public ReadOnly Property MasterTemplate As New GridViewTemplate
        ''' <summary>
        ''' Descriptors added here filter no rows, unlike Telerik's grid, which hides the rows they
        ''' exclude.
        ''' </summary>
        Public ReadOnly Property FilterDescriptors As New List(Of Data.FilterDescriptor)
        Public Property ThemeName As String
        Public Property ShowGroupPanel As Boolean

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            [ReadOnly] = True
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
        End Sub
    End Class

    Public Class GridViewTextBoxColumn
        Inherits DataGridViewTextBoxColumn

        Public Property HeaderTextAlignment As ContentAlignment

        Public Sub New(fieldName As String)
            Name = fieldName
            DataPropertyName = fieldName
        End Sub
    End Class

    Public Class RadMultiColumnComboBoxElement
        Private ReadOnly owner As RadMultiColumnComboBox

        Friend Sub New(owner As RadMultiColumnComboBox)
            Me.owner = owner
        End Sub

        Public ReadOnly Property EditorControl As RadGridView
            Get
                Return owner.EditorControl
            End Get
        End Property

        Public ReadOnly Property Columns As DataGridViewColumnCollection
            Get
                Return owner.EditorControl.Columns
            End Get
        End Property

        Public Property DropDownSizingMode As SizingMode
        Public Property DropDownMinSize As Size

        Public Property AutoCompleteMode As AutoCompleteMode
            Get
                Return owner.AutoCompleteMode
            End Get
            Set(value As AutoCompleteMode)
                owner.AutoCompleteMode = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A combo bound to a table: it shows DisplayMember, and SelectedValue finds the row whose
    ''' ValueMember equals the value given, whether that comes as text or as a number.
    ''' </summary>
    Public Class RadMultiColumnComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public ReadOnly Property EditorControl As New RadGridView
        Public ReadOnly Property MultiColumnComboBoxElement As RadMultiColumnComboBoxElement
        Public Property ThemeName As String
        Public Property AutoFilter As Boolean

        Public Sub New()
            MultiColumnComboBoxElement = New RadMultiColumnComboBoxElement(Me)
        End Sub

        Public Shadows Property SelectedValue As Object
            Get
                Return MyBase.SelectedValue
            End Get
            Set(value As Object)
                Dim index As Integer = -1
                For i As Integer = 0 To Items.Count - 1
                    If Convert.ToString(FilterItemOnProperty(Items(i), ValueMember)) = Convert.ToString(value) Then
                        index = i
                        Exit For
                    End If
                Next
                SelectedIndex = index
            End Set
        End Property

        Public Shadows Property DropDownStyle As RadDropDownStyle
            Get
                Return If(MyBase.DropDownStyle = ComboBoxStyle.DropDownList, RadDropDownStyle.DropDownList, RadDropDownStyle.DropDown)
            End Get
            Set(value As RadDropDownStyle)
                MyBase.DropDownStyle = If(value = RadDropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
