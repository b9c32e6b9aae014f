Partial Class FS1100
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblSort = New System.Windows.Forms.Label()
        Me.cmbSort = New System.Windows.Forms.ComboBox()
        Me.lblHanrei = New System.Windows.Forms.Label()
        Me.btnCalender = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.ttpLongPopDelay = New System.Windows.Forms.ToolTip(Me.components)
        Me.dgvIchiran = New PharmaLibClient.CtmMergeHeaderDataGridView()
        Me.uscKanaFilter1 = New PharmaLibClient.UscKanaFilter()
        Me.uscPager1 = New PharmaLibClient.UscPager()
        Me.uscDateChanger1 = New PharmaLibClient.UscDateChanger()
        Me.btnContactIchiran = New System.Windows.Forms.Button()
        Me.btnFukuyakuInput = New System.Windows.Forms.Button()
        Me.pnlButtonsForSelected = New System.Windows.Forms.Panel()
        Me.dgc利用者コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc居室名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc入居者名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc薬情書部数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_起床時 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_朝食_前 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_朝食_直前 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_朝食_間 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_朝食_直後 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_朝食_後 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_朝食_他 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_昼食_前 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_昼食_直前 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_昼食_間 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_昼食_直後 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_昼食_後 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_昼食_他 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_夕食_前 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_夕食_直前 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_夕食_間 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_夕食_直後 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_夕食_後 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_夕食_他 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_寝る前 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc内服_その他 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc対応メモ = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.dgc施設内連絡事項 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc連絡事項StoY = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.dgc連絡事項YtoS = New PharmaLibClient.CtmDataGridViewButtonColumnEx()
        Me.dgc処方薬局数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvIchiran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtonsForSelected.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth.Location = New System.Drawing.Point(30, 6)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(76, 19)
        Me.lblMonth.TabIndex = 3
        Me.lblMonth.Text = "年月日："
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(498, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(303, 24)
        Me.lblTitle.TabIndex = 4
        Me.lblTitle.Text = "服 薬 時 点  (入 居 者 一 覧)"
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = My.Resources.Resources.BtnIcon_ToBack
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(29, 620)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 200
        Me.btnBack.Text = "戻　る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'lblSort
        '
        Me.lblSort.AutoSize = True
        Me.lblSort.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSort.Location = New System.Drawing.Point(940, 47)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(78, 19)
        Me.lblSort.TabIndex = 1016
        Me.lblSort.Text = "並べ替え"
        '
        'cmbSort
        '
        Me.cmbSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSort.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSort.FormattingEnabled = True
        Me.cmbSort.Items.AddRange(New Object() {"コード", "居室", "入居者名", "処方箋発行日", "残薬日"})
        Me.cmbSort.Location = New System.Drawing.Point(1016, 44)
        Me.cmbSort.Name = "cmbSort"
        Me.cmbSort.Size = New System.Drawing.Size(209, 24)
        Me.cmbSort.TabIndex = 130
        '
        'lblHanrei
        '
        Me.lblHanrei.AutoSize = True
        Me.lblHanrei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHanrei.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblHanrei.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHanrei.Location = New System.Drawing.Point(1017, 3)
        Me.lblHanrei.Name = "lblHanrei"
        Me.lblHanrei.Size = New System.Drawing.Size(295, 34)
        Me.lblHanrei.TabIndex = 1018
        Me.lblHanrei.Text = "凡例　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "服薬　〇/◎　　内服済　●/▲　　中止　×"
        Me.lblHanrei.Visible = False
        '
        'btnCalender
        '
        Me.btnCalender.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCalender.Image = My.Resources.Resources.BtnIcon_Calender
        Me.btnCalender.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalender.Location = New System.Drawing.Point(336, 1)
        Me.btnCalender.Name = "btnCalender"
        Me.btnCalender.Size = New System.Drawing.Size(95, 30)
        Me.btnCalender.TabIndex = 110
        Me.btnCalender.Text = "   カレンダー"
        Me.btnCalender.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(1284, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 1025
        Me.Label1.Text = "×"
        Me.Label1.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPrint.Image = My.Resources.Resources.BtnIcon_Print
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(1210, 620)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 40)
        Me.btnPrint.TabIndex = 210
        Me.btnPrint.Text = " 印　刷"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'ttpLongPopDelay
        '
        Me.ttpLongPopDelay.AutoPopDelay = 30000
        Me.ttpLongPopDelay.InitialDelay = 500
        Me.ttpLongPopDelay.ReshowDelay = 100
        '
        'dgvIchiran
        '
        Me.dgvIchiran.AllowUserToAddRows = False
        Me.dgvIchiran.AllowUserToDeleteRows = False
        Me.dgvIchiran.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIchiran.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvIchiran.ColumnHeadersHeight = 60
        Me.dgvIchiran.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvIchiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgc利用者コード, Me.dgcNumber, Me.dgc居室名, Me.dgc入居者名, Me.dgc薬情書部数, Me.dgc内服_起床時, Me.dgc内服_朝食_前, Me.dgc内服_朝食_直前, Me.dgc内服_朝食_間, Me.dgc内服_朝食_直後, Me.dgc内服_朝食_後, Me.dgc内服_朝食_他, Me.dgc内服_昼食_前, Me.dgc内服_昼食_直前, Me.dgc内服_昼食_間, Me.dgc内服_昼食_直後, Me.dgc内服_昼食_後, Me.dgc内服_昼食_他, Me.dgc内服_夕食_前, Me.dgc内服_夕食_直前, Me.dgc内服_夕食_間, Me.dgc内服_夕食_直後, Me.dgc内服_夕食_後, Me.dgc内服_夕食_他, Me.dgc内服_寝る前, Me.dgc内服_その他, Me.dgc対応メモ, Me.dgc施設内連絡事項, Me.dgc連絡事項StoY, Me.dgc連絡事項YtoS, Me.dgc処方薬局数})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvIchiran.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvIchiran.HeaderRowCount = 2
        Me.dgvIchiran.Location = New System.Drawing.Point(33, 78)
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(247, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(153, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(205, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIchiran.MergeHeaders.Add(New PharmaLibClient.CtmMergeHeaderDataGridView.ClsMergeHeader(0, 6, 11, "朝食", DataGridViewCellStyle3))
        Me.dgvIchiran.MergeHeaders.Add(New PharmaLibClient.CtmMergeHeaderDataGridView.ClsMergeHeader(0, 12, 17, "昼食", DataGridViewCellStyle4))
        Me.dgvIchiran.MergeHeaders.Add(New PharmaLibClient.CtmMergeHeaderDataGridView.ClsMergeHeader(0, 18, 23, "夕食", DataGridViewCellStyle5))
        Me.dgvIchiran.MergeHeaders.Add(New PharmaLibClient.CtmMergeHeaderDataGridView.ClsMergeHeader(0, 27, 29, "連絡事項", DataGridViewCellStyle6))
        Me.dgvIchiran.MultiSelect = False
        Me.dgvIchiran.Name = "dgvIchiran"
        Me.dgvIchiran.RowHeadersVisible = False
        Me.dgvIchiran.RowHeadersWidth = 38
        Me.dgvIchiran.RowTemplate.Height = 36
        Me.dgvIchiran.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dgvIchiran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvIchiran.Size = New System.Drawing.Size(1279, 500)
        Me.dgvIchiran.TabIndex = 1027
        '
        'uscKanaFilter1
        '
        Me.uscKanaFilter1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.uscKanaFilter1.Location = New System.Drawing.Point(29, 30)
        Me.uscKanaFilter1.Margin = New System.Windows.Forms.Padding(0)
        Me.uscKanaFilter1.Name = "uscKanaFilter1"
        Me.uscKanaFilter1.Size = New System.Drawing.Size(864, 45)
        Me.uscKanaFilter1.TabIndex = 120
        '
        'uscPager1
        '
        Me.uscPager1.Location = New System.Drawing.Point(422, 620)
        Me.uscPager1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.uscPager1.Name = "uscPager1"
        Me.uscPager1.NowPage = 0
        Me.uscPager1.RecordCount = 0
        Me.uscPager1.RecordsPerPage = 12
        Me.uscPager1.Size = New System.Drawing.Size(500, 40)
        Me.uscPager1.TabIndex = 150
        '
        'uscDateChanger1
        '
        Me.uscDateChanger1.CurrentDate = New Date(2018, 3, 25, 0, 0, 0, 0)
        Me.uscDateChanger1.FormatMode = PharmaLibClient.UscDateChanger.EnmFormatMode.Default
        Me.uscDateChanger1.Location = New System.Drawing.Point(105, 4)
        Me.uscDateChanger1.Margin = New System.Windows.Forms.Padding(0)
        Me.uscDateChanger1.Name = "uscDateChanger1"
        Me.uscDateChanger1.Size = New System.Drawing.Size(225, 26)
        Me.uscDateChanger1.TabIndex = 100
        '
        'btnContactIchiran
        '
        Me.btnContactIchiran.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnContactIchiran.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnContactIchiran.Location = New System.Drawing.Point(110, 3)
        Me.btnContactIchiran.Name = "btnContactIchiran"
        Me.btnContactIchiran.Size = New System.Drawing.Size(140, 30)
        Me.btnContactIchiran.TabIndex = 10048
        Me.btnContactIchiran.Text = "連絡事項一覧"
        Me.btnContactIchiran.UseVisualStyleBackColor = True
        '
        'btnFukuyakuInput
        '
        Me.btnFukuyakuInput.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFukuyakuInput.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFukuyakuInput.Location = New System.Drawing.Point(4, 3)
        Me.btnFukuyakuInput.Name = "btnFukuyakuInput"
        Me.btnFukuyakuInput.Size = New System.Drawing.Size(100, 30)
        Me.btnFukuyakuInput.TabIndex = 10047
        Me.btnFukuyakuInput.Text = "入力"
        Me.btnFukuyakuInput.UseVisualStyleBackColor = True
        '
        'pnlButtonsForSelected
        '
        Me.pnlButtonsForSelected.AutoSize = True
        Me.pnlButtonsForSelected.Controls.Add(Me.btnContactIchiran)
        Me.pnlButtonsForSelected.Controls.Add(Me.btnFukuyakuInput)
        Me.pnlButtonsForSelected.Location = New System.Drawing.Point(1059, 580)
        Me.pnlButtonsForSelected.Name = "pnlButtonsForSelected"
        Me.pnlButtonsForSelected.Size = New System.Drawing.Size(253, 36)
        Me.pnlButtonsForSelected.TabIndex = 10053
        '
        'dgc利用者コード
        '
        Me.dgc利用者コード.DataPropertyName = "RiyouCD"
        Me.dgc利用者コード.HeaderText = "利用者CD"
        Me.dgc利用者コード.Name = "dgc利用者コード"
        Me.dgc利用者コード.ReadOnly = True
        Me.dgc利用者コード.Visible = False
        '
        'dgcNumber
        '
        Me.dgcNumber.DataPropertyName = "DispNo"
        Me.dgcNumber.HeaderText = "No"
        Me.dgcNumber.Name = "dgcNumber"
        Me.dgcNumber.ReadOnly = True
        Me.dgcNumber.Width = 30
        '
        'dgc居室名
        '
        Me.dgc居室名.DataPropertyName = "RoomNm"
        Me.dgc居室名.HeaderText = "居室名"
        Me.dgc居室名.Name = "dgc居室名"
        Me.dgc居室名.ReadOnly = True
        Me.dgc居室名.Width = 58
        '
        'dgc入居者名
        '
        Me.dgc入居者名.DataPropertyName = "DispRiyouKanaNm"
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgc入居者名.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgc入居者名.HeaderText = "入居者名"
        Me.dgc入居者名.Name = "dgc入居者名"
        Me.dgc入居者名.ReadOnly = True
        Me.dgc入居者名.Width = 115
        '
        'dgc薬情書部数
        '
        Me.dgc薬情書部数.DataPropertyName = "YakujoCnt"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc薬情書部数.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgc薬情書部数.HeaderText = "薬情書" & Global.Microsoft.VisualBasic.ChrW(13) & "部数"
        Me.dgc薬情書部数.Name = "dgc薬情書部数"
        Me.dgc薬情書部数.ReadOnly = True
        Me.dgc薬情書部数.Width = 50
        '
        'dgc内服_起床時
        '
        Me.dgc内服_起床時.DataPropertyName = "DispFJiten起床時"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_起床時.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgc内服_起床時.HeaderText = "起" & Global.Microsoft.VisualBasic.ChrW(13) & "床" & Global.Microsoft.VisualBasic.ChrW(13) & "時"
        Me.dgc内服_起床時.Name = "dgc内服_起床時"
        Me.dgc内服_起床時.ReadOnly = True
        Me.dgc内服_起床時.Width = 30
        '
        'dgc内服_朝食_前
        '
        Me.dgc内服_朝食_前.DataPropertyName = "DispFJiten朝食_前"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_朝食_前.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgc内服_朝食_前.HeaderText = "前"
        Me.dgc内服_朝食_前.Name = "dgc内服_朝食_前"
        Me.dgc内服_朝食_前.ReadOnly = True
        Me.dgc内服_朝食_前.Width = 30
        '
        'dgc内服_朝食_直前
        '
        Me.dgc内服_朝食_直前.DataPropertyName = "DispFJiten朝食_直前"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_朝食_直前.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgc内服_朝食_直前.HeaderText = "直" & Global.Microsoft.VisualBasic.ChrW(13) & "前"
        Me.dgc内服_朝食_直前.Name = "dgc内服_朝食_直前"
        Me.dgc内服_朝食_直前.ReadOnly = True
        Me.dgc内服_朝食_直前.Width = 30
        '
        'dgc内服_朝食_間
        '
        Me.dgc内服_朝食_間.DataPropertyName = "DispFJiten朝食_間"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_朝食_間.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgc内服_朝食_間.HeaderText = "間"
        Me.dgc内服_朝食_間.Name = "dgc内服_朝食_間"
        Me.dgc内服_朝食_間.ReadOnly = True
        Me.dgc内服_朝食_間.Width = 30
        '
        'dgc内服_朝食_直後
        '
        Me.dgc内服_朝食_直後.DataPropertyName = "DispFJiten朝食_直後"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_朝食_直後.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgc内服_朝食_直後.HeaderText = "直" & Global.Microsoft.VisualBasic.ChrW(13) & "後"
        Me.dgc内服_朝食_直後.Name = "dgc内服_朝食_直後"
        Me.dgc内服_朝食_直後.ReadOnly = True
        Me.dgc内服_朝食_直後.Width = 30
        '
        'dgc内服_朝食_後
        '
        Me.dgc内服_朝食_後.DataPropertyName = "DispFJiten朝食_後"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_朝食_後.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgc内服_朝食_後.HeaderText = "後"
        Me.dgc内服_朝食_後.Name = "dgc内服_朝食_後"
        Me.dgc内服_朝食_後.ReadOnly = True
        Me.dgc内服_朝食_後.Width = 30
        '
        'dgc内服_朝食_他
        '
        Me.dgc内服_朝食_他.DataPropertyName = "DispFJiten朝食_他"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_朝食_他.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgc内服_朝食_他.HeaderText = "他"
        Me.dgc内服_朝食_他.Name = "dgc内服_朝食_他"
        Me.dgc内服_朝食_他.ReadOnly = True
        Me.dgc内服_朝食_他.Width = 30
        '
        'dgc内服_昼食_前
        '
        Me.dgc内服_昼食_前.DataPropertyName = "DispFJiten昼食_前"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_昼食_前.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgc内服_昼食_前.HeaderText = "前"
        Me.dgc内服_昼食_前.Name = "dgc内服_昼食_前"
        Me.dgc内服_昼食_前.ReadOnly = True
        Me.dgc内服_昼食_前.Width = 30
        '
        'dgc内服_昼食_直前
        '
        Me.dgc内服_昼食_直前.DataPropertyName = "DispFJiten昼食_直前"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_昼食_直前.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgc内服_昼食_直前.HeaderText = "直" & Global.Microsoft.VisualBasic.ChrW(13) & "前"
        Me.dgc内服_昼食_直前.Name = "dgc内服_昼食_直前"
        Me.dgc内服_昼食_直前.ReadOnly = True
        Me.dgc内服_昼食_直前.Width = 30
        '
        'dgc内服_昼食_間
        '
        Me.dgc内服_昼食_間.DataPropertyName = "DispFJiten昼食_間"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_昼食_間.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgc内服_昼食_間.HeaderText = "間"
        Me.dgc内服_昼食_間.Name = "dgc内服_昼食_間"
        Me.dgc内服_昼食_間.ReadOnly = True
        Me.dgc内服_昼食_間.Width = 30
        '
        'dgc内服_昼食_直後
        '
        Me.dgc内服_昼食_直後.DataPropertyName = "DispFJiten昼食_直後"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_昼食_直後.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgc内服_昼食_直後.HeaderText = "直" & Global.Microsoft.VisualBasic.ChrW(13) & "後"
        Me.dgc内服_昼食_直後.Name = "dgc内服_昼食_直後"
        Me.dgc内服_昼食_直後.ReadOnly = True
        Me.dgc内服_昼食_直後.Width = 30
        '
        'dgc内服_昼食_後
        '
        Me.dgc内服_昼食_後.DataPropertyName = "DispFJiten昼食_後"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_昼食_後.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgc内服_昼食_後.HeaderText = "後"
        Me.dgc内服_昼食_後.Name = "dgc内服_昼食_後"
        Me.dgc内服_昼食_後.ReadOnly = True
        Me.dgc内服_昼食_後.Width = 30
        '
        'dgc内服_昼食_他
        '
        Me.dgc内服_昼食_他.DataPropertyName = "DispFJiten昼食_他"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_昼食_他.DefaultCellStyle = DataGridViewCellStyle21
        Me.dgc内服_昼食_他.HeaderText = "他"
        Me.dgc内服_昼食_他.Name = "dgc内服_昼食_他"
        Me.dgc内服_昼食_他.ReadOnly = True
        Me.dgc内服_昼食_他.Width = 30
        '
        'dgc内服_夕食_前
        '
        Me.dgc内服_夕食_前.DataPropertyName = "DispFJiten夕食_前"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_夕食_前.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgc内服_夕食_前.HeaderText = "前"
        Me.dgc内服_夕食_前.Name = "dgc内服_夕食_前"
        Me.dgc内服_夕食_前.ReadOnly = True
        Me.dgc内服_夕食_前.Width = 30
        '
        'dgc内服_夕食_直前
        '
        Me.dgc内服_夕食_直前.DataPropertyName = "DispFJiten夕食_直前"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_夕食_直前.DefaultCellStyle = DataGridViewCellStyle23
        Me.dgc内服_夕食_直前.HeaderText = "直" & Global.Microsoft.VisualBasic.ChrW(13) & "前"
        Me.dgc内服_夕食_直前.Name = "dgc内服_夕食_直前"
        Me.dgc内服_夕食_直前.ReadOnly = True
        Me.dgc内服_夕食_直前.Width = 30
        '
        'dgc内服_夕食_間
        '
        Me.dgc内服_夕食_間.DataPropertyName = "DispFJiten夕食_間"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_夕食_間.DefaultCellStyle = DataGridViewCellStyle24
        Me.dgc内服_夕食_間.HeaderText = "間"
        Me.dgc内服_夕食_間.Name = "dgc内服_夕食_間"
        Me.dgc内服_夕食_間.ReadOnly = True
        Me.dgc内服_夕食_間.Width = 30
        '
        'dgc内服_夕食_直後
        '
        Me.dgc内服_夕食_直後.DataPropertyName = "DispFJiten夕食_直後"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_夕食_直後.DefaultCellStyle = DataGridViewCellStyle25
        Me.dgc内服_夕食_直後.HeaderText = "直" & Global.Microsoft.VisualBasic.ChrW(13) & "後"
        Me.dgc内服_夕食_直後.Name = "dgc内服_夕食_直後"
        Me.dgc内服_夕食_直後.ReadOnly = True
        Me.dgc内服_夕食_直後.Width = 30
        '
        'dgc内服_夕食_後
        '
        Me.dgc内服_夕食_後.DataPropertyName = "DispFJiten夕食_後"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_夕食_後.DefaultCellStyle = DataGridViewCellStyle26
        Me.dgc内服_夕食_後.HeaderText = "後"
        Me.dgc内服_夕食_後.Name = "dgc内服_夕食_後"
        Me.dgc内服_夕食_後.ReadOnly = True
        Me.dgc内服_夕食_後.Width = 30
        '
        'dgc内服_夕食_他
        '
        Me.dgc内服_夕食_他.DataPropertyName = "DispFJiten夕食_他"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_夕食_他.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgc内服_夕食_他.HeaderText = "他"
        Me.dgc内服_夕食_他.Name = "dgc内服_夕食_他"
        Me.dgc内服_夕食_他.ReadOnly = True
        Me.dgc内服_夕食_他.Width = 30
        '
        'dgc内服_寝る前
        '
        Me.dgc内服_寝る前.DataPropertyName = "DispFJiten寝る前"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_寝る前.DefaultCellStyle = DataGridViewCellStyle28
        Me.dgc内服_寝る前.HeaderText = "寝" & Global.Microsoft.VisualBasic.ChrW(13) & "る" & Global.Microsoft.VisualBasic.ChrW(13) & "前"
        Me.dgc内服_寝る前.Name = "dgc内服_寝る前"
        Me.dgc内服_寝る前.ReadOnly = True
        Me.dgc内服_寝る前.Width = 30
        '
        'dgc内服_その他
        '
        Me.dgc内服_その他.DataPropertyName = "DispFJitenその他"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc内服_その他.DefaultCellStyle = DataGridViewCellStyle29
        Me.dgc内服_その他.HeaderText = "そ" & Global.Microsoft.VisualBasic.ChrW(13) & "の" & Global.Microsoft.VisualBasic.ChrW(13) & "他"
        Me.dgc内服_その他.Name = "dgc内服_その他"
        Me.dgc内服_その他.ReadOnly = True
        Me.dgc内服_その他.Width = 30
        '
        'dgc対応メモ
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold)
        Me.dgc対応メモ.DefaultCellStyle = DataGridViewCellStyle30
        Me.dgc対応メモ.HeaderText = "対応メモ"
        Me.dgc対応メモ.Name = "dgc対応メモ"
        Me.dgc対応メモ.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgc対応メモ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgc対応メモ.Text = "参照"
        Me.dgc対応メモ.UseColumnTextForButtonValue = True
        Me.dgc対応メモ.Width = 54
        '
        'dgc施設内連絡事項
        '
        Me.dgc施設内連絡事項.DataPropertyName = "NReJikou"
        Me.dgc施設内連絡事項.HeaderText = "施設内"
        Me.dgc施設内連絡事項.Name = "dgc施設内連絡事項"
        Me.dgc施設内連絡事項.ReadOnly = True
        Me.dgc施設内連絡事項.Width = 216
        '
        'dgc連絡事項StoY
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgc連絡事項StoY.DefaultCellStyle = DataGridViewCellStyle31
        Me.dgc連絡事項StoY.HeaderText = "施設    " & Global.Microsoft.VisualBasic.ChrW(13) & "→薬局"
        Me.dgc連絡事項StoY.Name = "dgc連絡事項StoY"
        Me.dgc連絡事項StoY.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgc連絡事項StoY.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgc連絡事項StoY.Text = "参照"
        Me.dgc連絡事項StoY.UseColumnTextForButtonValue = True
        Me.dgc連絡事項StoY.Width = 54
        '
        'dgc連絡事項YtoS
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgc連絡事項YtoS.DefaultCellStyle = DataGridViewCellStyle32
        Me.dgc連絡事項YtoS.HeaderText = "薬局    " & Global.Microsoft.VisualBasic.ChrW(13) & "→施設"
        Me.dgc連絡事項YtoS.Name = "dgc連絡事項YtoS"
        Me.dgc連絡事項YtoS.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgc連絡事項YtoS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.dgc連絡事項YtoS.Text = "参照"
        Me.dgc連絡事項YtoS.UseColumnTextForButtonValue = True
        Me.dgc連絡事項YtoS.Width = 54
        '
        'dgc処方薬局数
        '
        Me.dgc処方薬局数.DataPropertyName = "YakkyokuNum"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc処方薬局数.DefaultCellStyle = DataGridViewCellStyle33
        Me.dgc処方薬局数.HeaderText = "処方" & Global.Microsoft.VisualBasic.ChrW(13) & "薬局数"
        Me.dgc処方薬局数.Name = "dgc処方薬局数"
        Me.dgc処方薬局数.ReadOnly = True
        Me.dgc処方薬局数.Visible = False
        Me.dgc処方薬局数.Width = 50
        '
        'FS1100
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1340, 661)
        Me.Controls.Add(Me.pnlButtonsForSelected)
        Me.Controls.Add(Me.dgvIchiran)
        Me.Controls.Add(Me.uscKanaFilter1)
        Me.Controls.Add(Me.uscPager1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCalender)
        Me.Controls.Add(Me.lblHanrei)
        Me.Controls.Add(Me.cmbSort)
        Me.Controls.Add(Me.lblSort)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblMonth)
        Me.Controls.Add(Me.uscDateChanger1)
        Me.KeyPreview = True
        Me.Name = "FS1100"
        Me.Text = "服薬時点（入居者一覧）"
        CType(Me.dgvIchiran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtonsForSelected.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
