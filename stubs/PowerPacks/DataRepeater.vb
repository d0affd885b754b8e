' Stand-in for the Visual Basic PowerPacks DataRepeater, which is not to be had here.
' It shows one card, its ItemTemplate, holding the current record of its BindingSource: the
' template's controls are bound to that source, so they follow it as a navigator moves. With no
' record there is no current item.
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks
    Public Class DataRepeaterItem
        Inherits Panel
    End Class

    Public Class DataRepeaterItemEventArgs
        Inherits EventArgs

        Public ReadOnly Property DataRepeaterItem As DataRepeaterItem

        Public Sub New(item As DataRepeaterItem)
            DataRepeaterItem = item
        End Sub
    End Class

    Public Class DataRepeater
        Inherits Panel

        Public Event DrawItem As EventHandler(Of DataRepeaterItemEventArgs)
        Public Event CurrentItemIndexChanged As EventHandler

        Public ReadOnly Property ItemTemplate As New DataRepeaterItem With {.Dock = DockStyle.Top}
        Private source As BindingSource

        Public Sub New()
            Controls.Add(ItemTemplate)
        End Sub

        Public ReadOnly Property CurrentItem As DataRepeaterItem
            Get
                Return If(source Is Nothing OrElse source.Count = 0, Nothing, ItemTemplate)
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                If source IsNot Nothing Then RemoveHandler source.PositionChanged, AddressOf OnPositionChanged
                source = TryCast(value, BindingSource)
                If source IsNot Nothing Then AddHandler source.PositionChanged, AddressOf OnPositionChanged
                OnPositionChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub OnPositionChanged(sender As Object, e As EventArgs)
            RaiseEvent DrawItem(Me, New DataRepeaterItemEventArgs(ItemTemplate))
            RaiseEvent CurrentItemIndexChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
