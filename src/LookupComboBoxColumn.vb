Imports System.ComponentModel

''' <summary>
''' A combo box column whose cells show the DisplayMember of the DataSource item that holds the
''' cell's value, and take a picked display back as that item's ValueMember. Mono's own combo box
''' cell shows the raw value and parses the picked display as if it were the value.
''' </summary>
Friend Class LookupComboBoxColumn
    Inherits DataGridViewComboBoxColumn

    Public Sub New()
        CellTemplate = New LookupComboBoxCell()
    End Sub
End Class

Friend Class LookupComboBoxCell
    Inherits DataGridViewComboBoxCell

    ''' <summary>Reads member "have" of the first item whose member "match" equals key; Nothing when none does.</summary>
    Private Function Lookup(ByVal match As String, ByVal key As Object, ByVal have As String) As Object
        If DataSource Is Nothing OrElse key Is Nothing Then
            Return Nothing
        End If
        Dim list As IList = ListBindingHelper.GetList(DataSource)
        Dim properties As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(list)
        Dim matchProperty As PropertyDescriptor = properties.Find(match, True)
        Dim haveProperty As PropertyDescriptor = properties.Find(have, True)
        For Each item As Object In list
            Dim found As Object = matchProperty.GetValue(item)
            ' Mono's DataTable keeps an enum column's values as the enum's underlying type.
            If key.Equals(found) OrElse (TypeOf key Is [Enum] AndAlso found IsNot Nothing AndAlso Convert.ChangeType(key, found.GetType()).Equals(found)) Then
                Return haveProperty.GetValue(item)
            End If
        Next
        Return Nothing
    End Function

    Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As TypeConverter, ByVal formattedValueTypeConverter As TypeConverter, ByVal context As DataGridViewDataErrorContexts) As Object
        Dim display As Object = Lookup(ValueMember, value, DisplayMember)
        If display Is Nothing Then
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End If
        Return display
    End Function

    Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
        Dim value As Object = Lookup(DisplayMember, formattedValue, ValueMember)
        If value Is Nothing Then
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End If
        Return If(ValueType IsNot Nothing AndAlso ValueType.IsEnum, [Enum].ToObject(ValueType, value), value)
    End Function
End Class
