''' <summary>
''' A grid whose new row, when it is clicked or an edit starts in it, adds an item to the list of the
''' BindingSource it is bound to and puts the current cell on that item's row. Mono's own grid takes
''' the new row away while the current cell is still on it, loses the added item again and throws;
''' and it also adds an item when arrow keys or Enter merely reach the new row, which this one does not.
''' </summary>
Friend Class AddingDataGridView
    Inherits DataGridView

    Private clicked As Boolean

    Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
        ' A move made inside this one leaves the flag as it found it.
        Dim outer As Boolean = clicked
        clicked = throughMouseClick
        Try
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        Finally
            clicked = outer
        End Try
    End Function

    Protected Overrides Sub OnUserAddedRow(ByVal e As DataGridViewRowEventArgs)
        If clicked Then
            AddItem()
        End If
    End Sub

    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        If e.RowIndex <> NewRowIndex Then
            MyBase.OnCellBeginEdit(e)
            Return
        End If
        ' The edit goes on in the added item's row instead.
        AddItem()
        e.Cancel = True
        BeginEdit(True)
    End Sub

    ''' <summary>
    ''' The rows are built again with the new item in the new row's place, and the current cell goes
    ''' back to its column in that row.
    ''' </summary>
    Private Sub AddItem()
        Dim column As Integer = CurrentCell.ColumnIndex
        Dim manager As CurrencyManager = CType(BindingContext(DataSource, DataMember), CurrencyManager)
        manager.AddNew()
        manager.EndCurrentEdit()
        CType(DataSource, BindingSource).ResetBindings(False)
        CurrentCell = Rows(manager.Position).Cells(column)
    End Sub
End Class
