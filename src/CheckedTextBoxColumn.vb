Imports System.ComponentModel

''' <summary>
''' A text box column whose cells hand text that does not parse to CellValidating as it was typed,
''' so that the column's validator refuses it. Mono's grid parses an edit before it validates it and
''' turns a failed parse into a DataError, which the validator never sees.
''' </summary>
Friend Class CheckedTextBoxColumn
    Inherits DataGridViewTextBoxColumn

    Public Sub New()
        CellTemplate = New CheckedTextBoxCell()
    End Sub
End Class

Friend Class CheckedTextBoxCell
    Inherits DataGridViewTextBoxCell

    Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
        Try
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
            Return formattedValue
        End Try
    End Function
End Class
