''' <summary>
''' Sets the template so new cells of this column are CtmDataGridViewButtonCellEx.
''' </summary>
Public Class CtmDataGridViewButtonColumnEx
    Inherits DataGridViewButtonColumn
    Public Sub New()
        CellTemplate = New CtmDataGridViewButtonCellEx
    End Sub
End Class
