<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDebugYakujoIchiran
    Inherits System.Windows.Forms.Form

    'フォーム がコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDebugYakujoIchiran))
        Dim DateEraDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateLiteralDisplayField1 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateEraYearDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField2 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField1 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField3 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField1 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateLiteralDisplayField4 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraDisplayField5 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateLiteralDisplayField6 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateEraYearDisplayField5 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField7 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField5 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField8 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField5 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateLiteralDisplayField9 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateEraField5 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField5 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField6 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField5 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField7 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField5 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField8 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraDisplayField9 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateLiteralDisplayField10 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateEraYearDisplayField9 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField11 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField9 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField12 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField9 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateLiteralDisplayField13 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateEraField9 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField9 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField9 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField10 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField9 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField11 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField9 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField12 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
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
        Me.dgvIchiran = New System.Windows.Forms.DataGridView()
        Me.bdsIchiran = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnBack = New System.Windows.Forms.Button()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gccDteTaisyoDate = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccDteFrom = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton()
        Me.btnYakujo = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkUseDummyData = New System.Windows.Forms.CheckBox()
        Me.tbxApiUrl = New System.Windows.Forms.TextBox()
        Me.CtmGroupBox1 = New PharmaLibClient.CtmGroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gccDteTo = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.btnPeriod = New System.Windows.Forms.Button()
        Me.UscRiyousyaInfo = New PharmaLibClient.UscRiyousyaInfo()
        Me.CtmDataGridViewButtonColumnEx1 = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.CtmDataGridViewButtonColumnEx2 = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.CtmDataGridViewButtonColumnEx3 = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.CtmDataGridViewButtonColumnEx4 = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.dgcNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcKey = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc薬情書番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc処方箋発行日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc処方日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc処方有効終了日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc服薬開始日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc服薬終了日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc処方日数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc定期 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgc外用開始日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc外用終了日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc頓服開始日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc頓服終了日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc頓服回数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcCreateOPCD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcLastUpdateOPCD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc施設特記事項 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc薬局特記事項 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.gccCmfFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccCmfFilter.ContentPanel.SuspendLayout()
        Me.gccCmfFilter.SuspendLayout()
        Me.gccCntFilter.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.dgvIchiran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bdsIchiran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccDteTaisyoDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccDteFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CtmGroupBox1.SuspendLayout()
        CType(Me.gccDteTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccCmfFilter
        '
        Me.gccCmfFilter.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        '
        'gccCmfFilter.ContentPanel
        '
        Me.gccCmfFilter.ContentPanel.Controls.Add(Me.gccLblFilter)
        Me.gccCmfFilter.DropDownControl = Me.gccCntFilter
        Me.gccCmfFilter.DropDownSettings.AllowResize = False
        Me.gccCmfFilter.DropDownSettings.DropDownDirection = GrapeCity.Win.Common.DropDownDirection.Left
        Me.gccCmfFilter.DropDownSettings.Size = New System.Drawing.Size(401, 125)
        Me.gccCmfFilter.Location = New System.Drawing.Point(15, 115)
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
        Me.gccLblFilter.TextHAlign = GrapeCity.Win.Common.TextHAlign.Far
        Me.gccLblFilter.TextVAlign = GrapeCity.Win.Common.TextVAlign.Middle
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
        Me.GroupBox1.Text = "絞り込み"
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
        'dgvIchiran
        '
        Me.dgvIchiran.AllowUserToAddRows = False
        Me.dgvIchiran.AllowUserToDeleteRows = False
        Me.dgvIchiran.AllowUserToResizeRows = False
        Me.dgvIchiran.AutoGenerateColumns = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIchiran.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvIchiran.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvIchiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgcNo, Me.dgcKey, Me.dgc薬情書番号, Me.dgc処方箋発行日, Me.dgc処方日, Me.dgc処方有効終了日, Me.dgc服薬開始日, Me.dgc服薬終了日, Me.dgc処方日数, Me.dgc定期, Me.dgc外用開始日, Me.dgc外用終了日, Me.dgc頓服開始日, Me.dgc頓服終了日, Me.dgc頓服回数, Me.dgcCreateOPCD, Me.dgcLastUpdateOPCD, Me.dgc施設特記事項, Me.dgc薬局特記事項})
        Me.dgvIchiran.DataSource = Me.bdsIchiran
        Me.dgvIchiran.EnableHeadersVisualStyles = False
        Me.dgvIchiran.Location = New System.Drawing.Point(15, 160)
        Me.dgvIchiran.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvIchiran.MultiSelect = False
        Me.dgvIchiran.Name = "dgvIchiran"
        Me.dgvIchiran.RowHeadersVisible = False
        Me.dgvIchiran.RowTemplate.Height = 27
        Me.dgvIchiran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvIchiran.Size = New System.Drawing.Size(1294, 434)
        Me.dgvIchiran.TabIndex = 0
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(12, 609)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 1217
        Me.btnBack.Text = "戻　る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'gccDteTaisyoDate
        '
        DateEraYearDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField2.Text = "年"
        DateMonthDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField3.Text = "月"
        DateDayDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField4.Text = "日"
        Me.gccDteTaisyoDate.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateLiteralDisplayField1, DateEraYearDisplayField1, DateLiteralDisplayField2, DateMonthDisplayField1, DateLiteralDisplayField3, DateDayDisplayField1, DateLiteralDisplayField4})
        Me.gccDteTaisyoDate.DropDownCalendar.HeaderFormat = "ggg ee年MM月"
        Me.gccDteTaisyoDate.DropDownCalendar.ShowToday = True
        Me.gccDteTaisyoDate.DropDownCalendar.UseHeaderFormat = True
        DateEraField1.DropDownEnabled = True
        DateLiteralField2.Text = "年"
        DateLiteralField3.Text = "月"
        DateLiteralField4.Text = "日"
        Me.gccDteTaisyoDate.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateLiteralField1, DateEraYearField1, DateLiteralField2, DateMonthField1, DateLiteralField3, DateDayField1, DateLiteralField4})
        Me.gccDteTaisyoDate.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccDteTaisyoDate.Location = New System.Drawing.Point(942, 615)
        Me.gccDteTaisyoDate.Name = "gccDteTaisyoDate"
        Me.GcShortcut1.SetShortcuts(Me.gccDteTaisyoDate, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {CType((System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys), CType((System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys), CType((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)}, New Object() {Me.gccDteTaisyoDate, Me.gccDteTaisyoDate, Me.gccDteTaisyoDate}, New String() {"ShortcutClear", "SetNow", "ApplyRecommendedValue"}))
        Me.gccDteTaisyoDate.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3})
        Me.gccDteTaisyoDate.Size = New System.Drawing.Size(180, 30)
        Me.gccDteTaisyoDate.TabIndex = 1332
        Me.gccDteTaisyoDate.Value = New Date(2019, 11, 26, 0, 0, 0, 0)
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        '
        'gccDteFrom
        '
        DateEraYearDisplayField5.ShowLeadingZero = True
        DateLiteralDisplayField7.Text = "年"
        DateMonthDisplayField5.ShowLeadingZero = True
        DateLiteralDisplayField8.Text = "月"
        DateDayDisplayField5.ShowLeadingZero = True
        DateLiteralDisplayField9.Text = "日"
        Me.gccDteFrom.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField5, DateLiteralDisplayField6, DateEraYearDisplayField5, DateLiteralDisplayField7, DateMonthDisplayField5, DateLiteralDisplayField8, DateDayDisplayField5, DateLiteralDisplayField9})
        Me.gccDteFrom.DropDownCalendar.HeaderFormat = "ggg ee年MM月"
        Me.gccDteFrom.DropDownCalendar.ShowToday = True
        Me.gccDteFrom.DropDownCalendar.UseHeaderFormat = True
        DateLiteralField6.Text = "年"
        DateLiteralField7.Text = "月"
        DateLiteralField8.Text = "日"
        Me.gccDteFrom.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField5, DateLiteralField5, DateEraYearField5, DateLiteralField6, DateMonthField5, DateLiteralField7, DateDayField5, DateLiteralField8})
        Me.gccDteFrom.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccDteFrom.Location = New System.Drawing.Point(6, 27)
        Me.gccDteFrom.Name = "gccDteFrom"
        Me.GcShortcut1.SetShortcuts(Me.gccDteFrom, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {CType((System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys), CType((System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys), CType((System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Control), System.Windows.Forms.Keys)}, New Object() {Me.gccDteFrom, Me.gccDteFrom, Me.gccDteFrom}, New String() {"ShortcutClear", "SetNow", "ApplyRecommendedValue"}))
        Me.gccDteFrom.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2})
        Me.gccDteFrom.Size = New System.Drawing.Size(180, 30)
        Me.gccDteFrom.TabIndex = 1330
        Me.gccDteFrom.Value = New Date(2019, 11, 26, 0, 0, 0, 0)
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        '
        'btnYakujo
        '
        Me.btnYakujo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYakujo.Image = CType(resources.GetObject("btnYakujo.Image"), System.Drawing.Image)
        Me.btnYakujo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYakujo.Location = New System.Drawing.Point(1129, 609)
        Me.btnYakujo.Name = "btnYakujo"
        Me.btnYakujo.Size = New System.Drawing.Size(180, 40)
        Me.btnYakujo.TabIndex = 1217
        Me.btnYakujo.Text = "処方薬情書選択"
        Me.btnYakujo.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(856, 620)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 19)
        Me.Label2.TabIndex = 1333
        Me.Label2.Text = "対象日"
        '
        'chkUseDummyData
        '
        Me.chkUseDummyData.AutoSize = True
        Me.chkUseDummyData.Checked = True
        Me.chkUseDummyData.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseDummyData.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkUseDummyData.Location = New System.Drawing.Point(942, 26)
        Me.chkUseDummyData.Name = "chkUseDummyData"
        Me.chkUseDummyData.Size = New System.Drawing.Size(196, 23)
        Me.chkUseDummyData.TabIndex = 1334
        Me.chkUseDummyData.Text = "ダミーデータを使用する"
        Me.chkUseDummyData.UseVisualStyleBackColor = True
        '
        'tbxApiUrl
        '
        Me.tbxApiUrl.Location = New System.Drawing.Point(409, 18)
        Me.tbxApiUrl.Name = "tbxApiUrl"
        Me.tbxApiUrl.Size = New System.Drawing.Size(513, 19)
        Me.tbxApiUrl.TabIndex = 1335
        '
        'CtmGroupBox1
        '
        Me.CtmGroupBox1.Controls.Add(Me.Label1)
        Me.CtmGroupBox1.Controls.Add(Me.gccDteTo)
        Me.CtmGroupBox1.Controls.Add(Me.btnPeriod)
        Me.CtmGroupBox1.Controls.Add(Me.gccDteFrom)
        Me.CtmGroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CtmGroupBox1.Location = New System.Drawing.Point(409, 42)
        Me.CtmGroupBox1.Name = "CtmGroupBox1"
        Me.CtmGroupBox1.Size = New System.Drawing.Size(513, 64)
        Me.CtmGroupBox1.TabIndex = 1331
        Me.CtmGroupBox1.TabStop = False
        Me.CtmGroupBox1.Text = "薬情書 抽出期間 "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(187, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 19)
        Me.Label1.TabIndex = 1331
        Me.Label1.Text = "～"
        '
        'gccDteTo
        '
        DateEraYearDisplayField9.ShowLeadingZero = True
        DateLiteralDisplayField11.Text = "年"
        DateMonthDisplayField9.ShowLeadingZero = True
        DateLiteralDisplayField12.Text = "月"
        DateDayDisplayField9.ShowLeadingZero = True
        DateLiteralDisplayField13.Text = "日"
        Me.gccDteTo.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField9, DateLiteralDisplayField10, DateEraYearDisplayField9, DateLiteralDisplayField11, DateMonthDisplayField9, DateLiteralDisplayField12, DateDayDisplayField9, DateLiteralDisplayField13})
        Me.gccDteTo.DropDownCalendar.HeaderFormat = "ggg ee年MM月"
        Me.gccDteTo.DropDownCalendar.ShowToday = True
        Me.gccDteTo.DropDownCalendar.UseHeaderFormat = True
        DateEraField9.DropDownEnabled = True
        DateLiteralField10.Text = "年"
        DateLiteralField11.Text = "月"
        DateLiteralField12.Text = "日"
        Me.gccDteTo.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField9, DateLiteralField9, DateEraYearField9, DateLiteralField10, DateMonthField9, DateLiteralField11, DateDayField9, DateLiteralField12})
        Me.gccDteTo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccDteTo.Location = New System.Drawing.Point(221, 27)
        Me.gccDteTo.Name = "gccDteTo"
        Me.gccDteTo.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.gccDteTo.Size = New System.Drawing.Size(180, 30)
        Me.gccDteTo.TabIndex = 1330
        Me.gccDteTo.Value = New Date(2019, 11, 26, 0, 0, 0, 0)
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'btnPeriod
        '
        Me.btnPeriod.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPeriod.Image = CType(resources.GetObject("btnPeriod.Image"), System.Drawing.Image)
        Me.btnPeriod.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPeriod.Location = New System.Drawing.Point(408, 19)
        Me.btnPeriod.Name = "btnPeriod"
        Me.btnPeriod.Size = New System.Drawing.Size(96, 40)
        Me.btnPeriod.TabIndex = 1217
        Me.btnPeriod.Text = "表　示"
        Me.btnPeriod.UseVisualStyleBackColor = True
        '
        'UscRiyousyaInfo
        '
        Me.UscRiyousyaInfo.BackColor = System.Drawing.Color.LightYellow
        Me.UscRiyousyaInfo.Location = New System.Drawing.Point(15, 11)
        Me.UscRiyousyaInfo.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.UscRiyousyaInfo.Name = "UscRiyousyaInfo"
        Me.UscRiyousyaInfo.Size = New System.Drawing.Size(377, 87)
        Me.UscRiyousyaInfo.TabIndex = 1328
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
        'dgcNo
        '
        Me.dgcNo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcNo.DataPropertyName = "No"
        Me.dgcNo.Frozen = True
        Me.dgcNo.HeaderText = "No"
        Me.dgcNo.Name = "dgcNo"
        Me.dgcNo.ReadOnly = True
        Me.dgcNo.Width = 51
        '
        'dgcKey
        '
        Me.dgcKey.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcKey.DataPropertyName = "Key"
        Me.dgcKey.Frozen = True
        Me.dgcKey.HeaderText = "Key"
        Me.dgcKey.Name = "dgcKey"
        Me.dgcKey.ReadOnly = True
        Me.dgcKey.Width = 59
        '
        'dgc薬情書番号
        '
        Me.dgc薬情書番号.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc薬情書番号.DataPropertyName = "SyohouCD"
        Me.dgc薬情書番号.Frozen = True
        Me.dgc薬情書番号.HeaderText = "薬情書番号"
        Me.dgc薬情書番号.Name = "dgc薬情書番号"
        Me.dgc薬情書番号.ReadOnly = True
        Me.dgc薬情書番号.Width = 113
        '
        'dgc処方箋発行日
        '
        Me.dgc処方箋発行日.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc処方箋発行日.DataPropertyName = "SHdate"
        Me.dgc処方箋発行日.Frozen = True
        Me.dgc処方箋発行日.HeaderText = "処方箋発行日"
        Me.dgc処方箋発行日.Name = "dgc処方箋発行日"
        Me.dgc処方箋発行日.ReadOnly = True
        Me.dgc処方箋発行日.Width = 129
        '
        'dgc処方日
        '
        Me.dgc処方日.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc処方日.DataPropertyName = "SyohouDate"
        Me.dgc処方日.Frozen = True
        Me.dgc処方日.HeaderText = "処方日 "
        Me.dgc処方日.Name = "dgc処方日"
        Me.dgc処方日.ReadOnly = True
        Me.dgc処方日.Width = 86
        '
        'dgc処方有効終了日
        '
        Me.dgc処方有効終了日.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc処方有効終了日.DataPropertyName = "SYEdate"
        Me.dgc処方有効終了日.FillWeight = 21.73914!
        Me.dgc処方有効終了日.Frozen = True
        Me.dgc処方有効終了日.HeaderText = "処方有効終了日"
        Me.dgc処方有効終了日.Name = "dgc処方有効終了日"
        Me.dgc処方有効終了日.ReadOnly = True
        Me.dgc処方有効終了日.Width = 145
        '
        'dgc服薬開始日
        '
        Me.dgc服薬開始日.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc服薬開始日.DataPropertyName = "SSdate"
        Me.dgc服薬開始日.Frozen = True
        Me.dgc服薬開始日.HeaderText = "服薬開始日"
        Me.dgc服薬開始日.Name = "dgc服薬開始日"
        Me.dgc服薬開始日.ReadOnly = True
        Me.dgc服薬開始日.Width = 113
        '
        'dgc服薬終了日
        '
        Me.dgc服薬終了日.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc服薬終了日.DataPropertyName = "SEdate"
        Me.dgc服薬終了日.Frozen = True
        Me.dgc服薬終了日.HeaderText = "服薬終了日"
        Me.dgc服薬終了日.Name = "dgc服薬終了日"
        Me.dgc服薬終了日.ReadOnly = True
        Me.dgc服薬終了日.Width = 113
        '
        'dgc処方日数
        '
        Me.dgc処方日数.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc処方日数.DataPropertyName = "Nisuu"
        Me.dgc処方日数.HeaderText = "処方日数"
        Me.dgc処方日数.Name = "dgc処方日数"
        Me.dgc処方日数.ReadOnly = True
        Me.dgc処方日数.Width = 97
        '
        'dgc定期
        '
        Me.dgc定期.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc定期.DataPropertyName = "TeikiyakuFlg"
        Me.dgc定期.FalseValue = ""
        Me.dgc定期.HeaderText = "定期"
        Me.dgc定期.Name = "dgc定期"
        Me.dgc定期.ReadOnly = True
        Me.dgc定期.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgc定期.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgc定期.TrueValue = "✔"
        Me.dgc定期.Width = 65
        '
        'dgc外用開始日
        '
        Me.dgc外用開始日.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc外用開始日.DataPropertyName = "GSdate"
        Me.dgc外用開始日.HeaderText = "外用開始日"
        Me.dgc外用開始日.Name = "dgc外用開始日"
        Me.dgc外用開始日.ReadOnly = True
        Me.dgc外用開始日.Width = 113
        '
        'dgc外用終了日
        '
        Me.dgc外用終了日.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc外用終了日.DataPropertyName = "GEdate"
        Me.dgc外用終了日.HeaderText = "外用終了日"
        Me.dgc外用終了日.Name = "dgc外用終了日"
        Me.dgc外用終了日.ReadOnly = True
        Me.dgc外用終了日.Width = 113
        '
        'dgc頓服開始日
        '
        Me.dgc頓服開始日.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc頓服開始日.DataPropertyName = "TSdate"
        Me.dgc頓服開始日.HeaderText = "頓服開始日"
        Me.dgc頓服開始日.Name = "dgc頓服開始日"
        Me.dgc頓服開始日.ReadOnly = True
        Me.dgc頓服開始日.Width = 113
        '
        'dgc頓服終了日
        '
        Me.dgc頓服終了日.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc頓服終了日.DataPropertyName = "TEdate"
        Me.dgc頓服終了日.HeaderText = "頓服終了日"
        Me.dgc頓服終了日.Name = "dgc頓服終了日"
        Me.dgc頓服終了日.ReadOnly = True
        Me.dgc頓服終了日.Width = 113
        '
        'dgc頓服回数
        '
        Me.dgc頓服回数.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgc頓服回数.DataPropertyName = "Kaisu"
        Me.dgc頓服回数.HeaderText = "頓服回数"
        Me.dgc頓服回数.Name = "dgc頓服回数"
        Me.dgc頓服回数.ReadOnly = True
        Me.dgc頓服回数.Width = 97
        '
        'dgcCreateOPCD
        '
        Me.dgcCreateOPCD.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcCreateOPCD.DataPropertyName = "CreateOPCD"
        Me.dgcCreateOPCD.HeaderText = "CreateOPCD"
        Me.dgcCreateOPCD.Name = "dgcCreateOPCD"
        Me.dgcCreateOPCD.ReadOnly = True
        Me.dgcCreateOPCD.Width = 122
        '
        'dgcLastUpdateOPCD
        '
        Me.dgcLastUpdateOPCD.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcLastUpdateOPCD.DataPropertyName = "LastUpdateOPCD"
        Me.dgcLastUpdateOPCD.HeaderText = "LastUpdateOPCD"
        Me.dgcLastUpdateOPCD.Name = "dgcLastUpdateOPCD"
        Me.dgcLastUpdateOPCD.ReadOnly = True
        Me.dgcLastUpdateOPCD.Width = 153
        '
        'dgc施設特記事項
        '
        Me.dgc施設特記事項.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgc施設特記事項.DataPropertyName = "TokkiJiko"
        Me.dgc施設特記事項.HeaderText = "施設特記事項"
        Me.dgc施設特記事項.MinimumWidth = 50
        Me.dgc施設特記事項.Name = "dgc施設特記事項"
        Me.dgc施設特記事項.ReadOnly = True
        '
        'dgc薬局特記事項
        '
        Me.dgc薬局特記事項.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgc薬局特記事項.DataPropertyName = "TokkiJikoY"
        Me.dgc薬局特記事項.HeaderText = "薬局特記事項"
        Me.dgc薬局特記事項.MinimumWidth = 50
        Me.dgc薬局特記事項.Name = "dgc薬局特記事項"
        Me.dgc薬局特記事項.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(122, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 12)
        Me.Label3.TabIndex = 1336
        Me.Label3.Text = "フィルターは、未作成"
        '
        'FrmDebugYakujoIchiran
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1340, 661)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.gccCmfFilter)
        Me.Controls.Add(Me.dgvIchiran)
        Me.Controls.Add(Me.tbxApiUrl)
        Me.Controls.Add(Me.chkUseDummyData)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.gccDteTaisyoDate)
        Me.Controls.Add(Me.CtmGroupBox1)
        Me.Controls.Add(Me.UscRiyousyaInfo)
        Me.Controls.Add(Me.btnYakujo)
        Me.Controls.Add(Me.btnBack)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmDebugYakujoIchiran"
        Me.Text = "薬情書一覧"
        Me.gccCmfFilter.ContentPanel.ResumeLayout(False)
        CType(Me.gccCmfFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccCmfFilter.ResumeLayout(False)
        Me.gccCntFilter.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.dgvIchiran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bdsIchiran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccDteTaisyoDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccDteFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CtmGroupBox1.ResumeLayout(False)
        Me.CtmGroupBox1.PerformLayout()
        CType(Me.gccDteTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvIchiran As DataGridView
    Friend WithEvents gccLblFilterCtrllName As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents CtmDataGridViewButtonColumnEx1 As PharmaLibClient.CtmDataGridViewButtonColumnEx
    Friend WithEvents CtmDataGridViewButtonColumnEx2 As PharmaLibClient.CtmDataGridViewButtonColumnEx
    Friend WithEvents CtmDataGridViewButtonColumnEx3 As PharmaLibClient.CtmDataGridViewButtonColumnEx
    Friend WithEvents CtmDataGridViewButtonColumnEx4 As PharmaLibClient.CtmDataGridViewButtonColumnEx
    Friend WithEvents gccCmfFilter As GrapeCity.Win.Containers.GcComboFrame
    Friend WithEvents gccCntFilter As GrapeCity.Win.Containers.GcContainer
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents cmbFilterCtrlType As ComboBox
    Friend WithEvents gccLblFilterCtrllType As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccDdbFilter As GrapeCity.Win.Common.DropDownButton
    Friend WithEvents bdsIchiran As BindingSource
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents tbxFilterCtrlName As TextBox
    Friend WithEvents rdoFilterCtrlName As RadioButton
    Friend WithEvents rdoFilterCtrlType As RadioButton
    Friend WithEvents gccLblFilter As GrapeCity.Win.Buttons.GcLabel
    Public WithEvents btnBack As Button
    Friend WithEvents UscRiyousyaInfo As PharmaLibClient.UscRiyousyaInfo
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents gccDteFrom As GrapeCity.Win.Editors.GcDate
    Friend WithEvents DropDownButton2 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents gccDteTo As GrapeCity.Win.Editors.GcDate
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents CtmGroupBox1 As PharmaLibClient.CtmGroupBox
    Friend WithEvents Label1 As Label
    Public WithEvents btnYakujo As Button
    Public WithEvents btnPeriod As Button
    Friend WithEvents gccDteTaisyoDate As GrapeCity.Win.Editors.GcDate
    Friend WithEvents DropDownButton3 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents Label2 As Label
    Friend WithEvents chkUseDummyData As CheckBox
    Friend WithEvents tbxApiUrl As TextBox
    Friend WithEvents dgcNo As DataGridViewTextBoxColumn
    Friend WithEvents dgcKey As DataGridViewTextBoxColumn
    Friend WithEvents dgc薬情書番号 As DataGridViewTextBoxColumn
    Friend WithEvents dgc処方箋発行日 As DataGridViewTextBoxColumn
    Friend WithEvents dgc処方日 As DataGridViewTextBoxColumn
    Friend WithEvents dgc処方有効終了日 As DataGridViewTextBoxColumn
    Friend WithEvents dgc服薬開始日 As DataGridViewTextBoxColumn
    Friend WithEvents dgc服薬終了日 As DataGridViewTextBoxColumn
    Friend WithEvents dgc処方日数 As DataGridViewTextBoxColumn
    Friend WithEvents dgc定期 As DataGridViewCheckBoxColumn
    Friend WithEvents dgc外用開始日 As DataGridViewTextBoxColumn
    Friend WithEvents dgc外用終了日 As DataGridViewTextBoxColumn
    Friend WithEvents dgc頓服開始日 As DataGridViewTextBoxColumn
    Friend WithEvents dgc頓服終了日 As DataGridViewTextBoxColumn
    Friend WithEvents dgc頓服回数 As DataGridViewTextBoxColumn
    Friend WithEvents dgcCreateOPCD As DataGridViewTextBoxColumn
    Friend WithEvents dgcLastUpdateOPCD As DataGridViewTextBoxColumn
    Friend WithEvents dgc施設特記事項 As DataGridViewTextBoxColumn
    Friend WithEvents dgc薬局特記事項 As DataGridViewTextBoxColumn
    Friend WithEvents Label3 As Label
End Class
