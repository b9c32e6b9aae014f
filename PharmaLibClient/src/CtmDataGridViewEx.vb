''' <summary>
''' 拡張DataGridView：共通一覧グリッドの基底クラス
''' </summary>
''' <remarks>CtmMergeHeaderDataGridView の基底。一覧画面では直接も使用する</remarks>
Public Class CtmDataGridViewEx
    Inherits System.Windows.Forms.DataGridView

End Class
