<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtmMergeHeaderDataGridView
    Inherits CtmDataGridViewEx

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' メモ: 以下のプロシージャは Control デザイナーで必要です
    ' Control デザイナーを使用して変更できます。
    '  コード エディターを使用して修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
    End Sub

End Class
