<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmParent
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
        Me.components = New System.ComponentModel.Container()
        Dim CtmMergeHeaderDataGridViewResizePolicy1 As CtmMergeHeaderDataGridViewResizePolicy = New CtmMergeHeaderDataGridViewResizePolicy()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmParent))
        Me.pnlFormContainer = New System.Windows.Forms.Panel()
        Me.gccResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.tsiMenuItemFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.tssFile1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsiMenuItemPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemPrintSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemPageSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.tssFile2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsiMenuItemBackToTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemLogOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemUseHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsiMenuItemMasterHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tssHelp1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsiMenuItemVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mspMenuStrip = New System.Windows.Forms.MenuStrip()
        CType(Me.gccResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mspMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFormContainer
        '
        Me.pnlFormContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFormContainer.Location = New System.Drawing.Point(0, 24)
        Me.pnlFormContainer.Name = "pnlFormContainer"
        Me.pnlFormContainer.Size = New System.Drawing.Size(1350, 705)
        Me.pnlFormContainer.TabIndex = 4
        '
        'gccResize
        '
        Me.gccResize.KeepAspectRatio = True
        Me.gccResize.MinimumFactor = 0.3R
        Me.gccResize.ResizePolicies.Add(CtmMergeHeaderDataGridViewResizePolicy1)
        Me.gccResize.Target = Me
        '
        'tsiMenuItemFile
        '
        Me.tsiMenuItemFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiMenuItemConfig, Me.tssFile1, Me.tsiMenuItemPrint, Me.tsiMenuItemPreview, Me.tsiMenuItemPrintSetting, Me.tsiMenuItemPageSetting, Me.tssFile2, Me.tsiMenuItemBackToTop, Me.tsiMenuItemLogOut, Me.tsiMenuItemQuit})
        Me.tsiMenuItemFile.Name = "tsiMenuItemFile"
        Me.tsiMenuItemFile.Size = New System.Drawing.Size(67, 20)
        Me.tsiMenuItemFile.Text = "ファイル(&F)"
        '
        'tsiMenuItemConfig
        '
        Me.tsiMenuItemConfig.Name = "tsiMenuItemConfig"
        Me.tsiMenuItemConfig.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemConfig.Text = "設定(&O)"
        '
        'tssFile1
        '
        Me.tssFile1.Name = "tssFile1"
        Me.tssFile1.Size = New System.Drawing.Size(177, 6)
        '
        'tsiMenuItemPrint
        '
        Me.tsiMenuItemPrint.Name = "tsiMenuItemPrint"
        Me.tsiMenuItemPrint.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemPrint.Text = "印刷(&P)"
        Me.tsiMenuItemPrint.Visible = False
        '
        'tsiMenuItemPreview
        '
        Me.tsiMenuItemPreview.Name = "tsiMenuItemPreview"
        Me.tsiMenuItemPreview.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemPreview.Text = "印刷プレビュー(&R)"
        Me.tsiMenuItemPreview.Visible = False
        '
        'tsiMenuItemPrintSetting
        '
        Me.tsiMenuItemPrintSetting.Name = "tsiMenuItemPrintSetting"
        Me.tsiMenuItemPrintSetting.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemPrintSetting.Text = "印刷設定(&C)"
        Me.tsiMenuItemPrintSetting.Visible = False
        '
        'tsiMenuItemPageSetting
        '
        Me.tsiMenuItemPageSetting.Name = "tsiMenuItemPageSetting"
        Me.tsiMenuItemPageSetting.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemPageSetting.Text = "ページ設定 (&U)"
        Me.tsiMenuItemPageSetting.Visible = False
        '
        'tssFile2
        '
        Me.tssFile2.Name = "tssFile2"
        Me.tssFile2.Size = New System.Drawing.Size(177, 6)
        Me.tssFile2.Visible = False
        '
        'tsiMenuItemBackToTop
        '
        Me.tsiMenuItemBackToTop.Name = "tsiMenuItemBackToTop"
        Me.tsiMenuItemBackToTop.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemBackToTop.Text = "メニュー画面へ(&M)"
        '
        'tsiMenuItemLogOut
        '
        Me.tsiMenuItemLogOut.Name = "tsiMenuItemLogOut"
        Me.tsiMenuItemLogOut.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemLogOut.Text = "ログアウト(&L)"
        '
        'tsiMenuItemQuit
        '
        Me.tsiMenuItemQuit.Name = "tsiMenuItemQuit"
        Me.tsiMenuItemQuit.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemQuit.Text = "終了(&E)"
        '
        'tsiMenuItemHelp
        '
        Me.tsiMenuItemHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiMenuItemUseHelp, Me.tsiMenuItemMasterHelp, Me.tssHelp1, Me.tsiMenuItemVersion})
        Me.tsiMenuItemHelp.Name = "tsiMenuItemHelp"
        Me.tsiMenuItemHelp.Size = New System.Drawing.Size(65, 20)
        Me.tsiMenuItemHelp.Text = "ヘルプ(&H)"
        '
        'tsiMenuItemUseHelp
        '
        Me.tsiMenuItemUseHelp.Name = "tsiMenuItemUseHelp"
        Me.tsiMenuItemUseHelp.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemUseHelp.Text = "使い方(&U)"
        Me.tsiMenuItemUseHelp.Visible = False
        '
        'tsiMenuItemMasterHelp
        '
        Me.tsiMenuItemMasterHelp.Name = "tsiMenuItemMasterHelp"
        Me.tsiMenuItemMasterHelp.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemMasterHelp.Text = "マスタ設定方法(&M)"
        Me.tsiMenuItemMasterHelp.Visible = False
        '
        'tssHelp1
        '
        Me.tssHelp1.Name = "tssHelp1"
        Me.tssHelp1.Size = New System.Drawing.Size(177, 6)
        Me.tssHelp1.Visible = False
        '
        'tsiMenuItemVersion
        '
        Me.tsiMenuItemVersion.Name = "tsiMenuItemVersion"
        Me.tsiMenuItemVersion.Size = New System.Drawing.Size(180, 22)
        Me.tsiMenuItemVersion.Text = "バージョン情報(&V)"
        '
        'mspMenuStrip
        '
        Me.mspMenuStrip.BackColor = System.Drawing.Color.Transparent
        Me.mspMenuStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.mspMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiMenuItemFile, Me.tsiMenuItemHelp})
        Me.mspMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.mspMenuStrip.Name = "mspMenuStrip"
        Me.mspMenuStrip.Size = New System.Drawing.Size(1350, 24)
        Me.mspMenuStrip.TabIndex = 2
        Me.mspMenuStrip.Text = "MenuStrip1"
        '
        'FrmParent
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1350, 729)
        Me.Controls.Add(Me.pnlFormContainer)
        Me.Controls.Add(Me.mspMenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mspMenuStrip
        Me.MinimumSize = New System.Drawing.Size(1280, 720)
        Me.Name = "FrmParent"
        Me.ShowIcon = False
        CType(Me.gccResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mspMenuStrip.ResumeLayout(False)
        Me.mspMenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlFormContainer As System.Windows.Forms.Panel
    Public WithEvents mspMenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents tsiMenuItemFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiMenuItemPrintSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiMenuItemPageSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssFile1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsiMenuItemLogOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiMenuItemQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiMenuItemHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiMenuItemUseHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiMenuItemMasterHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssHelp1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsiMenuItemVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiMenuItemPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiMenuItemPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiMenuItemBackToTop As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents gccResize As GrapeCity.Win.Components.GcResize
    Friend WithEvents tssFile2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsiMenuItemConfig As System.Windows.Forms.ToolStripMenuItem
End Class
