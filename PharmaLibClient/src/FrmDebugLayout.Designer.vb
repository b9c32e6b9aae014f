<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDebugLayout
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlTargetCtrl = New System.Windows.Forms.Panel()
        Me.gccCmfFilter = New GrapeCity.Win.Containers.GcComboFrame()
        Me.gccLblFilter = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccCntFilter = New GrapeCity.Win.Containers.GcContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.tbxFilterCtrlName = New System.Windows.Forms.TextBox()
        Me.cmbFilterCtrlType = New System.Windows.Forms.ComboBox()
        Me.gccLblFilterCtrllName = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblFilterCtrllType = New GrapeCity.Win.Buttons.GcLabel()
        Me.rdoFilterCtrlName = New System.Windows.Forms.RadioButton()
        Me.rdoFilterCtrlType = New System.Windows.Forms.RadioButton()
        Me.gccDdbFilter = New GrapeCity.Win.Common.DropDownButton()
        Me.gbxCtrlTarget = New System.Windows.Forms.GroupBox()
        Me.lblTargetName = New System.Windows.Forms.Label()
        Me.btnPropertyEdit = New System.Windows.Forms.Button()
        Me.dgvCtrlListChild = New System.Windows.Forms.DataGridView()
        Me.dgcChildName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcChildType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcChildText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcChildShowBtn = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.dgcChildEditBtn = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.bdsChild = New System.Windows.Forms.BindingSource(Me.components)
        Me.gccTrw2 = New GrapeCity.Win.Containers.TableRow()
        Me.gccTrw1 = New GrapeCity.Win.Containers.TableRow()
        Me.gccTcl1 = New GrapeCity.Win.Containers.TableColumn()
        Me.gccTbl = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.splAncestorChild = New System.Windows.Forms.SplitContainer()
        Me.gbxAncestor = New System.Windows.Forms.GroupBox()
        Me.dgvCtrlListAncestor = New System.Windows.Forms.DataGridView()
        Me.dgcAncestorName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcAncestorType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcAncestorText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcAncestorShowBtn = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.dgcAncestorEditBtn = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.bdsAncestor = New System.Windows.Forms.BindingSource(Me.components)
        Me.gbxChild = New System.Windows.Forms.GroupBox()
        Me.CtmDataGridViewButtonColumnEx1 = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.CtmDataGridViewButtonColumnEx2 = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.CtmDataGridViewButtonColumnEx3 = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.CtmDataGridViewButtonColumnEx4 = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.pnlTargetCtrl.SuspendLayout()
        CType(Me.gccCmfFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccCmfFilter.ContentPanel.SuspendLayout()
        Me.gccCmfFilter.SuspendLayout()
        Me.gccCntFilter.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.gbxCtrlTarget.SuspendLayout()
        CType(Me.dgvCtrlListChild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bdsChild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTbl.SuspendLayout()
        CType(Me.splAncestorChild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splAncestorChild.Panel1.SuspendLayout()
        Me.splAncestorChild.Panel2.SuspendLayout()
        Me.splAncestorChild.SuspendLayout()
        Me.gbxAncestor.SuspendLayout()
        CType(Me.dgvCtrlListAncestor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bdsAncestor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxChild.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTargetCtrl
        '
        Me.pnlTargetCtrl.Controls.Add(Me.gccCmfFilter)
        Me.pnlTargetCtrl.Controls.Add(Me.gbxCtrlTarget)
        Me.pnlTargetCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTargetCtrl.Location = New System.Drawing.Point(3, 3)
        Me.pnlTargetCtrl.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlTargetCtrl.Name = "pnlTargetCtrl"
        Me.pnlTargetCtrl.Size = New System.Drawing.Size(778, 56)
        Me.pnlTargetCtrl.TabIndex = 1
        '
        'gccCmfFilter
        '
        Me.gccCmfFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'gccCmfFilter.ContentPanel
        '
        Me.gccCmfFilter.ContentPanel.Controls.Add(Me.gccLblFilter)
        Me.gccCmfFilter.DropDownControl = Me.gccCntFilter
        Me.gccCmfFilter.DropDownSettings.AllowResize = False
        Me.gccCmfFilter.DropDownSettings.DropDownDirection = GrapeCity.Win.Common.DropDownDirection.Down
        Me.gccCmfFilter.DropDownSettings.Size = New System.Drawing.Size(401, 125)
        Me.gccCmfFilter.Location = New System.Drawing.Point(675, 9)
        Me.gccCmfFilter.Name = "gccCmfFilter"
        Me.gccCmfFilter.SideButtons.AddRange(New GrapeCity.Win.Common.SideButtonBase() {Me.gccDdbFilter})
        Me.gccCmfFilter.Size = New System.Drawing.Size(100, 28)
        Me.gccCmfFilter.TabIndex = 0
        '
        'gccLblFilter
        '
        Me.gccLblFilter.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilter.Location = New System.Drawing.Point(9, 3)
        Me.gccLblFilter.Name = "gccLblFilter"
        Me.gccLblFilter.Size = New System.Drawing.Size(66, 20)
        Me.gccLblFilter.TabIndex = 0
        Me.gccLblFilter.Text = "絞り込み"
        Me.gccLblFilter.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        Me.gccLblFilter.TextVAlign = GrapeCity.Win.Common.TextVAlign.Bottom
        '
        'gccCntFilter
        '
        Me.gccCntFilter.Controls.Add(Me.GroupBox1)
        Me.gccCntFilter.Location = New System.Drawing.Point(0, 0)
        Me.gccCntFilter.Name = "gccCntFilter"
        Me.gccCntFilter.Size = New System.Drawing.Size(400, 125)
        Me.gccCntFilter.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(375, 111)
        Me.GroupBox1.TabIndex = 10062
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "子コントロールの絞り込み"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.tbxFilterCtrlName, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbFilterCtrlType, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.gccLblFilterCtrllName, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.gccLblFilterCtrllType, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoFilterCtrlName, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoFilterCtrlType, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(7, 22)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(359, 65)
        Me.TableLayoutPanel2.TabIndex = 10061
        '
        'tbxFilterCtrlName
        '
        Me.tbxFilterCtrlName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbxFilterCtrlName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxFilterCtrlName.Location = New System.Drawing.Point(150, 5)
        Me.tbxFilterCtrlName.Name = "tbxFilterCtrlName"
        Me.tbxFilterCtrlName.Size = New System.Drawing.Size(200, 23)
        Me.tbxFilterCtrlName.TabIndex = 121
        '
        'cmbFilterCtrlType
        '
        Me.cmbFilterCtrlType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFilterCtrlType.DropDownHeight = 200
        Me.cmbFilterCtrlType.DropDownWidth = 400
        Me.cmbFilterCtrlType.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFilterCtrlType.FormattingEnabled = True
        Me.cmbFilterCtrlType.IntegralHeight = False
        Me.cmbFilterCtrlType.Location = New System.Drawing.Point(150, 36)
        Me.cmbFilterCtrlType.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbFilterCtrlType.Name = "cmbFilterCtrlType"
        Me.cmbFilterCtrlType.Size = New System.Drawing.Size(200, 24)
        Me.cmbFilterCtrlType.TabIndex = 120
        '
        'gccLblFilterCtrllName
        '
        Me.gccLblFilterCtrllName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblFilterCtrllName.AutoSize = True
        Me.gccLblFilterCtrllName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilterCtrllName.Location = New System.Drawing.Point(34, 6)
        Me.gccLblFilterCtrllName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.gccLblFilterCtrllName.Name = "gccLblFilterCtrllName"
        Me.gccLblFilterCtrllName.Size = New System.Drawing.Size(106, 20)
        Me.gccLblFilterCtrllName.TabIndex = 10046
        Me.gccLblFilterCtrllName.Text = "コントロール名："
        '
        'gccLblFilterCtrllType
        '
        Me.gccLblFilterCtrllType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gccLblFilterCtrllType.AutoSize = True
        Me.gccLblFilterCtrllType.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilterCtrllType.Location = New System.Drawing.Point(34, 38)
        Me.gccLblFilterCtrllType.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.gccLblFilterCtrllType.Name = "gccLblFilterCtrllType"
        Me.gccLblFilterCtrllType.Size = New System.Drawing.Size(33, 20)
        Me.gccLblFilterCtrllType.TabIndex = 10046
        Me.gccLblFilterCtrllType.Text = "型："
        '
        'rdoFilterCtrlName
        '
        Me.rdoFilterCtrlName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rdoFilterCtrlName.AutoSize = True
        Me.rdoFilterCtrlName.Checked = True
        Me.rdoFilterCtrlName.Location = New System.Drawing.Point(9, 10)
        Me.rdoFilterCtrlName.Name = "rdoFilterCtrlName"
        Me.rdoFilterCtrlName.Size = New System.Drawing.Size(14, 13)
        Me.rdoFilterCtrlName.TabIndex = 10047
        Me.rdoFilterCtrlName.TabStop = True
        Me.rdoFilterCtrlName.UseVisualStyleBackColor = True
        '
        'rdoFilterCtrlType
        '
        Me.rdoFilterCtrlType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rdoFilterCtrlType.AutoSize = True
        Me.rdoFilterCtrlType.Location = New System.Drawing.Point(9, 42)
        Me.rdoFilterCtrlType.Name = "rdoFilterCtrlType"
        Me.rdoFilterCtrlType.Size = New System.Drawing.Size(14, 13)
        Me.rdoFilterCtrlType.TabIndex = 10047
        Me.rdoFilterCtrlType.TabStop = True
        Me.rdoFilterCtrlType.UseVisualStyleBackColor = True
        '
        'gccDdbFilter
        '
        Me.gccDdbFilter.Name = "gccDdbFilter"
        '
        'gbxCtrlTarget
        '
        Me.gbxCtrlTarget.Controls.Add(Me.lblTargetName)
        Me.gbxCtrlTarget.Controls.Add(Me.btnPropertyEdit)
        Me.gbxCtrlTarget.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxCtrlTarget.Location = New System.Drawing.Point(8, 2)
        Me.gbxCtrlTarget.Margin = New System.Windows.Forms.Padding(2)
        Me.gbxCtrlTarget.Name = "gbxCtrlTarget"
        Me.gbxCtrlTarget.Padding = New System.Windows.Forms.Padding(2)
        Me.gbxCtrlTarget.Size = New System.Drawing.Size(662, 50)
        Me.gbxCtrlTarget.TabIndex = 10062
        Me.gbxCtrlTarget.TabStop = False
        Me.gbxCtrlTarget.Text = "対象コントロール"
        '
        'lblTargetName
        '
        Me.lblTargetName.AutoSize = True
        Me.lblTargetName.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTargetName.Location = New System.Drawing.Point(98, 22)
        Me.lblTargetName.Name = "lblTargetName"
        Me.lblTargetName.Size = New System.Drawing.Size(133, 16)
        Me.lblTargetName.TabIndex = 1
        Me.lblTargetName.Text = "コントロール名 【型】"
        '
        'btnPropertyEdit
        '
        Me.btnPropertyEdit.AutoSize = True
        Me.btnPropertyEdit.Location = New System.Drawing.Point(0, 16)
        Me.btnPropertyEdit.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPropertyEdit.Name = "btnPropertyEdit"
        Me.btnPropertyEdit.Size = New System.Drawing.Size(83, 30)
        Me.btnPropertyEdit.TabIndex = 0
        Me.btnPropertyEdit.Text = "プロパティ編集"
        Me.btnPropertyEdit.UseVisualStyleBackColor = True
        '
        'dgvCtrlListChild
        '
        Me.dgvCtrlListChild.AllowUserToAddRows = False
        Me.dgvCtrlListChild.AllowUserToDeleteRows = False
        Me.dgvCtrlListChild.AllowUserToResizeRows = False
        Me.dgvCtrlListChild.AutoGenerateColumns = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCtrlListChild.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCtrlListChild.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvCtrlListChild.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcChildName, Me.dgcChildType, Me.dgcChildText, Me.dgcChildShowBtn, Me.dgcChildEditBtn})
        Me.dgvCtrlListChild.DataSource = Me.bdsChild
        Me.dgvCtrlListChild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCtrlListChild.EnableHeadersVisualStyles = False
        Me.dgvCtrlListChild.Location = New System.Drawing.Point(3, 15)
        Me.dgvCtrlListChild.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvCtrlListChild.MultiSelect = False
        Me.dgvCtrlListChild.Name = "dgvCtrlListChild"
        Me.dgvCtrlListChild.RowHeadersVisible = False
        Me.dgvCtrlListChild.RowTemplate.Height = 27
        Me.dgvCtrlListChild.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCtrlListChild.Size = New System.Drawing.Size(770, 451)
        Me.dgvCtrlListChild.TabIndex = 0
        '
        'dgcChildName
        '
        Me.dgcChildName.DataPropertyName = "Name"
        Me.dgcChildName.HeaderText = "コントロール名"
        Me.dgcChildName.Name = "dgcChildName"
        Me.dgcChildName.ReadOnly = True
        Me.dgcChildName.Width = 120
        '
        'dgcChildType
        '
        Me.dgcChildType.DataPropertyName = "Type"
        Me.dgcChildType.HeaderText = "型"
        Me.dgcChildType.Name = "dgcChildType"
        Me.dgcChildType.ReadOnly = True
        Me.dgcChildType.Width = 200
        '
        'dgcChildText
        '
        Me.dgcChildText.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcChildText.DataPropertyName = "Text"
        Me.dgcChildText.FillWeight = 21.73914!
        Me.dgcChildText.HeaderText = "コントロールテキスト"
        Me.dgcChildText.Name = "dgcChildText"
        Me.dgcChildText.ReadOnly = True
        '
        'dgcChildShowBtn
        '
        Me.dgcChildShowBtn.FillWeight = 178.2609!
        Me.dgcChildShowBtn.HeaderText = "子"
        Me.dgcChildShowBtn.Name = "dgcChildShowBtn"
        Me.dgcChildShowBtn.ReadOnly = True
        Me.dgcChildShowBtn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcChildShowBtn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcChildShowBtn.Text = "表示"
        Me.dgcChildShowBtn.UseColumnTextForButtonValue = True
        Me.dgcChildShowBtn.Width = 50
        '
        'dgcChildEditBtn
        '
        Me.dgcChildEditBtn.HeaderText = "編集"
        Me.dgcChildEditBtn.Name = "dgcChildEditBtn"
        Me.dgcChildEditBtn.ReadOnly = True
        Me.dgcChildEditBtn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcChildEditBtn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgcChildEditBtn.Text = "編集"
        Me.dgcChildEditBtn.UseColumnTextForButtonValue = True
        Me.dgcChildEditBtn.Width = 50
        '
        'gccTrw2
        '
        Me.gccTrw2.Height = 100.0!
        '
        'gccTrw1
        '
        Me.gccTrw1.Height = 60.0!
        Me.gccTrw1.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'gccTcl1
        '
        Me.gccTcl1.Width = 100.0!
        '
        'gccTbl
        '
        Me.gccTbl.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.gccTcl1})
        Me.gccTbl.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.gccTrw1, Me.gccTrw2})
        Me.gccTbl.Controls.Add(Me.splAncestorChild, 0, 1)
        Me.gccTbl.Controls.Add(Me.pnlTargetCtrl, 0, 0)
        Me.gccTbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccTbl.Location = New System.Drawing.Point(0, 0)
        Me.gccTbl.Margin = New System.Windows.Forms.Padding(2)
        Me.gccTbl.Name = "gccTbl"
        Me.gccTbl.Padding = New System.Windows.Forms.Padding(1)
        Me.gccTbl.Size = New System.Drawing.Size(784, 761)
        Me.gccTbl.TabIndex = 0
        '
        'splAncestorChild
        '
        Me.splAncestorChild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splAncestorChild.Location = New System.Drawing.Point(4, 64)
        Me.splAncestorChild.Name = "splAncestorChild"
        Me.splAncestorChild.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splAncestorChild.Panel1
        '
        Me.splAncestorChild.Panel1.Controls.Add(Me.gbxAncestor)
        '
        'splAncestorChild.Panel2
        '
        Me.splAncestorChild.Panel2.Controls.Add(Me.gbxChild)
        Me.splAncestorChild.Size = New System.Drawing.Size(776, 693)
        Me.splAncestorChild.SplitterDistance = 220
        Me.splAncestorChild.TabIndex = 2
        '
        'gbxAncestor
        '
        Me.gbxAncestor.Controls.Add(Me.dgvCtrlListAncestor)
        Me.gbxAncestor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxAncestor.Location = New System.Drawing.Point(0, 0)
        Me.gbxAncestor.Name = "gbxAncestor"
        Me.gbxAncestor.Size = New System.Drawing.Size(776, 220)
        Me.gbxAncestor.TabIndex = 0
        Me.gbxAncestor.TabStop = False
        Me.gbxAncestor.Text = "先祖コントロール"
        '
        'dgvCtrlListAncestor
        '
        Me.dgvCtrlListAncestor.AllowUserToAddRows = False
        Me.dgvCtrlListAncestor.AllowUserToDeleteRows = False
        Me.dgvCtrlListAncestor.AllowUserToResizeRows = False
        Me.dgvCtrlListAncestor.AutoGenerateColumns = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCtrlListAncestor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvCtrlListAncestor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvCtrlListAncestor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcAncestorName, Me.dgcAncestorType, Me.dgcAncestorText, Me.dgcAncestorShowBtn, Me.dgcAncestorEditBtn})
        Me.dgvCtrlListAncestor.DataSource = Me.bdsAncestor
        Me.dgvCtrlListAncestor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCtrlListAncestor.EnableHeadersVisualStyles = False
        Me.dgvCtrlListAncestor.Location = New System.Drawing.Point(3, 15)
        Me.dgvCtrlListAncestor.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvCtrlListAncestor.MultiSelect = False
        Me.dgvCtrlListAncestor.Name = "dgvCtrlListAncestor"
        Me.dgvCtrlListAncestor.RowHeadersVisible = False
        Me.dgvCtrlListAncestor.RowTemplate.Height = 27
        Me.dgvCtrlListAncestor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCtrlListAncestor.Size = New System.Drawing.Size(770, 202)
        Me.dgvCtrlListAncestor.TabIndex = 0
        '
        'dgcAncestorName
        '
        Me.dgcAncestorName.DataPropertyName = "Name"
        Me.dgcAncestorName.HeaderText = "コントロール名"
        Me.dgcAncestorName.Name = "dgcAncestorName"
        Me.dgcAncestorName.ReadOnly = True
        Me.dgcAncestorName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcAncestorName.Width = 120
        '
        'dgcAncestorType
        '
        Me.dgcAncestorType.DataPropertyName = "Type"
        Me.dgcAncestorType.HeaderText = "型"
        Me.dgcAncestorType.Name = "dgcAncestorType"
        Me.dgcAncestorType.ReadOnly = True
        Me.dgcAncestorType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcAncestorType.Width = 200
        '
        'dgcAncestorText
        '
        Me.dgcAncestorText.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcAncestorText.DataPropertyName = "Text"
        Me.dgcAncestorText.FillWeight = 21.73914!
        Me.dgcAncestorText.HeaderText = "コントロールテキスト"
        Me.dgcAncestorText.Name = "dgcAncestorText"
        Me.dgcAncestorText.ReadOnly = True
        Me.dgcAncestorText.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcAncestorShowBtn
        '
        Me.dgcAncestorShowBtn.FillWeight = 178.2609!
        Me.dgcAncestorShowBtn.HeaderText = "表示"
        Me.dgcAncestorShowBtn.Name = "dgcAncestorShowBtn"
        Me.dgcAncestorShowBtn.ReadOnly = True
        Me.dgcAncestorShowBtn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcAncestorShowBtn.Text = "表示"
        Me.dgcAncestorShowBtn.UseColumnTextForButtonValue = True
        Me.dgcAncestorShowBtn.Width = 50
        '
        'dgcAncestorEditBtn
        '
        Me.dgcAncestorEditBtn.HeaderText = "編集"
        Me.dgcAncestorEditBtn.Name = "dgcAncestorEditBtn"
        Me.dgcAncestorEditBtn.ReadOnly = True
        Me.dgcAncestorEditBtn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgcAncestorEditBtn.Text = "編集"
        Me.dgcAncestorEditBtn.UseColumnTextForButtonValue = True
        Me.dgcAncestorEditBtn.Width = 50
        '
        'gbxChild
        '
        Me.gbxChild.Controls.Add(Me.dgvCtrlListChild)
        Me.gbxChild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxChild.Location = New System.Drawing.Point(0, 0)
        Me.gbxChild.Name = "gbxChild"
        Me.gbxChild.Size = New System.Drawing.Size(776, 469)
        Me.gbxChild.TabIndex = 0
        Me.gbxChild.TabStop = False
        Me.gbxChild.Text = "子コントロール"
        '
        'CtmDataGridViewButtonColumnEx1
        '
        Me.CtmDataGridViewButtonColumnEx1.FillWeight = 178.2609!
        Me.CtmDataGridViewButtonColumnEx1.HeaderText = "表示"
        Me.CtmDataGridViewButtonColumnEx1.Name = "CtmDataGridViewButtonColumnEx1"
        Me.CtmDataGridViewButtonColumnEx1.ReadOnly = True
        Me.CtmDataGridViewButtonColumnEx1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CtmDataGridViewButtonColumnEx1.Text = "表示"
        Me.CtmDataGridViewButtonColumnEx1.UseColumnTextForButtonValue = True
        Me.CtmDataGridViewButtonColumnEx1.Width = 50
        '
        'CtmDataGridViewButtonColumnEx2
        '
        Me.CtmDataGridViewButtonColumnEx2.HeaderText = "編集"
        Me.CtmDataGridViewButtonColumnEx2.Name = "CtmDataGridViewButtonColumnEx2"
        Me.CtmDataGridViewButtonColumnEx2.ReadOnly = True
        Me.CtmDataGridViewButtonColumnEx2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CtmDataGridViewButtonColumnEx2.Text = "編集"
        Me.CtmDataGridViewButtonColumnEx2.UseColumnTextForButtonValue = True
        Me.CtmDataGridViewButtonColumnEx2.Width = 50
        '
        'CtmDataGridViewButtonColumnEx3
        '
        Me.CtmDataGridViewButtonColumnEx3.FillWeight = 178.2609!
        Me.CtmDataGridViewButtonColumnEx3.HeaderText = "子"
        Me.CtmDataGridViewButtonColumnEx3.Name = "CtmDataGridViewButtonColumnEx3"
        Me.CtmDataGridViewButtonColumnEx3.ReadOnly = True
        Me.CtmDataGridViewButtonColumnEx3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CtmDataGridViewButtonColumnEx3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CtmDataGridViewButtonColumnEx3.Text = "表示"
        Me.CtmDataGridViewButtonColumnEx3.UseColumnTextForButtonValue = True
        Me.CtmDataGridViewButtonColumnEx3.Width = 50
        '
        'CtmDataGridViewButtonColumnEx4
        '
        Me.CtmDataGridViewButtonColumnEx4.HeaderText = "編集"
        Me.CtmDataGridViewButtonColumnEx4.Name = "CtmDataGridViewButtonColumnEx4"
        Me.CtmDataGridViewButtonColumnEx4.ReadOnly = True
        Me.CtmDataGridViewButtonColumnEx4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CtmDataGridViewButtonColumnEx4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CtmDataGridViewButtonColumnEx4.Text = "編集"
        Me.CtmDataGridViewButtonColumnEx4.UseColumnTextForButtonValue = True
        Me.CtmDataGridViewButtonColumnEx4.Width = 50
        '
        'FrmDebugLayout
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(784, 761)
        Me.Controls.Add(Me.gccTbl)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmDebugLayout"
        Me.Text = "FrmDebugLayout"
        Me.pnlTargetCtrl.ResumeLayout(False)
        Me.gccCmfFilter.ContentPanel.ResumeLayout(False)
        CType(Me.gccCmfFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccCmfFilter.ResumeLayout(False)
        Me.gccCntFilter.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.gbxCtrlTarget.ResumeLayout(False)
        Me.gbxCtrlTarget.PerformLayout()
        CType(Me.dgvCtrlListChild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bdsChild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTbl.ResumeLayout(False)
        Me.splAncestorChild.Panel1.ResumeLayout(False)
        Me.splAncestorChild.Panel2.ResumeLayout(False)
        CType(Me.splAncestorChild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splAncestorChild.ResumeLayout(False)
        Me.gbxAncestor.ResumeLayout(False)
        CType(Me.dgvCtrlListAncestor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bdsAncestor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxChild.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlTargetCtrl As Panel
    Friend WithEvents lblTargetName As Label
    Friend WithEvents btnPropertyEdit As Button
    Friend WithEvents dgvCtrlListChild As DataGridView
    Friend WithEvents gccTrw2 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTrw1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTcl1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents gccTbl As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents splAncestorChild As SplitContainer
    Friend WithEvents gbxChild As GroupBox
    Friend WithEvents gbxAncestor As GroupBox
    Friend WithEvents dgvCtrlListAncestor As DataGridView
    Friend WithEvents gccLblFilterCtrllName As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gbxCtrlTarget As GroupBox
    Friend WithEvents bdsChild As BindingSource
    Friend WithEvents CtmDataGridViewButtonColumnEx1 As CtmDataGridViewButtonColumnEx
    Friend WithEvents CtmDataGridViewButtonColumnEx2 As CtmDataGridViewButtonColumnEx
    Friend WithEvents CtmDataGridViewButtonColumnEx3 As CtmDataGridViewButtonColumnEx
    Friend WithEvents CtmDataGridViewButtonColumnEx4 As CtmDataGridViewButtonColumnEx
    Friend WithEvents gccCmfFilter As GrapeCity.Win.Containers.GcComboFrame
    Friend WithEvents gccLblFilter As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccCntFilter As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents cmbFilterCtrlType As ComboBox
    Friend WithEvents gccLblFilterCtrllType As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccDdbFilter As GrapeCity.Win.Common.DropDownButton
    Friend WithEvents bdsAncestor As BindingSource
    Friend WithEvents dgcChildName As DataGridViewTextBoxColumn
    Friend WithEvents dgcChildType As DataGridViewTextBoxColumn
    Friend WithEvents dgcChildText As DataGridViewTextBoxColumn
    Friend WithEvents dgcChildShowBtn As CtmDataGridViewButtonColumnEx
    Friend WithEvents dgcChildEditBtn As CtmDataGridViewButtonColumnEx
    Friend WithEvents dgcAncestorName As DataGridViewTextBoxColumn
    Friend WithEvents dgcAncestorType As DataGridViewTextBoxColumn
    Friend WithEvents dgcAncestorText As DataGridViewTextBoxColumn
    Friend WithEvents dgcAncestorShowBtn As CtmDataGridViewButtonColumnEx
    Friend WithEvents dgcAncestorEditBtn As CtmDataGridViewButtonColumnEx
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents tbxFilterCtrlName As TextBox
    Friend WithEvents rdoFilterCtrlName As RadioButton
    Friend WithEvents rdoFilterCtrlType As RadioButton
End Class
