Imports System.ComponentModel

''' <summary>
''' Keeps the CurrencyManager's position inside the list when the list is replaced or reset.
''' Mono moves the position only after the grids hear of a Reset, and never moves a position that a
''' shorter list left behind, so a grid or a child BindingSource reads an item that is not there, or
''' a grid takes its new-row line for the current row and adds an item. The events sent first put
''' the position in range before the grids rebuild their rows.
''' </summary>
Friend Class MasterBindingSource
    Inherits BindingSource

    Private ReadOnly related As New Dictionary(Of String, CurrencyManager)

    Public Sub New(ByVal container As IContainer)
        MyBase.New(container)
    End Sub

    Private Sub New()
    End Sub

    ''' <summary>
    ''' A grid bound through a DataMember follows the current item through one of these too; Mono's
    ''' own related BindingSource never hears of the parent's moves.
    ''' </summary>
    Public Overrides Function GetRelatedCurrencyManager(ByVal dataMember As String) As CurrencyManager
        If String.IsNullOrEmpty(dataMember) Then
            Return MyBase.GetRelatedCurrencyManager(dataMember)
        End If
        If Not related.ContainsKey(dataMember) Then
            Dim child As New MasterBindingSource()
            child.DataSource = Me
            child.DataMember = dataMember
            related(dataMember) = child.CurrencyManager
        End If
        Return related(dataMember)
    End Function

    Protected Overrides Sub OnListChanged(ByVal e As ListChangedEventArgs)
        ' The base constructor raises its first Reset before the CurrencyManager exists.
        Dim position As Integer = If(CurrencyManager Is Nothing, -2, CurrencyManager.Position)
        Dim whole As Boolean = e.ListChangedType = ListChangedType.Reset OrElse e.ListChangedType = ListChangedType.PropertyDescriptorChanged
        If position = -1 AndAlso 0 < Count AndAlso (whole OrElse e.ListChangedType = ListChangedType.ItemAdded) Then
            ' The grids rebuild their rows first; a Reset then moves the position to 0 and, unlike an
            ' ItemAdded, tells the child BindingSources of the new current item.
            MyBase.OnListChanged(New ListChangedEventArgs(ListChangedType.ItemMoved, -1, -1))
            MyBase.OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
            If e.ListChangedType = ListChangedType.ItemAdded Then Return
        ElseIf Count <= position AndAlso whole Then
            ' A delete at the last index moves the position there, or to -1 on an empty list.
            MyBase.OnListChanged(New ListChangedEventArgs(ListChangedType.ItemDeleted, Math.Max(Count - 1, 0)))
        End If
        MyBase.OnListChanged(e)
    End Sub
End Class
