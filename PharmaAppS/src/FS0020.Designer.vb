<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FS0020
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.flpMenu = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(484, 50)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "メニュー"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'flpMenu
        '
        Me.flpMenu.AutoScroll = True
        Me.flpMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpMenu.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpMenu.Location = New System.Drawing.Point(0, 50)
        Me.flpMenu.Name = "flpMenu"
        Me.flpMenu.Padding = New System.Windows.Forms.Padding(90, 10, 0, 0)
        Me.flpMenu.Size = New System.Drawing.Size(484, 311)
        Me.flpMenu.TabIndex = 1
        Me.flpMenu.WrapContents = False
        '
        'FS0020
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(484, 361)
        Me.Controls.Add(Me.flpMenu)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "FS0020"
        Me.Text = "メニュー"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents flpMenu As System.Windows.Forms.FlowLayoutPanel
End Class
