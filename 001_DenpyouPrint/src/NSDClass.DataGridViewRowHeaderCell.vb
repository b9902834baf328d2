' Row header cell that first fills its whole bounds with the cell style's BackColor, then calls
' the base Paint with ContentBackground removed from paintParts, leaving every other part to the
' base class.
Partial Public Class NSDClass
    ''' <summary>
    ''' 行ヘッダーセル(背景色で塗りつぶす)
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSDDataGridViewRowHeaderCell
        Inherits DataGridViewRowHeaderCell

        Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal cellState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
            Using backBrush As New SolidBrush(cellStyle.BackColor)
                graphics.FillRectangle(backBrush, cellBounds)
            End Using
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentBackground)
        End Sub
    End Class
End Class
