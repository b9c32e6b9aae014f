''' <summary>
''' A DataGridView button cell with two extra flags that change only how it is drawn. When VisibleEx
''' is False the cell paints just its background and border; when EnabledEx is False it also draws a
''' disabled-style button with gray text; otherwise the base button painting runs. Clone copies both
''' flags so cells copied from a template keep them.
''' </summary>
Public Class CtmDataGridViewButtonCellEx

    Inherits DataGridViewButtonCell

    ''' <summary>
    ''' Read only in Paint; nothing in this class stops clicks on a cell drawn as disabled or
    ''' hidden.
    ''' </summary>
    Public Property EnabledEx As Boolean = True
    Public Property VisibleEx As Boolean = True
    Public Overrides Function Clone() As Object
        Dim cellClone As CtmDataGridViewButtonCellEx

        ' The base Clone does not know these two properties, so they are copied onto the clone
        ' here.
        cellClone = CType(MyBase.Clone(), CtmDataGridViewButtonCellEx)
        cellClone.EnabledEx = EnabledEx
        cellClone.VisibleEx = VisibleEx

        Return cellClone

    End Function

    Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal elementState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
        ' The hidden check comes first, so a cell that is both hidden and disabled draws no
        ' button.
        If VisibleEx = False Then
            DrawCellAndBorder(graphics,clipBounds,cellBounds,rowIndex,elementState,value,formattedValue,errorText,cellStyle,advancedBorderStyle,paintParts)
            Return
        End If

        If EnabledEx = False Then
            '無効の場合
            DrawCellAndBorder(graphics,clipBounds,cellBounds,rowIndex,elementState,value,formattedValue,errorText,cellStyle,advancedBorderStyle,paintParts)
            DrawDisableButton(graphics, cellBounds, advancedBorderStyle)
            Return
        End If

        '押せる場合は通常
        'フォントに関してはゴミ有り

        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)

    End Sub

    Private Sub DrawCellAndBorder(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal elementState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
        'セルの描画
        If (paintParts And DataGridViewPaintParts.Background) = DataGridViewPaintParts.Background Then
            ' Every cell in the current cell's row gets the grid's selection color instead of this
            ' cell's style color.
            If DataGridView.CurrentCell IsNot Nothing AndAlso rowIndex = DataGridView.CurrentCell.RowIndex Then
                Dim cellBack As New SolidBrush(DataGridView.DefaultCellStyle.SelectionBackColor)
                graphics.FillRectangle(cellBack, cellBounds)
                cellBack.Dispose()
            Else
                Dim cellBack As New SolidBrush(cellStyle.BackColor)
                graphics.FillRectangle(cellBack, cellBounds)
                cellBack.Dispose()
            End If
        End If

        '枠線を描画する
        If (paintParts And DataGridViewPaintParts.Border) = DataGridViewPaintParts.Border Then
            ' Drawn after the fill so the background does not cover the border.
            PaintBorder(graphics, clipBounds, cellBounds, cellStyle, advancedBorderStyle)
        End If

    End Sub

    ''' <summary>
    ''' The text uses the grid's default font in gray, ignoring cellStyle, and is drawn only when
    ''' the formatted value is a String.
    ''' </summary>
    Private Sub DrawDisableButton(ByVal graphics As Graphics, ByVal cellBounds As Rectangle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle)
        'ボタンの描画
        Dim buttonArea As Rectangle = cellBounds
        ' BorderWidths holds the left, top, right and bottom border widths in X, Y, Width and
        ' Height, which move and shrink the button area below.
        Dim buttonAdjustment As Rectangle = BorderWidths(advancedBorderStyle)
        buttonArea.X += buttonAdjustment.X
        buttonArea.Y += buttonAdjustment.Y
        buttonArea.Height -= buttonAdjustment.Height
        buttonArea.Width -= buttonAdjustment.Width

        '押せない場合
        ButtonRenderer.DrawButton(graphics, buttonArea, System.Windows.Forms.VisualStyles.PushButtonState.Disabled)

        'ボタンのテキストを描画する
        If TypeOf (Me.FormattedValue) Is String Then
            ' グレーテキストで描画
            TextRenderer.DrawText(graphics, CStr(Me.FormattedValue), _
                          Me.DataGridView.DefaultCellStyle.Font, _
                          buttonArea, SystemColors.GrayText)
        End If

    End Sub

End Class
