''' <summary>A grid column of days: a cell holding a date shows its month, day and weekday (04/01(月)).</summary>
Partial Public Class MyDateColumns
    Inherits DataGridViewTextBoxColumn

    Public Sub New()
        CellTemplate = New MyDateCell
    End Sub

    Private Class MyDateCell
        Inherits DataGridViewTextBoxCell

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As ComponentModel.TypeConverter, formattedValueTypeConverter As ComponentModel.TypeConverter, context As DataGridViewDataErrorContexts) As Object
            If IsDate(value) Then Return CDate(value).ToString("MM/dd(ddd)", Globalization.CultureInfo.GetCultureInfo("ja-JP"))
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function
    End Class
End Class
