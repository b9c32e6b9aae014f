Partial Class FS1400
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''Designer InitializeComponent
    '''</summary>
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
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblSort = New System.Windows.Forms.Label()
        Me.cmbSortContact = New System.Windows.Forms.ComboBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnCalender = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblPeriodCaption = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblPeriodo = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccShortcut = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.ttpLongPopDelay = New System.Windows.Forms.ToolTip(Me.components)
        Me.gccTabDgv = New GrapeCity.Win.Containers.GcTabControl()
        Me.gccTpgDgvContact = New GrapeCity.Win.Containers.GcTabPage()
        Me.gccTblDgvContact = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.gccTcl1DgvContact = New GrapeCity.Win.Containers.TableColumn()
        Me.gccTrw1DgvContact = New GrapeCity.Win.Containers.TableRow()
        Me.gccTrw2DgvContact = New GrapeCity.Win.Containers.TableRow()
        Me.gbxFilterContact = New System.Windows.Forms.GroupBox()
        Me.btnFilterOffContact = New System.Windows.Forms.Button()
        Me.tblFilterLastUpdateOPNameS_Contact = New System.Windows.Forms.TableLayoutPanel()
        Me.gccLblFilterLastUpdateOPNameS_Contact = New GrapeCity.Win.Buttons.GcLabel()
        Me.cmbFilterLastUpdateOPNameS_Contact = New System.Windows.Forms.ComboBox()
        Me.dgvIchiranContact = New PharmaLibClient.CtmDataGridViewEx()
        Me.dgc施設内_連番 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc施設内_年月日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc施設内_最終更新オペレータ名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc施設内_連絡テキスト = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gccTpgDgvCollabo = New GrapeCity.Win.Containers.GcTabPage()
        Me.gccTblDgvCollabo = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.gccTcl1DgvCollabo = New GrapeCity.Win.Containers.TableColumn()
        Me.gccTrw1DgvCollabo = New GrapeCity.Win.Containers.TableRow()
        Me.gccTrw2DgvCollabo = New GrapeCity.Win.Containers.TableRow()
        Me.dgvIchiranCollabo = New PharmaLibClient.CtmMergeHeaderDataGridView()
        Me.dgc連携_連番 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc連携_年月日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc連携_薬情書番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc連携_施設_最終更新オペレータ名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc連携_施設_連絡テキスト = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc連携_薬局名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc連携_薬局_最終更新オペレータ名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc連携_薬局_連絡テキスト = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbxFilterCollabo = New System.Windows.Forms.GroupBox()
        Me.btnFilterOffCollabo = New System.Windows.Forms.Button()
        Me.tblFilterLastUpdateOPNameY_Collabo = New System.Windows.Forms.TableLayoutPanel()
        Me.gccLblFilterLastUpdateOPNameY_Collabo = New GrapeCity.Win.Buttons.GcLabel()
        Me.cmbFilterLastUpdateOPNameY_Collabo = New System.Windows.Forms.ComboBox()
        Me.tblFilterLastUpdateOPNameS_Collabo = New System.Windows.Forms.TableLayoutPanel()
        Me.gccLblFilterLastUpdateOPNameS_Collabo = New GrapeCity.Win.Buttons.GcLabel()
        Me.cmbFilterLastUpdateOPNameS_Collabo = New System.Windows.Forms.ComboBox()
        Me.tblFilterYakujoNumberCollabo = New System.Windows.Forms.TableLayoutPanel()
        Me.gccLblFilterYakujoNumberCollabo = New GrapeCity.Win.Buttons.GcLabel()
        Me.cmbFilterYakujoNumberCollabo = New System.Windows.Forms.ComboBox()
        Me.tblFilterYakkyokuNameCollabo = New System.Windows.Forms.TableLayoutPanel()
        Me.gccLblFilterYakkyokuNameCollabo = New GrapeCity.Win.Buttons.GcLabel()
        Me.cmbFilterYakkyokuNameCollabo = New System.Windows.Forms.ComboBox()
        Me.gccTpgDgvTokki = New GrapeCity.Win.Containers.GcTabPage()
        Me.gccTblDgvTokki = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.gccTcl1DgvTokki = New GrapeCity.Win.Containers.TableColumn()
        Me.gccTrw1DgvTokki = New GrapeCity.Win.Containers.TableRow()
        Me.gccTrw2DgvTokki = New GrapeCity.Win.Containers.TableRow()
        Me.gbxFilterTokki = New System.Windows.Forms.GroupBox()
        Me.btnFilterOffTokki = New System.Windows.Forms.Button()
        Me.tblFilterLastUpdateOPNameY_Tokki = New System.Windows.Forms.TableLayoutPanel()
        Me.gccLblFilterLastUpdateOPNameY_Tokki = New GrapeCity.Win.Buttons.GcLabel()
        Me.cmbFilterLastUpdateOPNameY_Tokki = New System.Windows.Forms.ComboBox()
        Me.tblFilterLastUpdateOPNameS_Tokki = New System.Windows.Forms.TableLayoutPanel()
        Me.gccLblFilterLastUpdateOPNameS_Tokki = New GrapeCity.Win.Buttons.GcLabel()
        Me.cmbFilterLastUpdateOPNameS_Tokki = New System.Windows.Forms.ComboBox()
        Me.tblFilterYakujoNumberTokki = New System.Windows.Forms.TableLayoutPanel()
        Me.gccLblFilterYakujoNumberTokki = New GrapeCity.Win.Buttons.GcLabel()
        Me.cmbFilterYakujoNumberTokki = New System.Windows.Forms.ComboBox()
        Me.tblFilterYakkyokuNameTokki = New System.Windows.Forms.TableLayoutPanel()
        Me.gccLblFilterYakkyokuNameTokki = New GrapeCity.Win.Buttons.GcLabel()
        Me.cmbFilterYakkyokuNameTokki = New System.Windows.Forms.ComboBox()
        Me.dgvIchiranTokki = New PharmaLibClient.CtmMergeHeaderDataGridView()
        Me.dgc特記_連番 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc特記_年月日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc特記_薬情書番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc特記_施設_最終更新オペレータ名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc特記_施設_薬情特記 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc特記_薬局名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc特記_薬局_最終更新オペレータ名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgc特記_薬局_薬情特記 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gccTabPager = New GrapeCity.Win.Containers.GcTabControl()
        Me.gccTpgPagerContact = New GrapeCity.Win.Containers.GcTabPage()
        Me.uscPagerContact = New PharmaLibClient.UscPager()
        Me.gccTabPagePagerCollabo = New GrapeCity.Win.Containers.GcTabPage()
        Me.uscPagerCollabo = New PharmaLibClient.UscPager()
        Me.gccTpgPagerTokki = New GrapeCity.Win.Containers.GcTabPage()
        Me.uscPagerTokki = New PharmaLibClient.UscPager()
        Me.gccTabSort = New GrapeCity.Win.Containers.GcTabControl()
        Me.gccTpgSortContact = New GrapeCity.Win.Containers.GcTabPage()
        Me.gccTpgSortCollabo = New GrapeCity.Win.Containers.GcTabPage()
        Me.cmbSortCollabo = New System.Windows.Forms.ComboBox()
        Me.gccTpgSortTokki = New GrapeCity.Win.Containers.GcTabPage()
        Me.cmbSortTokki = New System.Windows.Forms.ComboBox()
        Me.lblMemoForDevelop = New System.Windows.Forms.Label()
        Me.uscRiyousyaInf = New PharmaLibClient.UscRiyousyaInfo()
        Me.uscDateChanger1 = New PharmaLibClient.UscDateChanger()
        Me.UscPeriodFilter1 = New PharmaLibClient.UscPeriodFilter()
        CType(Me.gccTabDgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTabDgv.SuspendLayout()
        Me.gccTpgDgvContact.SuspendLayout()
        CType(Me.gccTblDgvContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTblDgvContact.SuspendLayout()
        Me.gbxFilterContact.SuspendLayout()
        Me.tblFilterLastUpdateOPNameS_Contact.SuspendLayout()
        CType(Me.dgvIchiranContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTpgDgvCollabo.SuspendLayout()
        CType(Me.gccTblDgvCollabo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTblDgvCollabo.SuspendLayout()
        CType(Me.dgvIchiranCollabo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxFilterCollabo.SuspendLayout()
        Me.tblFilterLastUpdateOPNameY_Collabo.SuspendLayout()
        Me.tblFilterLastUpdateOPNameS_Collabo.SuspendLayout()
        Me.tblFilterYakujoNumberCollabo.SuspendLayout()
        Me.tblFilterYakkyokuNameCollabo.SuspendLayout()
        Me.gccTpgDgvTokki.SuspendLayout()
        CType(Me.gccTblDgvTokki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTblDgvTokki.SuspendLayout()
        Me.gbxFilterTokki.SuspendLayout()
        Me.tblFilterLastUpdateOPNameY_Tokki.SuspendLayout()
        Me.tblFilterLastUpdateOPNameS_Tokki.SuspendLayout()
        Me.tblFilterYakujoNumberTokki.SuspendLayout()
        Me.tblFilterYakkyokuNameTokki.SuspendLayout()
        CType(Me.dgvIchiranTokki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTabPager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTabPager.SuspendLayout()
        Me.gccTpgPagerContact.SuspendLayout()
        Me.gccTabPagePagerCollabo.SuspendLayout()
        Me.gccTpgPagerTokki.SuspendLayout()
        CType(Me.gccTabSort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTabSort.SuspendLayout()
        Me.gccTpgSortContact.SuspendLayout()
        Me.gccTpgSortCollabo.SuspendLayout()
        Me.gccTpgSortTokki.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth.Location = New System.Drawing.Point(26, 105)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(64, 16)
        Me.lblMonth.TabIndex = 10030
        Me.lblMonth.Text = "年月日："
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(572, 5)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(225, 24)
        Me.lblTitle.TabIndex = 10010
        Me.lblTitle.Text = "[服薬] 連絡事項一覧"
        '
        'lblSort
        '
        Me.lblSort.AutoSize = True
        Me.lblSort.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSort.Location = New System.Drawing.Point(1044, 108)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(78, 19)
        Me.lblSort.TabIndex = 10060
        Me.lblSort.Text = "並べ替え"
        '
        'cmbSortContact
        '
        Me.cmbSortContact.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortContact.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSortContact.FormattingEnabled = True
        Me.cmbSortContact.Items.AddRange(New Object() {"測定日時"})
        Me.cmbSortContact.Location = New System.Drawing.Point(0, 0)
        Me.cmbSortContact.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbSortContact.Name = "cmbSortContact"
        Me.cmbSortContact.Size = New System.Drawing.Size(190, 24)
        Me.cmbSortContact.TabIndex = 120
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPrint.Image = My.Resources.Resources.BtnIcon_Print
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(1206, 620)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 40)
        Me.btnPrint.TabIndex = 220
        Me.btnPrint.Text = " 印　刷"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnCalender
        '
        Me.btnCalender.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCalender.Image = My.Resources.Resources.BtnIcon_Calender
        Me.btnCalender.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCalender.Location = New System.Drawing.Point(320, 98)
        Me.btnCalender.Name = "btnCalender"
        Me.btnCalender.Size = New System.Drawing.Size(86, 30)
        Me.btnCalender.TabIndex = 20
        Me.btnCalender.Text = "   カレンダー"
        Me.btnCalender.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = My.Resources.Resources.BtnIcon_ToBack
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(29, 620)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 230
        Me.btnBack.Text = "戻　る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'lblPeriodCaption
        '
        Me.lblPeriodCaption.AutoSize = True
        Me.lblPeriodCaption.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPeriodCaption.Location = New System.Drawing.Point(422, 108)
        Me.lblPeriodCaption.Name = "lblPeriodCaption"
        Me.lblPeriodCaption.Size = New System.Drawing.Size(82, 20)
        Me.lblPeriodCaption.TabIndex = 10040
        Me.lblPeriodCaption.Text = "表示期間："
        '
        'gccLblPeriodo
        '
        Me.gccLblPeriodo.AutoSize = True
        Me.gccLblPeriodo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblPeriodo.Location = New System.Drawing.Point(504, 108)
        Me.gccLblPeriodo.Name = "gccLblPeriodo"
        Me.gccLblPeriodo.Size = New System.Drawing.Size(265, 20)
        Me.gccLblPeriodo.TabIndex = 10050
        Me.gccLblPeriodo.Text = "平成30年1月1日 ～ 平成30年1月1日"
        '
        'ttpLongPopDelay
        '
        Me.ttpLongPopDelay.AutoPopDelay = 30000
        Me.ttpLongPopDelay.InitialDelay = 500
        Me.ttpLongPopDelay.ReshowDelay = 100
        '
        'gccTabDgv
        '
        Me.gccTabDgv.Location = New System.Drawing.Point(20, 135)
        Me.gccTabDgv.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTabDgv.Name = "gccTabDgv"
        Me.gccTabDgv.Size = New System.Drawing.Size(1300, 480)
        Me.gccTabDgv.TabIndex = 100
        Me.gccTabDgv.TabPages.Add(Me.gccTpgDgvContact)
        Me.gccTabDgv.TabPages.Add(Me.gccTpgDgvCollabo)
        Me.gccTabDgv.TabPages.Add(Me.gccTpgDgvTokki)
        Me.gccTabDgv.TransparentBackground = True
        '
        'gccTpgDgvContact
        '
        Me.gccTpgDgvContact.Controls.Add(Me.gccTblDgvContact)
        Me.gccTpgDgvContact.Location = New System.Drawing.Point(4, 24)
        Me.gccTpgDgvContact.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTpgDgvContact.Name = "gccTpgDgvContact"
        Me.gccTpgDgvContact.Padding = New System.Windows.Forms.Padding(0)
        Me.gccTpgDgvContact.Size = New System.Drawing.Size(1292, 452)
        Me.gccTpgDgvContact.TabIndex = 0
        Me.gccTpgDgvContact.Text = "施設内連絡事項"
        Me.gccTpgDgvContact.UseVisualStyleBackColor = True
        '
        'gccTblDgvContact
        '
        Me.gccTblDgvContact.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.gccTcl1DgvContact})
        Me.gccTblDgvContact.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.gccTrw1DgvContact, Me.gccTrw2DgvContact})
        Me.gccTblDgvContact.Controls.Add(Me.gbxFilterContact, 0, 0)
        Me.gccTblDgvContact.Controls.Add(Me.dgvIchiranContact, 0, 1)
        Me.gccTblDgvContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccTblDgvContact.Location = New System.Drawing.Point(0, 0)
        Me.gccTblDgvContact.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblDgvContact.Name = "gccTblDgvContact"
        Me.gccTblDgvContact.Padding = New System.Windows.Forms.Padding(0)
        Me.gccTblDgvContact.Size = New System.Drawing.Size(1292, 452)
        Me.gccTblDgvContact.TabIndex = 10054
        '
        'gccTcl1DgvContact
        '
        Me.gccTcl1DgvContact.Width = 100.0!
        '
        'gccTrw1DgvContact
        '
        Me.gccTrw1DgvContact.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'gccTrw2DgvContact
        '
        Me.gccTrw2DgvContact.Height = 100.0!
        '
        'gbxFilterContact
        '
        Me.gbxFilterContact.BackColor = System.Drawing.Color.White
        Me.gbxFilterContact.Controls.Add(Me.btnFilterOffContact)
        Me.gbxFilterContact.Controls.Add(Me.tblFilterLastUpdateOPNameS_Contact)
        Me.gbxFilterContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxFilterContact.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxFilterContact.Location = New System.Drawing.Point(0, 0)
        Me.gbxFilterContact.Margin = New System.Windows.Forms.Padding(0)
        Me.gbxFilterContact.Name = "gbxFilterContact"
        Me.gbxFilterContact.Padding = New System.Windows.Forms.Padding(0)
        Me.gbxFilterContact.Size = New System.Drawing.Size(1292, 50)
        Me.gbxFilterContact.TabIndex = 10055
        Me.gbxFilterContact.TabStop = False
        Me.gbxFilterContact.Text = "絞り込み"
        '
        'btnFilterOffContact
        '
        Me.btnFilterOffContact.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFilterOffContact.Location = New System.Drawing.Point(6, 15)
        Me.btnFilterOffContact.Name = "btnFilterOffContact"
        Me.btnFilterOffContact.Size = New System.Drawing.Size(58, 30)
        Me.btnFilterOffContact.TabIndex = 110
        Me.btnFilterOffContact.Text = "解除"
        Me.btnFilterOffContact.UseVisualStyleBackColor = True
        '
        'tblFilterLastUpdateOPNameS_Contact
        '
        Me.tblFilterLastUpdateOPNameS_Contact.BackColor = System.Drawing.Color.Transparent
        Me.tblFilterLastUpdateOPNameS_Contact.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblFilterLastUpdateOPNameS_Contact.ColumnCount = 2
        Me.tblFilterLastUpdateOPNameS_Contact.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tblFilterLastUpdateOPNameS_Contact.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterLastUpdateOPNameS_Contact.Controls.Add(Me.gccLblFilterLastUpdateOPNameS_Contact, 0, 0)
        Me.tblFilterLastUpdateOPNameS_Contact.Controls.Add(Me.cmbFilterLastUpdateOPNameS_Contact, 1, 0)
        Me.tblFilterLastUpdateOPNameS_Contact.Location = New System.Drawing.Point(75, 15)
        Me.tblFilterLastUpdateOPNameS_Contact.Name = "tblFilterLastUpdateOPNameS_Contact"
        Me.tblFilterLastUpdateOPNameS_Contact.RowCount = 1
        Me.tblFilterLastUpdateOPNameS_Contact.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterLastUpdateOPNameS_Contact.Size = New System.Drawing.Size(280, 30)
        Me.tblFilterLastUpdateOPNameS_Contact.TabIndex = 10060
        '
        'gccLblFilterLastUpdateOPNameS_Contact
        '
        Me.gccLblFilterLastUpdateOPNameS_Contact.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblFilterLastUpdateOPNameS_Contact.AutoSize = True
        Me.gccLblFilterLastUpdateOPNameS_Contact.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.gccLblFilterLastUpdateOPNameS_Contact.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilterLastUpdateOPNameS_Contact.Location = New System.Drawing.Point(6, 5)
        Me.gccLblFilterLastUpdateOPNameS_Contact.Name = "gccLblFilterLastUpdateOPNameS_Contact"
        Me.gccLblFilterLastUpdateOPNameS_Contact.Size = New System.Drawing.Size(90, 20)
        Me.gccLblFilterLastUpdateOPNameS_Contact.TabIndex = 10046
        Me.gccLblFilterLastUpdateOPNameS_Contact.Text = "最終更新者"
        '
        'cmbFilterLastUpdateOPNameS_Contact
        '
        Me.cmbFilterLastUpdateOPNameS_Contact.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFilterLastUpdateOPNameS_Contact.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterLastUpdateOPNameS_Contact.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFilterLastUpdateOPNameS_Contact.FormattingEnabled = True
        Me.cmbFilterLastUpdateOPNameS_Contact.Location = New System.Drawing.Point(105, 4)
        Me.cmbFilterLastUpdateOPNameS_Contact.Name = "cmbFilterLastUpdateOPNameS_Contact"
        Me.cmbFilterLastUpdateOPNameS_Contact.Size = New System.Drawing.Size(170, 24)
        Me.cmbFilterLastUpdateOPNameS_Contact.TabIndex = 120
        '
        'dgvIchiranContact
        '
        Me.dgvIchiranContact.AllowUserToAddRows = False
        Me.dgvIchiranContact.AllowUserToDeleteRows = False
        Me.dgvIchiranContact.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIchiranContact.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvIchiranContact.ColumnHeadersHeight = 40
        Me.dgvIchiranContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvIchiranContact.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgc施設内_連番, Me.dgc施設内_年月日, Me.dgc施設内_最終更新オペレータ名, Me.dgc施設内_連絡テキスト})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvIchiranContact.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvIchiranContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvIchiranContact.EnableHeadersVisualStyles = False
        Me.dgvIchiranContact.Location = New System.Drawing.Point(0, 50)
        Me.dgvIchiranContact.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvIchiranContact.MultiSelect = False
        Me.dgvIchiranContact.Name = "dgvIchiranContact"
        Me.dgvIchiranContact.RowHeadersVisible = False
        Me.dgvIchiranContact.RowHeadersWidth = 38
        Me.dgvIchiranContact.RowTemplate.Height = 30
        Me.dgvIchiranContact.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvIchiranContact.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvIchiranContact.Size = New System.Drawing.Size(1292, 402)
        Me.dgvIchiranContact.TabIndex = 130
        '
        'dgc施設内_連番
        '
        Me.dgc施設内_連番.DataPropertyName = "No"
        Me.dgc施設内_連番.HeaderText = "No"
        Me.dgc施設内_連番.Name = "dgc施設内_連番"
        Me.dgc施設内_連番.ReadOnly = True
        Me.dgc施設内_連番.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgc施設内_連番.Width = 30
        '
        'dgc施設内_年月日
        '
        Me.dgc施設内_年月日.DataPropertyName = "NengappiWareki"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc施設内_年月日.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgc施設内_年月日.HeaderText = "年月日"
        Me.dgc施設内_年月日.Name = "dgc施設内_年月日"
        Me.dgc施設内_年月日.ReadOnly = True
        Me.dgc施設内_年月日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgc施設内_年月日.Width = 130
        '
        'dgc施設内_最終更新オペレータ名
        '
        Me.dgc施設内_最終更新オペレータ名.DataPropertyName = "LastUpdateOPName"
        Me.dgc施設内_最終更新オペレータ名.HeaderText = "最終更新者"
        Me.dgc施設内_最終更新オペレータ名.Name = "dgc施設内_最終更新オペレータ名"
        Me.dgc施設内_最終更新オペレータ名.ReadOnly = True
        Me.dgc施設内_最終更新オペレータ名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgc施設内_連絡テキスト
        '
        Me.dgc施設内_連絡テキスト.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgc施設内_連絡テキスト.DataPropertyName = "ContactText"
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgc施設内_連絡テキスト.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgc施設内_連絡テキスト.HeaderText = "施設内連絡事項"
        Me.dgc施設内_連絡テキスト.Name = "dgc施設内_連絡テキスト"
        Me.dgc施設内_連絡テキスト.ReadOnly = True
        Me.dgc施設内_連絡テキスト.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'gccTpgDgvCollabo
        '
        Me.gccTpgDgvCollabo.Controls.Add(Me.gccTblDgvCollabo)
        Me.gccTpgDgvCollabo.Location = New System.Drawing.Point(4, 24)
        Me.gccTpgDgvCollabo.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTpgDgvCollabo.Name = "gccTpgDgvCollabo"
        Me.gccTpgDgvCollabo.Padding = New System.Windows.Forms.Padding(0)
        Me.gccTpgDgvCollabo.Size = New System.Drawing.Size(1292, 452)
        Me.gccTpgDgvCollabo.TabIndex = 1
        Me.gccTpgDgvCollabo.Text = "(施設⇔薬局)連絡事項"
        Me.gccTpgDgvCollabo.UseVisualStyleBackColor = True
        '
        'gccTblDgvCollabo
        '
        Me.gccTblDgvCollabo.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.gccTcl1DgvCollabo})
        Me.gccTblDgvCollabo.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.gccTrw1DgvCollabo, Me.gccTrw2DgvCollabo})
        Me.gccTblDgvCollabo.Controls.Add(Me.dgvIchiranCollabo, 0, 1)
        Me.gccTblDgvCollabo.Controls.Add(Me.gbxFilterCollabo, 0, 0)
        Me.gccTblDgvCollabo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccTblDgvCollabo.Location = New System.Drawing.Point(0, 0)
        Me.gccTblDgvCollabo.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblDgvCollabo.Name = "gccTblDgvCollabo"
        Me.gccTblDgvCollabo.Padding = New System.Windows.Forms.Padding(0)
        Me.gccTblDgvCollabo.Size = New System.Drawing.Size(1292, 452)
        Me.gccTblDgvCollabo.TabIndex = 10055
        '
        'gccTcl1DgvCollabo
        '
        Me.gccTcl1DgvCollabo.Width = 100.0!
        '
        'gccTrw1DgvCollabo
        '
        Me.gccTrw1DgvCollabo.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'gccTrw2DgvCollabo
        '
        Me.gccTrw2DgvCollabo.Height = 100.0!
        '
        'dgvIchiranCollabo
        '
        Me.dgvIchiranCollabo.AllowUserToAddRows = False
        Me.dgvIchiranCollabo.AllowUserToDeleteRows = False
        Me.dgvIchiranCollabo.AllowUserToResizeRows = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIchiranCollabo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvIchiranCollabo.ColumnHeadersHeight = 40
        Me.dgvIchiranCollabo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvIchiranCollabo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgc連携_連番, Me.dgc連携_年月日, Me.dgc連携_薬情書番号, Me.dgc連携_施設_最終更新オペレータ名, Me.dgc連携_施設_連絡テキスト, Me.dgc連携_薬局名, Me.dgc連携_薬局_最終更新オペレータ名, Me.dgc連携_薬局_連絡テキスト})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvIchiranCollabo.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvIchiranCollabo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvIchiranCollabo.EnableHeadersVisualStyles = False
        Me.dgvIchiranCollabo.HeaderRowCount = 2
        Me.dgvIchiranCollabo.Location = New System.Drawing.Point(0, 50)
        Me.dgvIchiranCollabo.Margin = New System.Windows.Forms.Padding(0)
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(180, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIchiranCollabo.MergeHeaders.Add(New PharmaLibClient.CtmMergeHeaderDataGridView.ClsMergeHeader(0, 3, 4, "施設", DataGridViewCellStyle7))
        Me.dgvIchiranCollabo.MergeHeaders.Add(New PharmaLibClient.CtmMergeHeaderDataGridView.ClsMergeHeader(0, 5, 7, "薬局", DataGridViewCellStyle8))
        Me.dgvIchiranCollabo.MultiSelect = False
        Me.dgvIchiranCollabo.Name = "dgvIchiranCollabo"
        Me.dgvIchiranCollabo.RowHeadersVisible = False
        Me.dgvIchiranCollabo.RowHeadersWidth = 38
        Me.dgvIchiranCollabo.RowTemplate.Height = 30
        Me.dgvIchiranCollabo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvIchiranCollabo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvIchiranCollabo.Size = New System.Drawing.Size(1292, 402)
        Me.dgvIchiranCollabo.TabIndex = 260
        '
        'dgc連携_連番
        '
        Me.dgc連携_連番.DataPropertyName = "No"
        Me.dgc連携_連番.HeaderText = "No"
        Me.dgc連携_連番.Name = "dgc連携_連番"
        Me.dgc連携_連番.ReadOnly = True
        Me.dgc連携_連番.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgc連携_連番.Width = 30
        '
        'dgc連携_年月日
        '
        Me.dgc連携_年月日.DataPropertyName = "NengappiWareki"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc連携_年月日.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgc連携_年月日.HeaderText = "年月日"
        Me.dgc連携_年月日.Name = "dgc連携_年月日"
        Me.dgc連携_年月日.ReadOnly = True
        Me.dgc連携_年月日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgc連携_年月日.Width = 130
        '
        'dgc連携_薬情書番号
        '
        Me.dgc連携_薬情書番号.DataPropertyName = "SyohouCD"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc連携_薬情書番号.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgc連携_薬情書番号.HeaderText = "薬情書番号"
        Me.dgc連携_薬情書番号.Name = "dgc連携_薬情書番号"
        Me.dgc連携_薬情書番号.ReadOnly = True
        Me.dgc連携_薬情書番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgc連携_施設_最終更新オペレータ名
        '
        Me.dgc連携_施設_最終更新オペレータ名.DataPropertyName = "LastUpdateOPNameS"
        Me.dgc連携_施設_最終更新オペレータ名.HeaderText = "最終更新者"
        Me.dgc連携_施設_最終更新オペレータ名.Name = "dgc連携_施設_最終更新オペレータ名"
        Me.dgc連携_施設_最終更新オペレータ名.ReadOnly = True
        Me.dgc連携_施設_最終更新オペレータ名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgc連携_施設_連絡テキスト
        '
        Me.dgc連携_施設_連絡テキスト.DataPropertyName = "ContactTextS"
        Me.dgc連携_施設_連絡テキスト.HeaderText = "(施設→薬局)連絡事項"
        Me.dgc連携_施設_連絡テキスト.Name = "dgc連携_施設_連絡テキスト"
        Me.dgc連携_施設_連絡テキスト.ReadOnly = True
        Me.dgc連携_施設_連絡テキスト.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgc連携_施設_連絡テキスト.Width = 340
        '
        'dgc連携_薬局名
        '
        Me.dgc連携_薬局名.DataPropertyName = "YakkyokuName"
        Me.dgc連携_薬局名.HeaderText = "薬局名"
        Me.dgc連携_薬局名.Name = "dgc連携_薬局名"
        Me.dgc連携_薬局名.ReadOnly = True
        Me.dgc連携_薬局名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgc連携_薬局名.Width = 150
        '
        'dgc連携_薬局_最終更新オペレータ名
        '
        Me.dgc連携_薬局_最終更新オペレータ名.DataPropertyName = "LastUpdateOPNameY"
        Me.dgc連携_薬局_最終更新オペレータ名.HeaderText = "最終更新者"
        Me.dgc連携_薬局_最終更新オペレータ名.Name = "dgc連携_薬局_最終更新オペレータ名"
        Me.dgc連携_薬局_最終更新オペレータ名.ReadOnly = True
        Me.dgc連携_薬局_最終更新オペレータ名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgc連携_薬局_連絡テキスト
        '
        Me.dgc連携_薬局_連絡テキスト.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgc連携_薬局_連絡テキスト.DataPropertyName = "ContactTextY"
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgc連携_薬局_連絡テキスト.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgc連携_薬局_連絡テキスト.HeaderText = "(薬局→施設)連絡事項"
        Me.dgc連携_薬局_連絡テキスト.Name = "dgc連携_薬局_連絡テキスト"
        Me.dgc連携_薬局_連絡テキスト.ReadOnly = True
        Me.dgc連携_薬局_連絡テキスト.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'gbxFilterCollabo
        '
        Me.gbxFilterCollabo.BackColor = System.Drawing.Color.White
        Me.gbxFilterCollabo.Controls.Add(Me.btnFilterOffCollabo)
        Me.gbxFilterCollabo.Controls.Add(Me.tblFilterLastUpdateOPNameY_Collabo)
        Me.gbxFilterCollabo.Controls.Add(Me.tblFilterLastUpdateOPNameS_Collabo)
        Me.gbxFilterCollabo.Controls.Add(Me.tblFilterYakujoNumberCollabo)
        Me.gbxFilterCollabo.Controls.Add(Me.tblFilterYakkyokuNameCollabo)
        Me.gbxFilterCollabo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxFilterCollabo.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxFilterCollabo.Location = New System.Drawing.Point(0, 0)
        Me.gbxFilterCollabo.Margin = New System.Windows.Forms.Padding(0)
        Me.gbxFilterCollabo.Name = "gbxFilterCollabo"
        Me.gbxFilterCollabo.Padding = New System.Windows.Forms.Padding(0)
        Me.gbxFilterCollabo.Size = New System.Drawing.Size(1292, 50)
        Me.gbxFilterCollabo.TabIndex = 10054
        Me.gbxFilterCollabo.TabStop = False
        Me.gbxFilterCollabo.Text = "絞り込み"
        '
        'btnFilterOffCollabo
        '
        Me.btnFilterOffCollabo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFilterOffCollabo.Location = New System.Drawing.Point(6, 15)
        Me.btnFilterOffCollabo.Name = "btnFilterOffCollabo"
        Me.btnFilterOffCollabo.Size = New System.Drawing.Size(58, 30)
        Me.btnFilterOffCollabo.TabIndex = 210
        Me.btnFilterOffCollabo.Text = "解除"
        Me.btnFilterOffCollabo.UseVisualStyleBackColor = True
        '
        'tblFilterLastUpdateOPNameY_Collabo
        '
        Me.tblFilterLastUpdateOPNameY_Collabo.BackColor = System.Drawing.Color.Transparent
        Me.tblFilterLastUpdateOPNameY_Collabo.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblFilterLastUpdateOPNameY_Collabo.ColumnCount = 2
        Me.tblFilterLastUpdateOPNameY_Collabo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.tblFilterLastUpdateOPNameY_Collabo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterLastUpdateOPNameY_Collabo.Controls.Add(Me.gccLblFilterLastUpdateOPNameY_Collabo, 0, 0)
        Me.tblFilterLastUpdateOPNameY_Collabo.Controls.Add(Me.cmbFilterLastUpdateOPNameY_Collabo, 1, 0)
        Me.tblFilterLastUpdateOPNameY_Collabo.Location = New System.Drawing.Point(958, 15)
        Me.tblFilterLastUpdateOPNameY_Collabo.Name = "tblFilterLastUpdateOPNameY_Collabo"
        Me.tblFilterLastUpdateOPNameY_Collabo.RowCount = 1
        Me.tblFilterLastUpdateOPNameY_Collabo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterLastUpdateOPNameY_Collabo.Size = New System.Drawing.Size(320, 30)
        Me.tblFilterLastUpdateOPNameY_Collabo.TabIndex = 10059
        '
        'gccLblFilterLastUpdateOPNameY_Collabo
        '
        Me.gccLblFilterLastUpdateOPNameY_Collabo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblFilterLastUpdateOPNameY_Collabo.AutoSize = True
        Me.gccLblFilterLastUpdateOPNameY_Collabo.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.gccLblFilterLastUpdateOPNameY_Collabo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilterLastUpdateOPNameY_Collabo.Location = New System.Drawing.Point(4, 5)
        Me.gccLblFilterLastUpdateOPNameY_Collabo.Name = "gccLblFilterLastUpdateOPNameY_Collabo"
        Me.gccLblFilterLastUpdateOPNameY_Collabo.Size = New System.Drawing.Size(133, 20)
        Me.gccLblFilterLastUpdateOPNameY_Collabo.TabIndex = 10047
        Me.gccLblFilterLastUpdateOPNameY_Collabo.Text = "(薬局)最終更新者"
        '
        'cmbFilterLastUpdateOPNameY_Collabo
        '
        Me.cmbFilterLastUpdateOPNameY_Collabo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFilterLastUpdateOPNameY_Collabo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterLastUpdateOPNameY_Collabo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFilterLastUpdateOPNameY_Collabo.FormattingEnabled = True
        Me.cmbFilterLastUpdateOPNameY_Collabo.Location = New System.Drawing.Point(145, 4)
        Me.cmbFilterLastUpdateOPNameY_Collabo.Name = "cmbFilterLastUpdateOPNameY_Collabo"
        Me.cmbFilterLastUpdateOPNameY_Collabo.Size = New System.Drawing.Size(170, 24)
        Me.cmbFilterLastUpdateOPNameY_Collabo.TabIndex = 250
        '
        'tblFilterLastUpdateOPNameS_Collabo
        '
        Me.tblFilterLastUpdateOPNameS_Collabo.BackColor = System.Drawing.Color.Transparent
        Me.tblFilterLastUpdateOPNameS_Collabo.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblFilterLastUpdateOPNameS_Collabo.ColumnCount = 2
        Me.tblFilterLastUpdateOPNameS_Collabo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.tblFilterLastUpdateOPNameS_Collabo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterLastUpdateOPNameS_Collabo.Controls.Add(Me.gccLblFilterLastUpdateOPNameS_Collabo, 0, 0)
        Me.tblFilterLastUpdateOPNameS_Collabo.Controls.Add(Me.cmbFilterLastUpdateOPNameS_Collabo, 1, 0)
        Me.tblFilterLastUpdateOPNameS_Collabo.Location = New System.Drawing.Point(306, 15)
        Me.tblFilterLastUpdateOPNameS_Collabo.Name = "tblFilterLastUpdateOPNameS_Collabo"
        Me.tblFilterLastUpdateOPNameS_Collabo.RowCount = 1
        Me.tblFilterLastUpdateOPNameS_Collabo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterLastUpdateOPNameS_Collabo.Size = New System.Drawing.Size(320, 30)
        Me.tblFilterLastUpdateOPNameS_Collabo.TabIndex = 10059
        '
        'gccLblFilterLastUpdateOPNameS_Collabo
        '
        Me.gccLblFilterLastUpdateOPNameS_Collabo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblFilterLastUpdateOPNameS_Collabo.AutoSize = True
        Me.gccLblFilterLastUpdateOPNameS_Collabo.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.gccLblFilterLastUpdateOPNameS_Collabo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilterLastUpdateOPNameS_Collabo.Location = New System.Drawing.Point(4, 5)
        Me.gccLblFilterLastUpdateOPNameS_Collabo.Name = "gccLblFilterLastUpdateOPNameS_Collabo"
        Me.gccLblFilterLastUpdateOPNameS_Collabo.Size = New System.Drawing.Size(133, 20)
        Me.gccLblFilterLastUpdateOPNameS_Collabo.TabIndex = 10047
        Me.gccLblFilterLastUpdateOPNameS_Collabo.Text = "(施設)最終更新者"
        '
        'cmbFilterLastUpdateOPNameS_Collabo
        '
        Me.cmbFilterLastUpdateOPNameS_Collabo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFilterLastUpdateOPNameS_Collabo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterLastUpdateOPNameS_Collabo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFilterLastUpdateOPNameS_Collabo.FormattingEnabled = True
        Me.cmbFilterLastUpdateOPNameS_Collabo.Location = New System.Drawing.Point(145, 4)
        Me.cmbFilterLastUpdateOPNameS_Collabo.Name = "cmbFilterLastUpdateOPNameS_Collabo"
        Me.cmbFilterLastUpdateOPNameS_Collabo.Size = New System.Drawing.Size(170, 24)
        Me.cmbFilterLastUpdateOPNameS_Collabo.TabIndex = 230
        '
        'tblFilterYakujoNumberCollabo
        '
        Me.tblFilterYakujoNumberCollabo.BackColor = System.Drawing.Color.Transparent
        Me.tblFilterYakujoNumberCollabo.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblFilterYakujoNumberCollabo.ColumnCount = 2
        Me.tblFilterYakujoNumberCollabo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblFilterYakujoNumberCollabo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblFilterYakujoNumberCollabo.Controls.Add(Me.gccLblFilterYakujoNumberCollabo, 0, 0)
        Me.tblFilterYakujoNumberCollabo.Controls.Add(Me.cmbFilterYakujoNumberCollabo, 1, 0)
        Me.tblFilterYakujoNumberCollabo.Location = New System.Drawing.Point(75, 15)
        Me.tblFilterYakujoNumberCollabo.Name = "tblFilterYakujoNumberCollabo"
        Me.tblFilterYakujoNumberCollabo.RowCount = 1
        Me.tblFilterYakujoNumberCollabo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterYakujoNumberCollabo.Size = New System.Drawing.Size(220, 30)
        Me.tblFilterYakujoNumberCollabo.TabIndex = 10057
        '
        'gccLblFilterYakujoNumberCollabo
        '
        Me.gccLblFilterYakujoNumberCollabo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblFilterYakujoNumberCollabo.AutoSize = True
        Me.gccLblFilterYakujoNumberCollabo.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gccLblFilterYakujoNumberCollabo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilterYakujoNumberCollabo.Location = New System.Drawing.Point(4, 5)
        Me.gccLblFilterYakujoNumberCollabo.Name = "gccLblFilterYakujoNumberCollabo"
        Me.gccLblFilterYakujoNumberCollabo.Size = New System.Drawing.Size(90, 20)
        Me.gccLblFilterYakujoNumberCollabo.TabIndex = 10046
        Me.gccLblFilterYakujoNumberCollabo.Text = "薬情書番号"
        Me.gccLblFilterYakujoNumberCollabo.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'cmbFilterYakujoNumberCollabo
        '
        Me.cmbFilterYakujoNumberCollabo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFilterYakujoNumberCollabo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterYakujoNumberCollabo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFilterYakujoNumberCollabo.FormattingEnabled = True
        Me.cmbFilterYakujoNumberCollabo.Location = New System.Drawing.Point(103, 4)
        Me.cmbFilterYakujoNumberCollabo.Name = "cmbFilterYakujoNumberCollabo"
        Me.cmbFilterYakujoNumberCollabo.Size = New System.Drawing.Size(110, 24)
        Me.cmbFilterYakujoNumberCollabo.TabIndex = 220
        '
        'tblFilterYakkyokuNameCollabo
        '
        Me.tblFilterYakkyokuNameCollabo.BackColor = System.Drawing.Color.Transparent
        Me.tblFilterYakkyokuNameCollabo.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblFilterYakkyokuNameCollabo.ColumnCount = 2
        Me.tblFilterYakkyokuNameCollabo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tblFilterYakkyokuNameCollabo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterYakkyokuNameCollabo.Controls.Add(Me.gccLblFilterYakkyokuNameCollabo, 0, 0)
        Me.tblFilterYakkyokuNameCollabo.Controls.Add(Me.cmbFilterYakkyokuNameCollabo, 1, 0)
        Me.tblFilterYakkyokuNameCollabo.Location = New System.Drawing.Point(637, 15)
        Me.tblFilterYakkyokuNameCollabo.Name = "tblFilterYakkyokuNameCollabo"
        Me.tblFilterYakkyokuNameCollabo.RowCount = 1
        Me.tblFilterYakkyokuNameCollabo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterYakkyokuNameCollabo.Size = New System.Drawing.Size(310, 30)
        Me.tblFilterYakkyokuNameCollabo.TabIndex = 10058
        '
        'gccLblFilterYakkyokuNameCollabo
        '
        Me.gccLblFilterYakkyokuNameCollabo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblFilterYakkyokuNameCollabo.AutoSize = True
        Me.gccLblFilterYakkyokuNameCollabo.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.gccLblFilterYakkyokuNameCollabo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilterYakkyokuNameCollabo.Location = New System.Drawing.Point(7, 5)
        Me.gccLblFilterYakkyokuNameCollabo.Name = "gccLblFilterYakkyokuNameCollabo"
        Me.gccLblFilterYakkyokuNameCollabo.Size = New System.Drawing.Size(57, 20)
        Me.gccLblFilterYakkyokuNameCollabo.TabIndex = 10046
        Me.gccLblFilterYakkyokuNameCollabo.Text = "薬局名"
        '
        'cmbFilterYakkyokuNameCollabo
        '
        Me.cmbFilterYakkyokuNameCollabo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFilterYakkyokuNameCollabo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterYakkyokuNameCollabo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFilterYakkyokuNameCollabo.FormattingEnabled = True
        Me.cmbFilterYakkyokuNameCollabo.Location = New System.Drawing.Point(75, 4)
        Me.cmbFilterYakkyokuNameCollabo.Name = "cmbFilterYakkyokuNameCollabo"
        Me.cmbFilterYakkyokuNameCollabo.Size = New System.Drawing.Size(230, 24)
        Me.cmbFilterYakkyokuNameCollabo.TabIndex = 240
        '
        'gccTpgDgvTokki
        '
        Me.gccTpgDgvTokki.Controls.Add(Me.gccTblDgvTokki)
        Me.gccTpgDgvTokki.Location = New System.Drawing.Point(4, 24)
        Me.gccTpgDgvTokki.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTpgDgvTokki.Name = "gccTpgDgvTokki"
        Me.gccTpgDgvTokki.Padding = New System.Windows.Forms.Padding(0)
        Me.gccTpgDgvTokki.Size = New System.Drawing.Size(1292, 452)
        Me.gccTpgDgvTokki.TabIndex = 2
        Me.gccTpgDgvTokki.Text = "薬情特記事項"
        Me.gccTpgDgvTokki.UseVisualStyleBackColor = True
        '
        'gccTblDgvTokki
        '
        Me.gccTblDgvTokki.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.gccTcl1DgvTokki})
        Me.gccTblDgvTokki.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.gccTrw1DgvTokki, Me.gccTrw2DgvTokki})
        Me.gccTblDgvTokki.Controls.Add(Me.gbxFilterTokki, 0, 0)
        Me.gccTblDgvTokki.Controls.Add(Me.dgvIchiranTokki, 0, 1)
        Me.gccTblDgvTokki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccTblDgvTokki.Location = New System.Drawing.Point(0, 0)
        Me.gccTblDgvTokki.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTblDgvTokki.Name = "gccTblDgvTokki"
        Me.gccTblDgvTokki.Padding = New System.Windows.Forms.Padding(0)
        Me.gccTblDgvTokki.Size = New System.Drawing.Size(1292, 452)
        Me.gccTblDgvTokki.TabIndex = 0
        '
        'gccTcl1DgvTokki
        '
        Me.gccTcl1DgvTokki.Width = 100.0!
        '
        'gccTrw1DgvTokki
        '
        Me.gccTrw1DgvTokki.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'gccTrw2DgvTokki
        '
        Me.gccTrw2DgvTokki.Height = 100.0!
        '
        'gbxFilterTokki
        '
        Me.gbxFilterTokki.BackColor = System.Drawing.Color.White
        Me.gbxFilterTokki.Controls.Add(Me.btnFilterOffTokki)
        Me.gbxFilterTokki.Controls.Add(Me.tblFilterLastUpdateOPNameY_Tokki)
        Me.gbxFilterTokki.Controls.Add(Me.tblFilterLastUpdateOPNameS_Tokki)
        Me.gbxFilterTokki.Controls.Add(Me.tblFilterYakujoNumberTokki)
        Me.gbxFilterTokki.Controls.Add(Me.tblFilterYakkyokuNameTokki)
        Me.gbxFilterTokki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxFilterTokki.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxFilterTokki.Location = New System.Drawing.Point(0, 0)
        Me.gbxFilterTokki.Margin = New System.Windows.Forms.Padding(0)
        Me.gbxFilterTokki.Name = "gbxFilterTokki"
        Me.gbxFilterTokki.Padding = New System.Windows.Forms.Padding(0)
        Me.gbxFilterTokki.Size = New System.Drawing.Size(1292, 50)
        Me.gbxFilterTokki.TabIndex = 10055
        Me.gbxFilterTokki.TabStop = False
        Me.gbxFilterTokki.Text = "絞り込み"
        '
        'btnFilterOffTokki
        '
        Me.btnFilterOffTokki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFilterOffTokki.Location = New System.Drawing.Point(6, 15)
        Me.btnFilterOffTokki.Name = "btnFilterOffTokki"
        Me.btnFilterOffTokki.Size = New System.Drawing.Size(58, 30)
        Me.btnFilterOffTokki.TabIndex = 310
        Me.btnFilterOffTokki.Text = "解除"
        Me.btnFilterOffTokki.UseVisualStyleBackColor = True
        '
        'tblFilterLastUpdateOPNameY_Tokki
        '
        Me.tblFilterLastUpdateOPNameY_Tokki.BackColor = System.Drawing.Color.Transparent
        Me.tblFilterLastUpdateOPNameY_Tokki.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblFilterLastUpdateOPNameY_Tokki.ColumnCount = 2
        Me.tblFilterLastUpdateOPNameY_Tokki.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.tblFilterLastUpdateOPNameY_Tokki.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterLastUpdateOPNameY_Tokki.Controls.Add(Me.gccLblFilterLastUpdateOPNameY_Tokki, 0, 0)
        Me.tblFilterLastUpdateOPNameY_Tokki.Controls.Add(Me.cmbFilterLastUpdateOPNameY_Tokki, 1, 0)
        Me.tblFilterLastUpdateOPNameY_Tokki.Location = New System.Drawing.Point(958, 15)
        Me.tblFilterLastUpdateOPNameY_Tokki.Name = "tblFilterLastUpdateOPNameY_Tokki"
        Me.tblFilterLastUpdateOPNameY_Tokki.RowCount = 1
        Me.tblFilterLastUpdateOPNameY_Tokki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterLastUpdateOPNameY_Tokki.Size = New System.Drawing.Size(320, 30)
        Me.tblFilterLastUpdateOPNameY_Tokki.TabIndex = 10059
        '
        'gccLblFilterLastUpdateOPNameY_Tokki
        '
        Me.gccLblFilterLastUpdateOPNameY_Tokki.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblFilterLastUpdateOPNameY_Tokki.AutoSize = True
        Me.gccLblFilterLastUpdateOPNameY_Tokki.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.gccLblFilterLastUpdateOPNameY_Tokki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilterLastUpdateOPNameY_Tokki.Location = New System.Drawing.Point(4, 5)
        Me.gccLblFilterLastUpdateOPNameY_Tokki.Name = "gccLblFilterLastUpdateOPNameY_Tokki"
        Me.gccLblFilterLastUpdateOPNameY_Tokki.Size = New System.Drawing.Size(133, 20)
        Me.gccLblFilterLastUpdateOPNameY_Tokki.TabIndex = 10047
        Me.gccLblFilterLastUpdateOPNameY_Tokki.Text = "(薬局)最終更新者"
        '
        'cmbFilterLastUpdateOPNameY_Tokki
        '
        Me.cmbFilterLastUpdateOPNameY_Tokki.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFilterLastUpdateOPNameY_Tokki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterLastUpdateOPNameY_Tokki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFilterLastUpdateOPNameY_Tokki.FormattingEnabled = True
        Me.cmbFilterLastUpdateOPNameY_Tokki.Location = New System.Drawing.Point(145, 4)
        Me.cmbFilterLastUpdateOPNameY_Tokki.Name = "cmbFilterLastUpdateOPNameY_Tokki"
        Me.cmbFilterLastUpdateOPNameY_Tokki.Size = New System.Drawing.Size(170, 24)
        Me.cmbFilterLastUpdateOPNameY_Tokki.TabIndex = 350
        '
        'tblFilterLastUpdateOPNameS_Tokki
        '
        Me.tblFilterLastUpdateOPNameS_Tokki.BackColor = System.Drawing.Color.Transparent
        Me.tblFilterLastUpdateOPNameS_Tokki.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblFilterLastUpdateOPNameS_Tokki.ColumnCount = 2
        Me.tblFilterLastUpdateOPNameS_Tokki.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.tblFilterLastUpdateOPNameS_Tokki.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterLastUpdateOPNameS_Tokki.Controls.Add(Me.gccLblFilterLastUpdateOPNameS_Tokki, 0, 0)
        Me.tblFilterLastUpdateOPNameS_Tokki.Controls.Add(Me.cmbFilterLastUpdateOPNameS_Tokki, 1, 0)
        Me.tblFilterLastUpdateOPNameS_Tokki.Location = New System.Drawing.Point(306, 15)
        Me.tblFilterLastUpdateOPNameS_Tokki.Name = "tblFilterLastUpdateOPNameS_Tokki"
        Me.tblFilterLastUpdateOPNameS_Tokki.RowCount = 1
        Me.tblFilterLastUpdateOPNameS_Tokki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterLastUpdateOPNameS_Tokki.Size = New System.Drawing.Size(320, 30)
        Me.tblFilterLastUpdateOPNameS_Tokki.TabIndex = 10059
        '
        'gccLblFilterLastUpdateOPNameS_Tokki
        '
        Me.gccLblFilterLastUpdateOPNameS_Tokki.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblFilterLastUpdateOPNameS_Tokki.AutoSize = True
        Me.gccLblFilterLastUpdateOPNameS_Tokki.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.gccLblFilterLastUpdateOPNameS_Tokki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilterLastUpdateOPNameS_Tokki.Location = New System.Drawing.Point(4, 5)
        Me.gccLblFilterLastUpdateOPNameS_Tokki.Name = "gccLblFilterLastUpdateOPNameS_Tokki"
        Me.gccLblFilterLastUpdateOPNameS_Tokki.Size = New System.Drawing.Size(133, 20)
        Me.gccLblFilterLastUpdateOPNameS_Tokki.TabIndex = 10047
        Me.gccLblFilterLastUpdateOPNameS_Tokki.Text = "(施設)最終更新者"
        '
        'cmbFilterLastUpdateOPNameS_Tokki
        '
        Me.cmbFilterLastUpdateOPNameS_Tokki.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFilterLastUpdateOPNameS_Tokki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterLastUpdateOPNameS_Tokki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFilterLastUpdateOPNameS_Tokki.FormattingEnabled = True
        Me.cmbFilterLastUpdateOPNameS_Tokki.Location = New System.Drawing.Point(145, 4)
        Me.cmbFilterLastUpdateOPNameS_Tokki.Name = "cmbFilterLastUpdateOPNameS_Tokki"
        Me.cmbFilterLastUpdateOPNameS_Tokki.Size = New System.Drawing.Size(170, 24)
        Me.cmbFilterLastUpdateOPNameS_Tokki.TabIndex = 330
        '
        'tblFilterYakujoNumberTokki
        '
        Me.tblFilterYakujoNumberTokki.BackColor = System.Drawing.Color.Transparent
        Me.tblFilterYakujoNumberTokki.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblFilterYakujoNumberTokki.ColumnCount = 2
        Me.tblFilterYakujoNumberTokki.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblFilterYakujoNumberTokki.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblFilterYakujoNumberTokki.Controls.Add(Me.gccLblFilterYakujoNumberTokki, 0, 0)
        Me.tblFilterYakujoNumberTokki.Controls.Add(Me.cmbFilterYakujoNumberTokki, 1, 0)
        Me.tblFilterYakujoNumberTokki.Location = New System.Drawing.Point(75, 15)
        Me.tblFilterYakujoNumberTokki.Name = "tblFilterYakujoNumberTokki"
        Me.tblFilterYakujoNumberTokki.RowCount = 1
        Me.tblFilterYakujoNumberTokki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterYakujoNumberTokki.Size = New System.Drawing.Size(220, 30)
        Me.tblFilterYakujoNumberTokki.TabIndex = 10057
        '
        'gccLblFilterYakujoNumberTokki
        '
        Me.gccLblFilterYakujoNumberTokki.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblFilterYakujoNumberTokki.AutoSize = True
        Me.gccLblFilterYakujoNumberTokki.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.gccLblFilterYakujoNumberTokki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilterYakujoNumberTokki.Location = New System.Drawing.Point(4, 5)
        Me.gccLblFilterYakujoNumberTokki.Name = "gccLblFilterYakujoNumberTokki"
        Me.gccLblFilterYakujoNumberTokki.Size = New System.Drawing.Size(90, 20)
        Me.gccLblFilterYakujoNumberTokki.TabIndex = 10046
        Me.gccLblFilterYakujoNumberTokki.Text = "薬情書番号"
        Me.gccLblFilterYakujoNumberTokki.TextVAlign = CType(2, GrapeCity.Win.Common.TextVAlign)
        '
        'cmbFilterYakujoNumberTokki
        '
        Me.cmbFilterYakujoNumberTokki.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFilterYakujoNumberTokki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterYakujoNumberTokki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFilterYakujoNumberTokki.FormattingEnabled = True
        Me.cmbFilterYakujoNumberTokki.Location = New System.Drawing.Point(103, 4)
        Me.cmbFilterYakujoNumberTokki.Name = "cmbFilterYakujoNumberTokki"
        Me.cmbFilterYakujoNumberTokki.Size = New System.Drawing.Size(110, 24)
        Me.cmbFilterYakujoNumberTokki.TabIndex = 320
        '
        'tblFilterYakkyokuNameTokki
        '
        Me.tblFilterYakkyokuNameTokki.BackColor = System.Drawing.Color.Transparent
        Me.tblFilterYakkyokuNameTokki.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tblFilterYakkyokuNameTokki.ColumnCount = 2
        Me.tblFilterYakkyokuNameTokki.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tblFilterYakkyokuNameTokki.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterYakkyokuNameTokki.Controls.Add(Me.gccLblFilterYakkyokuNameTokki, 0, 0)
        Me.tblFilterYakkyokuNameTokki.Controls.Add(Me.cmbFilterYakkyokuNameTokki, 1, 0)
        Me.tblFilterYakkyokuNameTokki.Location = New System.Drawing.Point(637, 15)
        Me.tblFilterYakkyokuNameTokki.Name = "tblFilterYakkyokuNameTokki"
        Me.tblFilterYakkyokuNameTokki.RowCount = 1
        Me.tblFilterYakkyokuNameTokki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblFilterYakkyokuNameTokki.Size = New System.Drawing.Size(310, 30)
        Me.tblFilterYakkyokuNameTokki.TabIndex = 10058
        '
        'gccLblFilterYakkyokuNameTokki
        '
        Me.gccLblFilterYakkyokuNameTokki.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccLblFilterYakkyokuNameTokki.AutoSize = True
        Me.gccLblFilterYakkyokuNameTokki.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.gccLblFilterYakkyokuNameTokki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccLblFilterYakkyokuNameTokki.Location = New System.Drawing.Point(7, 5)
        Me.gccLblFilterYakkyokuNameTokki.Name = "gccLblFilterYakkyokuNameTokki"
        Me.gccLblFilterYakkyokuNameTokki.Size = New System.Drawing.Size(57, 20)
        Me.gccLblFilterYakkyokuNameTokki.TabIndex = 10046
        Me.gccLblFilterYakkyokuNameTokki.Text = "薬局名"
        '
        'cmbFilterYakkyokuNameTokki
        '
        Me.cmbFilterYakkyokuNameTokki.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbFilterYakkyokuNameTokki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterYakkyokuNameTokki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFilterYakkyokuNameTokki.FormattingEnabled = True
        Me.cmbFilterYakkyokuNameTokki.Location = New System.Drawing.Point(75, 4)
        Me.cmbFilterYakkyokuNameTokki.Name = "cmbFilterYakkyokuNameTokki"
        Me.cmbFilterYakkyokuNameTokki.Size = New System.Drawing.Size(230, 24)
        Me.cmbFilterYakkyokuNameTokki.TabIndex = 340
        '
        'dgvIchiranTokki
        '
        Me.dgvIchiranTokki.AllowUserToAddRows = False
        Me.dgvIchiranTokki.AllowUserToDeleteRows = False
        Me.dgvIchiranTokki.AllowUserToResizeRows = False
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIchiranTokki.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvIchiranTokki.ColumnHeadersHeight = 40
        Me.dgvIchiranTokki.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvIchiranTokki.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgc特記_連番, Me.dgc特記_年月日, Me.dgc特記_薬情書番号, Me.dgc特記_施設_最終更新オペレータ名, Me.dgc特記_施設_薬情特記, Me.dgc特記_薬局名, Me.dgc特記_薬局_最終更新オペレータ名, Me.dgc特記_薬局_薬情特記})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvIchiranTokki.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvIchiranTokki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvIchiranTokki.EnableHeadersVisualStyles = False
        Me.dgvIchiranTokki.HeaderRowCount = 2
        Me.dgvIchiranTokki.Location = New System.Drawing.Point(0, 50)
        Me.dgvIchiranTokki.Margin = New System.Windows.Forms.Padding(0)
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(180, Byte), Integer))
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIchiranTokki.MergeHeaders.Add(New PharmaLibClient.CtmMergeHeaderDataGridView.ClsMergeHeader(0, 3, 4, "施設", DataGridViewCellStyle14))
        Me.dgvIchiranTokki.MergeHeaders.Add(New PharmaLibClient.CtmMergeHeaderDataGridView.ClsMergeHeader(0, 5, 7, "薬局", DataGridViewCellStyle15))
        Me.dgvIchiranTokki.MultiSelect = False
        Me.dgvIchiranTokki.Name = "dgvIchiranTokki"
        Me.dgvIchiranTokki.RowHeadersVisible = False
        Me.dgvIchiranTokki.RowHeadersWidth = 38
        Me.dgvIchiranTokki.RowTemplate.Height = 30
        Me.dgvIchiranTokki.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvIchiranTokki.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvIchiranTokki.Size = New System.Drawing.Size(1292, 402)
        Me.dgvIchiranTokki.TabIndex = 360
        '
        'dgc特記_連番
        '
        Me.dgc特記_連番.DataPropertyName = "No"
        Me.dgc特記_連番.HeaderText = "No"
        Me.dgc特記_連番.Name = "dgc特記_連番"
        Me.dgc特記_連番.ReadOnly = True
        Me.dgc特記_連番.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgc特記_連番.Width = 30
        '
        'dgc特記_年月日
        '
        Me.dgc特記_年月日.DataPropertyName = "NengappiWareki"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc特記_年月日.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgc特記_年月日.HeaderText = "処方日"
        Me.dgc特記_年月日.Name = "dgc特記_年月日"
        Me.dgc特記_年月日.ReadOnly = True
        Me.dgc特記_年月日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgc特記_年月日.Width = 130
        '
        'dgc特記_薬情書番号
        '
        Me.dgc特記_薬情書番号.DataPropertyName = "SyohouCD"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgc特記_薬情書番号.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgc特記_薬情書番号.HeaderText = "薬情書番号"
        Me.dgc特記_薬情書番号.Name = "dgc特記_薬情書番号"
        Me.dgc特記_薬情書番号.ReadOnly = True
        Me.dgc特記_薬情書番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgc特記_施設_最終更新オペレータ名
        '
        Me.dgc特記_施設_最終更新オペレータ名.DataPropertyName = "LastUpdateOPNameS"
        Me.dgc特記_施設_最終更新オペレータ名.HeaderText = "最終更新者"
        Me.dgc特記_施設_最終更新オペレータ名.Name = "dgc特記_施設_最終更新オペレータ名"
        Me.dgc特記_施設_最終更新オペレータ名.ReadOnly = True
        Me.dgc特記_施設_最終更新オペレータ名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgc特記_施設_薬情特記
        '
        Me.dgc特記_施設_薬情特記.DataPropertyName = "YakujoTokkiS"
        Me.dgc特記_施設_薬情特記.HeaderText = "薬情特記事項"
        Me.dgc特記_施設_薬情特記.Name = "dgc特記_施設_薬情特記"
        Me.dgc特記_施設_薬情特記.ReadOnly = True
        Me.dgc特記_施設_薬情特記.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgc特記_施設_薬情特記.Width = 340
        '
        'dgc特記_薬局名
        '
        Me.dgc特記_薬局名.DataPropertyName = "YakkyokuName"
        Me.dgc特記_薬局名.HeaderText = "薬局名"
        Me.dgc特記_薬局名.Name = "dgc特記_薬局名"
        Me.dgc特記_薬局名.ReadOnly = True
        Me.dgc特記_薬局名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgc特記_薬局名.Width = 150
        '
        'dgc特記_薬局_最終更新オペレータ名
        '
        Me.dgc特記_薬局_最終更新オペレータ名.DataPropertyName = "LastUpdateOPNameY"
        Me.dgc特記_薬局_最終更新オペレータ名.HeaderText = "最終更新者"
        Me.dgc特記_薬局_最終更新オペレータ名.Name = "dgc特記_薬局_最終更新オペレータ名"
        Me.dgc特記_薬局_最終更新オペレータ名.ReadOnly = True
        Me.dgc特記_薬局_最終更新オペレータ名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgc特記_薬局_薬情特記
        '
        Me.dgc特記_薬局_薬情特記.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgc特記_薬局_薬情特記.DataPropertyName = "YakujoTokkiY"
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgc特記_薬局_薬情特記.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgc特記_薬局_薬情特記.HeaderText = "薬情特記事項"
        Me.dgc特記_薬局_薬情特記.Name = "dgc特記_薬局_薬情特記"
        Me.dgc特記_薬局_薬情特記.ReadOnly = True
        Me.dgc特記_薬局_薬情特記.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'gccTabPager
        '
        Me.gccTabPager.Appearance = CType(3, GrapeCity.Win.Containers.TabAppearance)
        Me.gccTabPager.LayoutStyle = CType(1, GrapeCity.Win.Containers.LayoutStyle)
        Me.gccTabPager.Location = New System.Drawing.Point(449, 614)
        Me.gccTabPager.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTabPager.Name = "gccTabPager"
        Me.gccTabPager.Size = New System.Drawing.Size(511, 48)
        Me.gccTabPager.TabIndex = 10054
        Me.gccTabPager.TabPages.Add(Me.gccTpgPagerContact)
        Me.gccTabPager.TabPages.Add(Me.gccTabPagePagerCollabo)
        Me.gccTabPager.TabPages.Add(Me.gccTpgPagerTokki)
        '
        'gccTpgPagerContact
        '
        Me.gccTpgPagerContact.Controls.Add(Me.uscPagerContact)
        Me.gccTpgPagerContact.Location = New System.Drawing.Point(4, 2)
        Me.gccTpgPagerContact.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTpgPagerContact.Name = "gccTpgPagerContact"
        Me.gccTpgPagerContact.Padding = New System.Windows.Forms.Padding(0)
        Me.gccTpgPagerContact.Size = New System.Drawing.Size(503, 42)
        Me.gccTpgPagerContact.TabIndex = 0
        Me.gccTpgPagerContact.Text = "GcTabPage1"
        Me.gccTpgPagerContact.UseVisualStyleBackColor = True
        '
        'uscPagerContact
        '
        Me.uscPagerContact.Location = New System.Drawing.Point(0, 0)
        Me.uscPagerContact.Margin = New System.Windows.Forms.Padding(0)
        Me.uscPagerContact.Name = "uscPagerContact"
        Me.uscPagerContact.NowPage = 0
        Me.uscPagerContact.RecordCount = 0
        Me.uscPagerContact.RecordsPerPage = 12
        Me.uscPagerContact.Size = New System.Drawing.Size(500, 40)
        Me.uscPagerContact.TabIndex = 210
        '
        'gccTabPagePagerCollabo
        '
        Me.gccTabPagePagerCollabo.Controls.Add(Me.uscPagerCollabo)
        Me.gccTabPagePagerCollabo.Location = New System.Drawing.Point(4, 2)
        Me.gccTabPagePagerCollabo.Margin = New System.Windows.Forms.Padding(0)
        Me.gccTabPagePagerCollabo.Name = "gccTabPagePagerCollabo"
        Me.gccTabPagePagerCollabo.Padding = New System.Windows.Forms.Padding(0)
        Me.gccTabPagePagerCollabo.Size = New System.Drawing.Size(503, 42)
        Me.gccTabPagePagerCollabo.TabIndex = 1
        Me.gccTabPagePagerCollabo.Text = "GcTabPage2"
        Me.gccTabPagePagerCollabo.UseVisualStyleBackColor = True
        '
        'uscPagerCollabo
        '
        Me.uscPagerCollabo.Location = New System.Drawing.Point(0, 0)
        Me.uscPagerCollabo.Margin = New System.Windows.Forms.Padding(0)
        Me.uscPagerCollabo.Name = "uscPagerCollabo"
        Me.uscPagerCollabo.NowPage = 0
        Me.uscPagerCollabo.RecordCount = 0
        Me.uscPagerCollabo.RecordsPerPage = 12
        Me.uscPagerCollabo.Size = New System.Drawing.Size(500, 40)
        Me.uscPagerCollabo.TabIndex = 151
        '
        'gccTpgPagerTokki
        '
        Me.gccTpgPagerTokki.Controls.Add(Me.uscPagerTokki)
        Me.gccTpgPagerTokki.Location = New System.Drawing.Point(4, 2)
        Me.gccTpgPagerTokki.Name = "gccTpgPagerTokki"
        Me.gccTpgPagerTokki.Size = New System.Drawing.Size(503, 42)
        Me.gccTpgPagerTokki.TabIndex = 2
        Me.gccTpgPagerTokki.Text = "GcTabPage1"
        Me.gccTpgPagerTokki.UseVisualStyleBackColor = True
        '
        'uscPagerTokki
        '
        Me.uscPagerTokki.Location = New System.Drawing.Point(0, 0)
        Me.uscPagerTokki.Margin = New System.Windows.Forms.Padding(0)
        Me.uscPagerTokki.Name = "uscPagerTokki"
        Me.uscPagerTokki.NowPage = 0
        Me.uscPagerTokki.RecordCount = 0
        Me.uscPagerTokki.RecordsPerPage = 12
        Me.uscPagerTokki.Size = New System.Drawing.Size(500, 40)
        Me.uscPagerTokki.TabIndex = 151
        '
        'gccTabSort
        '
        Me.gccTabSort.Appearance = CType(3, GrapeCity.Win.Containers.TabAppearance)
        Me.gccTabSort.LayoutStyle = CType(1, GrapeCity.Win.Containers.LayoutStyle)
        Me.gccTabSort.Location = New System.Drawing.Point(1120, 105)
        Me.gccTabSort.Name = "gccTabSort"
        Me.gccTabSort.Size = New System.Drawing.Size(200, 35)
        Me.gccTabSort.TabIndex = 40
        Me.gccTabSort.TabPages.Add(Me.gccTpgSortContact)
        Me.gccTabSort.TabPages.Add(Me.gccTpgSortCollabo)
        Me.gccTabSort.TabPages.Add(Me.gccTpgSortTokki)
        '
        'gccTpgSortContact
        '
        Me.gccTpgSortContact.Controls.Add(Me.cmbSortContact)
        Me.gccTpgSortContact.Location = New System.Drawing.Point(4, 2)
        Me.gccTpgSortContact.Name = "gccTpgSortContact"
        Me.gccTpgSortContact.Size = New System.Drawing.Size(192, 29)
        Me.gccTpgSortContact.TabIndex = 0
        Me.gccTpgSortContact.Text = "施設内用"
        Me.gccTpgSortContact.UseVisualStyleBackColor = True
        '
        'gccTpgSortCollabo
        '
        Me.gccTpgSortCollabo.Controls.Add(Me.cmbSortCollabo)
        Me.gccTpgSortCollabo.Location = New System.Drawing.Point(4, 2)
        Me.gccTpgSortCollabo.Name = "gccTpgSortCollabo"
        Me.gccTpgSortCollabo.Size = New System.Drawing.Size(192, 29)
        Me.gccTpgSortCollabo.TabIndex = 2
        Me.gccTpgSortCollabo.Text = "(施設⇔薬局)用"
        Me.gccTpgSortCollabo.UseVisualStyleBackColor = True
        '
        'cmbSortCollabo
        '
        Me.cmbSortCollabo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortCollabo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSortCollabo.FormattingEnabled = True
        Me.cmbSortCollabo.Items.AddRange(New Object() {"測定日時"})
        Me.cmbSortCollabo.Location = New System.Drawing.Point(0, 0)
        Me.cmbSortCollabo.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbSortCollabo.Name = "cmbSortCollabo"
        Me.cmbSortCollabo.Size = New System.Drawing.Size(190, 24)
        Me.cmbSortCollabo.TabIndex = 121
        '
        'gccTpgSortTokki
        '
        Me.gccTpgSortTokki.Controls.Add(Me.cmbSortTokki)
        Me.gccTpgSortTokki.Location = New System.Drawing.Point(4, 2)
        Me.gccTpgSortTokki.Name = "gccTpgSortTokki"
        Me.gccTpgSortTokki.Size = New System.Drawing.Size(192, 29)
        Me.gccTpgSortTokki.TabIndex = 1
        Me.gccTpgSortTokki.Text = "特記事項用"
        Me.gccTpgSortTokki.UseVisualStyleBackColor = True
        '
        'cmbSortTokki
        '
        Me.cmbSortTokki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortTokki.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSortTokki.FormattingEnabled = True
        Me.cmbSortTokki.Items.AddRange(New Object() {"測定日時"})
        Me.cmbSortTokki.Location = New System.Drawing.Point(0, 0)
        Me.cmbSortTokki.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbSortTokki.Name = "cmbSortTokki"
        Me.cmbSortTokki.Size = New System.Drawing.Size(190, 24)
        Me.cmbSortTokki.TabIndex = 121
        '
        'lblMemoForDevelop
        '
        Me.lblMemoForDevelop.AutoSize = True
        Me.lblMemoForDevelop.ForeColor = System.Drawing.Color.Red
        Me.lblMemoForDevelop.Location = New System.Drawing.Point(131, 648)
        Me.lblMemoForDevelop.Name = "lblMemoForDevelop"
        Me.lblMemoForDevelop.Size = New System.Drawing.Size(436, 12)
        Me.lblMemoForDevelop.TabIndex = 10070
        Me.lblMemoForDevelop.Text = "デザイン時、タブページのタブは2回クリックしないと、DataGridViewが表示されない場合がある"
        Me.lblMemoForDevelop.Visible = False
        '
        'uscRiyousyaInf
        '
        Me.uscRiyousyaInf.BackColor = System.Drawing.Color.LightYellow
        Me.uscRiyousyaInf.Location = New System.Drawing.Point(30, 5)
        Me.uscRiyousyaInf.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.uscRiyousyaInf.Name = "uscRiyousyaInf"
        Me.uscRiyousyaInf.Size = New System.Drawing.Size(377, 87)
        Me.uscRiyousyaInf.TabIndex = 10020
        Me.uscRiyousyaInf.TabStop = False
        '
        'uscDateChanger1
        '
        Me.uscDateChanger1.CurrentDate = New Date(2018, 3, 25, 0, 0, 0, 0)
        Me.uscDateChanger1.FormatMode = PharmaLibClient.UscDateChanger.EnmFormatMode.Wareki
        Me.uscDateChanger1.Location = New System.Drawing.Point(91, 100)
        Me.uscDateChanger1.Margin = New System.Windows.Forms.Padding(0)
        Me.uscDateChanger1.Name = "uscDateChanger1"
        Me.uscDateChanger1.Size = New System.Drawing.Size(225, 26)
        Me.uscDateChanger1.TabIndex = 10
        '
        'UscPeriodFilter1
        '
        Me.UscPeriodFilter1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UscPeriodFilter1.Location = New System.Drawing.Point(422, 48)
        Me.UscPeriodFilter1.Margin = New System.Windows.Forms.Padding(0)
        Me.UscPeriodFilter1.Name = "UscPeriodFilter1"
        Me.UscPeriodFilter1.Size = New System.Drawing.Size(254, 50)
        Me.UscPeriodFilter1.TabIndex = 10071
        '
        'FS1400
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1340, 661)
        Me.Controls.Add(Me.lblMemoForDevelop)
        Me.Controls.Add(Me.gccTabPager)
        Me.Controls.Add(Me.gccTabDgv)
        Me.Controls.Add(Me.lblPeriodCaption)
        Me.Controls.Add(Me.gccLblPeriodo)
        Me.Controls.Add(Me.uscRiyousyaInf)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCalender)
        Me.Controls.Add(Me.lblSort)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblMonth)
        Me.Controls.Add(Me.uscDateChanger1)
        Me.Controls.Add(Me.gccTabSort)
        Me.Controls.Add(Me.UscPeriodFilter1)
        Me.Name = "FS1400"
        Me.Text = "[服薬] 連絡事項一覧"
        CType(Me.gccTabDgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTabDgv.ResumeLayout(False)
        Me.gccTpgDgvContact.ResumeLayout(False)
        CType(Me.gccTblDgvContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTblDgvContact.ResumeLayout(False)
        Me.gbxFilterContact.ResumeLayout(False)
        Me.tblFilterLastUpdateOPNameS_Contact.ResumeLayout(False)
        Me.tblFilterLastUpdateOPNameS_Contact.PerformLayout()
        CType(Me.dgvIchiranContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTpgDgvCollabo.ResumeLayout(False)
        CType(Me.gccTblDgvCollabo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTblDgvCollabo.ResumeLayout(False)
        CType(Me.dgvIchiranCollabo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxFilterCollabo.ResumeLayout(False)
        Me.tblFilterLastUpdateOPNameY_Collabo.ResumeLayout(False)
        Me.tblFilterLastUpdateOPNameY_Collabo.PerformLayout()
        Me.tblFilterLastUpdateOPNameS_Collabo.ResumeLayout(False)
        Me.tblFilterLastUpdateOPNameS_Collabo.PerformLayout()
        Me.tblFilterYakujoNumberCollabo.ResumeLayout(False)
        Me.tblFilterYakujoNumberCollabo.PerformLayout()
        Me.tblFilterYakkyokuNameCollabo.ResumeLayout(False)
        Me.tblFilterYakkyokuNameCollabo.PerformLayout()
        Me.gccTpgDgvTokki.ResumeLayout(False)
        CType(Me.gccTblDgvTokki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTblDgvTokki.ResumeLayout(False)
        Me.gbxFilterTokki.ResumeLayout(False)
        Me.tblFilterLastUpdateOPNameY_Tokki.ResumeLayout(False)
        Me.tblFilterLastUpdateOPNameY_Tokki.PerformLayout()
        Me.tblFilterLastUpdateOPNameS_Tokki.ResumeLayout(False)
        Me.tblFilterLastUpdateOPNameS_Tokki.PerformLayout()
        Me.tblFilterYakujoNumberTokki.ResumeLayout(False)
        Me.tblFilterYakujoNumberTokki.PerformLayout()
        Me.tblFilterYakkyokuNameTokki.ResumeLayout(False)
        Me.tblFilterYakkyokuNameTokki.PerformLayout()
        CType(Me.dgvIchiranTokki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTabPager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTabPager.ResumeLayout(False)
        Me.gccTpgPagerContact.ResumeLayout(False)
        Me.gccTabPagePagerCollabo.ResumeLayout(False)
        Me.gccTpgPagerTokki.ResumeLayout(False)
        CType(Me.gccTabSort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTabSort.ResumeLayout(False)
        Me.gccTpgSortContact.ResumeLayout(False)
        Me.gccTpgSortCollabo.ResumeLayout(False)
        Me.gccTpgSortTokki.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
