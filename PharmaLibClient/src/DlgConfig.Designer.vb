<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgConfig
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GcRParent = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.pnlOkCancel = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.tabConfig = New System.Windows.Forms.TabControl()
        Me.tpgFileExport = New System.Windows.Forms.TabPage()
        Me.grpCsvExport = New System.Windows.Forms.GroupBox()
        Me.flpCsvExport = New System.Windows.Forms.FlowLayoutPanel()
        Me.chkCsvExport_IncludeShisetsuCd = New System.Windows.Forms.CheckBox()
        Me.flpFileExport = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.GcRParent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOkCancel.SuspendLayout()
        Me.tabConfig.SuspendLayout()
        Me.tpgFileExport.SuspendLayout()
        Me.grpCsvExport.SuspendLayout()
        Me.flpCsvExport.SuspendLayout()
        Me.flpFileExport.SuspendLayout()
        Me.SuspendLayout()
        '
        'GcRParent
        '
        Me.GcRParent.Target = Me
        '
        'pnlOkCancel
        '
        Me.pnlOkCancel.Controls.Add(Me.btnCancel)
        Me.pnlOkCancel.Controls.Add(Me.btnOk)
        Me.pnlOkCancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlOkCancel.Location = New System.Drawing.Point(0, 237)
        Me.pnlOkCancel.Name = "pnlOkCancel"
        Me.pnlOkCancel.Size = New System.Drawing.Size(384, 24)
        Me.pnlOkCancel.TabIndex = 133
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(305, 1)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 120
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(224, 1)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 110
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'tabConfig
        '
        Me.tabConfig.Controls.Add(Me.tpgFileExport)
        Me.tabConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabConfig.Location = New System.Drawing.Point(0, 0)
        Me.tabConfig.Name = "tabConfig"
        Me.tabConfig.SelectedIndex = 0
        Me.tabConfig.Size = New System.Drawing.Size(384, 237)
        Me.tabConfig.TabIndex = 2
        '
        'tpgFileExport
        '
        Me.tpgFileExport.Controls.Add(Me.flpFileExport)
        Me.tpgFileExport.Location = New System.Drawing.Point(4, 22)
        Me.tpgFileExport.Name = "tpgFileExport"
        Me.tpgFileExport.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgFileExport.Size = New System.Drawing.Size(376, 211)
        Me.tpgFileExport.TabIndex = 0
        Me.tpgFileExport.Text = "ファイル出力"
        Me.tpgFileExport.UseVisualStyleBackColor = True
        '
        'grpCsvExport
        '
        Me.grpCsvExport.Controls.Add(Me.flpCsvExport)
        Me.grpCsvExport.Location = New System.Drawing.Point(3, 3)
        Me.grpCsvExport.Name = "grpCsvExport"
        Me.grpCsvExport.Size = New System.Drawing.Size(360, 60)
        Me.grpCsvExport.TabIndex = 1
        Me.grpCsvExport.TabStop = False
        Me.grpCsvExport.Text = "CSV出力"
        '
        'flpCsvExport
        '
        Me.flpCsvExport.Controls.Add(Me.chkCsvExport_IncludeShisetsuCd)
        Me.flpCsvExport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpCsvExport.Location = New System.Drawing.Point(3, 15)
        Me.flpCsvExport.Name = "flpCsvExport"
        Me.flpCsvExport.Size = New System.Drawing.Size(354, 42)
        Me.flpCsvExport.TabIndex = 0
        '
        'chkCsvExport_IncludeShisetsuCd
        '
        Me.chkCsvExport_IncludeShisetsuCd.Location = New System.Drawing.Point(3, 3)
        Me.chkCsvExport_IncludeShisetsuCd.Name = "chkCsvExport_IncludeShisetsuCd"
        Me.chkCsvExport_IncludeShisetsuCd.Size = New System.Drawing.Size(340, 30)
        Me.chkCsvExport_IncludeShisetsuCd.TabIndex = 1
        Me.chkCsvExport_IncludeShisetsuCd.Text = "出力項目に施設コードを含める"
        Me.chkCsvExport_IncludeShisetsuCd.UseVisualStyleBackColor = True
        '
        'flpFileExport
        '
        Me.flpFileExport.Controls.Add(Me.grpCsvExport)
        Me.flpFileExport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpFileExport.Location = New System.Drawing.Point(3, 3)
        Me.flpFileExport.Name = "flpFileExport"
        Me.flpFileExport.Size = New System.Drawing.Size(370, 205)
        Me.flpFileExport.TabIndex = 134
        '
        'DlgConfig
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(384, 261)
        Me.Controls.Add(Me.tabConfig)
        Me.Controls.Add(Me.pnlOkCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "設定"
        CType(Me.GcRParent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOkCancel.ResumeLayout(False)
        Me.tabConfig.ResumeLayout(False)
        Me.tpgFileExport.ResumeLayout(False)
        Me.grpCsvExport.ResumeLayout(False)
        Me.flpCsvExport.ResumeLayout(False)
        Me.flpFileExport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcRParent As GrapeCity.Win.Components.GcResize
    Friend WithEvents pnlOkCancel As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents tabConfig As System.Windows.Forms.TabControl
    Public WithEvents tpgFileExport As System.Windows.Forms.TabPage
    Friend WithEvents flpFileExport As System.Windows.Forms.FlowLayoutPanel
    Public WithEvents grpCsvExport As System.Windows.Forms.GroupBox
    Friend WithEvents flpCsvExport As System.Windows.Forms.FlowLayoutPanel
    Public WithEvents chkCsvExport_IncludeShisetsuCd As System.Windows.Forms.CheckBox

End Class
