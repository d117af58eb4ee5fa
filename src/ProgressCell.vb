''' <summary>
''' Draws a cell's value as a green bar sized as a percentage of the cell, instead of as text.
''' </summary>
Public Class ProgressCell
    Inherits DataGridViewTextBoxCell
    Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, cellState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, "", errorText, cellStyle, advancedBorderStyle, paintParts)
        ' Inset 2 px per side with integer width, e.g. a 104 px cell at value 50 gives 100*50\100
        ' = 50 px.
        graphics.FillRectangle(Brushes.LimeGreen, cellBounds.X + 2, cellBounds.Y + 2, (cellBounds.Width - 4) * CInt(value) \ 100, cellBounds.Height - 4)
    End Sub
End Class
