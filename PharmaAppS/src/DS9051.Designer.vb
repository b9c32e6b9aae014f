<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DS9051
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DS9051))
		Me.pnlInput = New System.Windows.Forms.Panel()
		Me.GccTbxIryouKAddress = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.gccTbxCode = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.lblCode = New System.Windows.Forms.Label()
		Me.gccTbxBiko = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.gccLblBikoCnt = New GrapeCity.Win.Buttons.GcLabel()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.gccTbxIryouKName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.gccTbxIryouKTel = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.lblIryouKAddress = New System.Windows.Forms.Label()
		Me.lblIryouKTel = New System.Windows.Forms.Label()
		Me.lblIryouKName = New System.Windows.Forms.Label()
		Me.tbxNo = New System.Windows.Forms.TextBox()
		Me.lblRoomCD = New System.Windows.Forms.Label()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.btnBack = New System.Windows.Forms.Button()
		Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
		Me.gccTbxSrcIryouKTel = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.pnlIchiran = New System.Windows.Forms.Panel()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.btnSearch = New System.Windows.Forms.Button()
		Me.gccTbxSrcIryouKName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.Label3 = New System.Windows.Forms.Label()
		Me.CbxSrcTodoufuken = New System.Windows.Forms.ComboBox()
		Me.lblAddress1 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.lstYakkyoku = New System.Windows.Forms.ListBox()
		Me.btnSentaku = New System.Windows.Forms.Button()
		Me.TabControl1 = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.lblWarning = New System.Windows.Forms.Label()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.btnAllDel = New System.Windows.Forms.Button()
		Me.btnAllSel = New System.Windows.Forms.Button()
		Me.btnDelSel = New System.Windows.Forms.Button()
		Me.btnAddSel = New System.Windows.Forms.Button()
		Me.dgvSelRiyousya = New System.Windows.Forms.DataGridView()
		Me.colICD = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colICheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
		Me.colIName = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.btnSearchRiyo = New System.Windows.Forms.Button()
		Me.gccTbxSrcName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.Label8 = New System.Windows.Forms.Label()
		Me.dgvAllRiyousya = New System.Windows.Forms.DataGridView()
		Me.colCD = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ColCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
		Me.ColName = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.pnlInput.SuspendLayout()
		CType(Me.GccTbxIryouKAddress, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gccTbxCode, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gccTbxBiko, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gccTbxIryouKName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gccTbxIryouKTel, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gccTbxSrcIryouKTel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlIchiran.SuspendLayout()
		CType(Me.gccTbxSrcIryouKName, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabControl1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		CType(Me.dgvSelRiyousya, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		CType(Me.gccTbxSrcName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dgvAllRiyousya, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'pnlInput
		'
		Me.pnlInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pnlInput.Controls.Add(Me.GccTbxIryouKAddress)
		Me.pnlInput.Controls.Add(Me.gccTbxCode)
		Me.pnlInput.Controls.Add(Me.lblCode)
		Me.pnlInput.Controls.Add(Me.gccTbxBiko)
		Me.pnlInput.Controls.Add(Me.gccLblBikoCnt)
		Me.pnlInput.Controls.Add(Me.Label2)
		Me.pnlInput.Controls.Add(Me.gccTbxIryouKName)
		Me.pnlInput.Controls.Add(Me.gccTbxIryouKTel)
		Me.pnlInput.Controls.Add(Me.lblIryouKAddress)
		Me.pnlInput.Controls.Add(Me.lblIryouKTel)
		Me.pnlInput.Controls.Add(Me.lblIryouKName)
		Me.pnlInput.Controls.Add(Me.tbxNo)
		Me.pnlInput.Controls.Add(Me.lblRoomCD)
		Me.pnlInput.Location = New System.Drawing.Point(6, 237)
		Me.pnlInput.Name = "pnlInput"
		Me.pnlInput.Size = New System.Drawing.Size(728, 330)
		Me.pnlInput.TabIndex = 1
		'
		'GccTbxIryouKAddress
		'
		Me.GccTbxIryouKAddress.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.GccTbxIryouKAddress.HighlightText = True
		Me.GccTbxIryouKAddress.Location = New System.Drawing.Point(108, 201)
		Me.GccTbxIryouKAddress.MaxLength = 100
		Me.GccTbxIryouKAddress.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
		Me.GccTbxIryouKAddress.Name = "GccTbxIryouKAddress"
		Me.GccTbxIryouKAddress.ReadOnly = True
		Me.GccTbxIryouKAddress.ReadOnlyBackColor = System.Drawing.SystemColors.Control
		Me.GcShortcut1.SetShortcuts(Me.GccTbxIryouKAddress, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.GccTbxIryouKAddress}, New String() {"ShortcutClear"}))
		Me.GccTbxIryouKAddress.Size = New System.Drawing.Size(590, 28)
		Me.GccTbxIryouKAddress.TabIndex = 65
		Me.GccTbxIryouKAddress.TabStop = False
		'
		'gccTbxCode
		'
		Me.gccTbxCode.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.gccTbxCode.HighlightText = True
		Me.gccTbxCode.Location = New System.Drawing.Point(108, 61)
		Me.gccTbxCode.MaxLength = 10
		Me.gccTbxCode.Name = "gccTbxCode"
		Me.gccTbxCode.ReadOnly = True
		Me.gccTbxCode.ReadOnlyBackColor = System.Drawing.SystemColors.Control
		Me.gccTbxCode.Size = New System.Drawing.Size(131, 28)
		Me.gccTbxCode.TabIndex = 62
		Me.gccTbxCode.TabStop = False
		'
		'lblCode
		'
		Me.lblCode.AutoSize = True
		Me.lblCode.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblCode.Location = New System.Drawing.Point(0, 66)
		Me.lblCode.Name = "lblCode"
		Me.lblCode.Size = New System.Drawing.Size(90, 19)
		Me.lblCode.TabIndex = 1284
		Me.lblCode.Text = "機関コード"
		'
		'gccTbxBiko
		'
		Me.gccTbxBiko.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.gccTbxBiko.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.gccTbxBiko.Location = New System.Drawing.Point(108, 244)
		Me.gccTbxBiko.MaxLength = 100
		Me.gccTbxBiko.Multiline = True
		Me.gccTbxBiko.Name = "gccTbxBiko"
		Me.gccTbxBiko.ReadOnlyBackColor = System.Drawing.SystemColors.Control
		Me.gccTbxBiko.ScrollBarMode = GrapeCity.Win.Editors.ScrollBarMode.Fixed
		Me.gccTbxBiko.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.gccTbxBiko.Size = New System.Drawing.Size(590, 56)
		Me.gccTbxBiko.TabIndex = 70
		'
		'gccLblBikoCnt
		'
		Me.gccLblBikoCnt.AutoSize = True
		Me.gccLblBikoCnt.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
		Me.gccLblBikoCnt.Location = New System.Drawing.Point(588, 303)
		Me.gccLblBikoCnt.Name = "gccLblBikoCnt"
		Me.gccLblBikoCnt.Size = New System.Drawing.Size(110, 19)
		Me.gccLblBikoCnt.TabIndex = 1282
		Me.gccLblBikoCnt.Text = "残り文字数：000"
		Me.gccLblBikoCnt.Visible = False
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.Location = New System.Drawing.Point(22, 244)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(47, 19)
		Me.Label2.TabIndex = 1281
		Me.Label2.Text = "備考"
		'
		'gccTbxIryouKName
		'
		Me.gccTbxIryouKName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.gccTbxIryouKName.HighlightText = True
		Me.gccTbxIryouKName.Location = New System.Drawing.Point(108, 109)
		Me.gccTbxIryouKName.MaxLength = 50
		Me.gccTbxIryouKName.Name = "gccTbxIryouKName"
		Me.gccTbxIryouKName.ReadOnly = True
		Me.gccTbxIryouKName.ReadOnlyBackColor = System.Drawing.SystemColors.Control
		Me.gccTbxIryouKName.Size = New System.Drawing.Size(590, 28)
		Me.gccTbxIryouKName.TabIndex = 63
		Me.gccTbxIryouKName.TabStop = False
		'
		'gccTbxIryouKTel
		'
		Me.gccTbxIryouKTel.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.gccTbxIryouKTel.HighlightText = True
		Me.gccTbxIryouKTel.Location = New System.Drawing.Point(108, 157)
		Me.gccTbxIryouKTel.MaxLength = 20
		Me.gccTbxIryouKTel.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
		Me.gccTbxIryouKTel.Name = "gccTbxIryouKTel"
		Me.gccTbxIryouKTel.ReadOnly = True
		Me.gccTbxIryouKTel.ReadOnlyBackColor = System.Drawing.SystemColors.Control
		Me.GcShortcut1.SetShortcuts(Me.gccTbxIryouKTel, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.gccTbxIryouKTel}, New String() {"ShortcutClear"}))
		Me.gccTbxIryouKTel.Size = New System.Drawing.Size(157, 28)
		Me.gccTbxIryouKTel.TabIndex = 64
		Me.gccTbxIryouKTel.TabStop = False
		'
		'lblIryouKAddress
		'
		Me.lblIryouKAddress.AutoSize = True
		Me.lblIryouKAddress.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblIryouKAddress.Location = New System.Drawing.Point(22, 201)
		Me.lblIryouKAddress.Name = "lblIryouKAddress"
		Me.lblIryouKAddress.Size = New System.Drawing.Size(66, 19)
		Me.lblIryouKAddress.TabIndex = 4
		Me.lblIryouKAddress.Text = "所在地"
		'
		'lblIryouKTel
		'
		Me.lblIryouKTel.AutoSize = True
		Me.lblIryouKTel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblIryouKTel.Location = New System.Drawing.Point(22, 160)
		Me.lblIryouKTel.Name = "lblIryouKTel"
		Me.lblIryouKTel.Size = New System.Drawing.Size(66, 19)
		Me.lblIryouKTel.TabIndex = 4
		Me.lblIryouKTel.Text = "連絡先"
		'
		'lblIryouKName
		'
		Me.lblIryouKName.AutoSize = True
		Me.lblIryouKName.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblIryouKName.Location = New System.Drawing.Point(22, 114)
		Me.lblIryouKName.Name = "lblIryouKName"
		Me.lblIryouKName.Size = New System.Drawing.Size(66, 19)
		Me.lblIryouKName.TabIndex = 2
		Me.lblIryouKName.Text = "薬局名"
		'
		'tbxNo
		'
		Me.tbxNo.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.tbxNo.Location = New System.Drawing.Point(108, 16)
		Me.tbxNo.MaxLength = 1
		Me.tbxNo.Name = "tbxNo"
		Me.tbxNo.ReadOnly = True
		Me.tbxNo.Size = New System.Drawing.Size(80, 28)
		Me.tbxNo.TabIndex = 61
		Me.tbxNo.TabStop = False
		'
		'lblRoomCD
		'
		Me.lblRoomCD.AutoSize = True
		Me.lblRoomCD.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblRoomCD.Location = New System.Drawing.Point(22, 21)
		Me.lblRoomCD.Name = "lblRoomCD"
		Me.lblRoomCD.Size = New System.Drawing.Size(35, 19)
		Me.lblRoomCD.TabIndex = 0
		Me.lblRoomCD.Text = "No."
		'
		'btnSave
		'
		Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
		Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnSave.Location = New System.Drawing.Point(674, 636)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(96, 40)
		Me.btnSave.TabIndex = 200
		Me.btnSave.Text = " 保  存"
		Me.btnSave.UseVisualStyleBackColor = True
		'
		'btnBack
		'
		Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
		Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnBack.Location = New System.Drawing.Point(12, 637)
		Me.btnBack.Name = "btnBack"
		Me.btnBack.Size = New System.Drawing.Size(96, 40)
		Me.btnBack.TabIndex = 210
		Me.btnBack.Text = "閉じる"
		Me.btnBack.UseVisualStyleBackColor = True
		'
		'gccTbxSrcIryouKTel
		'
		Me.gccTbxSrcIryouKTel.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.gccTbxSrcIryouKTel.Location = New System.Drawing.Point(8, 145)
		Me.gccTbxSrcIryouKTel.MaxLength = 20
		Me.gccTbxSrcIryouKTel.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
		Me.gccTbxSrcIryouKTel.Name = "gccTbxSrcIryouKTel"
		Me.gccTbxSrcIryouKTel.ReadOnlyBackColor = System.Drawing.SystemColors.Control
		Me.GcShortcut1.SetShortcuts(Me.gccTbxSrcIryouKTel, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.gccTbxSrcIryouKTel}, New String() {"ShortcutClear"}))
		Me.gccTbxSrcIryouKTel.Size = New System.Drawing.Size(131, 28)
		Me.gccTbxSrcIryouKTel.TabIndex = 30
		Me.gccTbxSrcIryouKTel.Visible = False
		'
		'pnlIchiran
		'
		Me.pnlIchiran.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pnlIchiran.Controls.Add(Me.gccTbxSrcIryouKTel)
		Me.pnlIchiran.Controls.Add(Me.Label4)
		Me.pnlIchiran.Controls.Add(Me.btnSearch)
		Me.pnlIchiran.Controls.Add(Me.gccTbxSrcIryouKName)
		Me.pnlIchiran.Controls.Add(Me.Label3)
		Me.pnlIchiran.Controls.Add(Me.CbxSrcTodoufuken)
		Me.pnlIchiran.Controls.Add(Me.lblAddress1)
		Me.pnlIchiran.Controls.Add(Me.Label1)
		Me.pnlIchiran.Controls.Add(Me.lstYakkyoku)
		Me.pnlIchiran.Location = New System.Drawing.Point(6, 6)
		Me.pnlIchiran.Name = "pnlIchiran"
		Me.pnlIchiran.Size = New System.Drawing.Size(728, 179)
		Me.pnlIchiran.TabIndex = 1
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.Location = New System.Drawing.Point(5, 123)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(66, 19)
		Me.Label4.TabIndex = 1291
		Me.Label4.Text = "連絡先"
		Me.Label4.Visible = False
		'
		'btnSearch
		'
		Me.btnSearch.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnSearch.Location = New System.Drawing.Point(303, 90)
		Me.btnSearch.Name = "btnSearch"
		Me.btnSearch.Size = New System.Drawing.Size(96, 40)
		Me.btnSearch.TabIndex = 40
		Me.btnSearch.Text = "検索 ⇒"
		Me.btnSearch.UseVisualStyleBackColor = True
		'
		'gccTbxSrcIryouKName
		'
		Me.gccTbxSrcIryouKName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.gccTbxSrcIryouKName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.gccTbxSrcIryouKName.Location = New System.Drawing.Point(9, 92)
		Me.gccTbxSrcIryouKName.MaxLength = 30
		Me.gccTbxSrcIryouKName.Name = "gccTbxSrcIryouKName"
		Me.gccTbxSrcIryouKName.ReadOnlyBackColor = System.Drawing.SystemColors.Control
		Me.gccTbxSrcIryouKName.Size = New System.Drawing.Size(288, 28)
		Me.gccTbxSrcIryouKName.TabIndex = 20
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.Location = New System.Drawing.Point(5, 70)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(66, 19)
		Me.Label3.TabIndex = 1288
		Me.Label3.Text = "薬局名"
		'
		'CbxSrcTodoufuken
		'
		Me.CbxSrcTodoufuken.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CbxSrcTodoufuken.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.CbxSrcTodoufuken.FormattingEnabled = True
		Me.CbxSrcTodoufuken.Location = New System.Drawing.Point(8, 39)
		Me.CbxSrcTodoufuken.Name = "CbxSrcTodoufuken"
		Me.CbxSrcTodoufuken.Size = New System.Drawing.Size(125, 28)
		Me.CbxSrcTodoufuken.TabIndex = 10
		'
		'lblAddress1
		'
		Me.lblAddress1.AutoSize = True
		Me.lblAddress1.Font = New System.Drawing.Font("MS UI Gothic", 14.0!)
		Me.lblAddress1.Location = New System.Drawing.Point(4, 17)
		Me.lblAddress1.Name = "lblAddress1"
		Me.lblAddress1.Size = New System.Drawing.Size(85, 19)
		Me.lblAddress1.TabIndex = 1286
		Me.lblAddress1.Text = "都道府県"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.Location = New System.Drawing.Point(314, 7)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(85, 19)
		Me.Label1.TabIndex = 1285
		Me.Label1.Text = "薬局選択"
		'
		'lstYakkyoku
		'
		Me.lstYakkyoku.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lstYakkyoku.FormattingEnabled = True
		Me.lstYakkyoku.ItemHeight = 16
		Me.lstYakkyoku.Location = New System.Drawing.Point(403, 7)
		Me.lstYakkyoku.Name = "lstYakkyoku"
		Me.lstYakkyoku.Size = New System.Drawing.Size(318, 164)
		Me.lstYakkyoku.TabIndex = 50
		'
		'btnSentaku
		'
		Me.btnSentaku.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnSentaku.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnSentaku.Location = New System.Drawing.Point(310, 191)
		Me.btnSentaku.Name = "btnSentaku"
		Me.btnSentaku.Size = New System.Drawing.Size(96, 40)
		Me.btnSentaku.TabIndex = 60
		Me.btnSentaku.Text = "↓選択"
		Me.btnSentaku.UseVisualStyleBackColor = True
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.TabPage1)
		Me.TabControl1.Controls.Add(Me.TabPage2)
		Me.TabControl1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.TabControl1.Location = New System.Drawing.Point(12, 12)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(758, 619)
		Me.TabControl1.TabIndex = 91
		'
		'TabPage1
		'
		Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.TabPage1.Controls.Add(Me.lblWarning)
		Me.TabPage1.Controls.Add(Me.pnlInput)
		Me.TabPage1.Controls.Add(Me.btnSentaku)
		Me.TabPage1.Controls.Add(Me.pnlIchiran)
		Me.TabPage1.Location = New System.Drawing.Point(4, 29)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(750, 586)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "薬局情報"
		'
		'lblWarning
		'
		Me.lblWarning.AutoSize = True
		Me.lblWarning.ForeColor = System.Drawing.Color.Red
		Me.lblWarning.Location = New System.Drawing.Point(255, 90)
		Me.lblWarning.Name = "lblWarning"
		Me.lblWarning.Size = New System.Drawing.Size(209, 19)
		Me.lblWarning.TabIndex = 1292
		Me.lblWarning.Text = "修正時は使用できません。"
		'
		'TabPage2
		'
		Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
		Me.TabPage2.Controls.Add(Me.Label5)
		Me.TabPage2.Controls.Add(Me.btnAllDel)
		Me.TabPage2.Controls.Add(Me.btnAllSel)
		Me.TabPage2.Controls.Add(Me.btnDelSel)
		Me.TabPage2.Controls.Add(Me.btnAddSel)
		Me.TabPage2.Controls.Add(Me.dgvSelRiyousya)
		Me.TabPage2.Controls.Add(Me.Panel1)
		Me.TabPage2.Location = New System.Drawing.Point(4, 29)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage2.Size = New System.Drawing.Size(750, 586)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "利用対象者"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.Location = New System.Drawing.Point(412, 43)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(142, 19)
		Me.Label5.TabIndex = 1296
		Me.Label5.Text = "薬局利用者一覧"
		'
		'btnAllDel
		'
		Me.btnAllDel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnAllDel.Location = New System.Drawing.Point(339, 420)
		Me.btnAllDel.Name = "btnAllDel"
		Me.btnAllDel.Size = New System.Drawing.Size(75, 31)
		Me.btnAllDel.TabIndex = 160
		Me.btnAllDel.Text = "全削除"
		Me.btnAllDel.UseVisualStyleBackColor = True
		'
		'btnAllSel
		'
		Me.btnAllSel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnAllSel.Location = New System.Drawing.Point(339, 164)
		Me.btnAllSel.Name = "btnAllSel"
		Me.btnAllSel.Size = New System.Drawing.Size(75, 31)
		Me.btnAllSel.TabIndex = 130
		Me.btnAllSel.Text = "全追加"
		Me.btnAllSel.UseVisualStyleBackColor = True
		'
		'btnDelSel
		'
		Me.btnDelSel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnDelSel.Location = New System.Drawing.Point(339, 326)
		Me.btnDelSel.Name = "btnDelSel"
		Me.btnDelSel.Size = New System.Drawing.Size(75, 31)
		Me.btnDelSel.TabIndex = 150
		Me.btnDelSel.Text = "←削除"
		Me.btnDelSel.UseVisualStyleBackColor = True
		'
		'btnAddSel
		'
		Me.btnAddSel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnAddSel.Location = New System.Drawing.Point(339, 278)
		Me.btnAddSel.Name = "btnAddSel"
		Me.btnAddSel.Size = New System.Drawing.Size(75, 31)
		Me.btnAddSel.TabIndex = 140
		Me.btnAddSel.Text = "追加→"
		Me.btnAddSel.UseVisualStyleBackColor = True
		'
		'dgvSelRiyousya
		'
		Me.dgvSelRiyousya.AllowUserToAddRows = False
		Me.dgvSelRiyousya.AllowUserToDeleteRows = False
		Me.dgvSelRiyousya.AllowUserToResizeColumns = False
		Me.dgvSelRiyousya.AllowUserToResizeRows = False
		Me.dgvSelRiyousya.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvSelRiyousya.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colICD, Me.colICheck, Me.colIName})
		Me.dgvSelRiyousya.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
		Me.dgvSelRiyousya.Location = New System.Drawing.Point(417, 68)
		Me.dgvSelRiyousya.MultiSelect = False
		Me.dgvSelRiyousya.Name = "dgvSelRiyousya"
		Me.dgvSelRiyousya.RowHeadersVisible = False
		Me.dgvSelRiyousya.RowTemplate.Height = 21
		Me.dgvSelRiyousya.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvSelRiyousya.Size = New System.Drawing.Size(324, 495)
		Me.dgvSelRiyousya.TabIndex = 170
		'
		'colICD
		'
		Me.colICD.DataPropertyName = "Code"
		Me.colICD.HeaderText = "医療機関コード"
		Me.colICD.Name = "colICD"
		Me.colICD.Visible = False
		'
		'colICheck
		'
		Me.colICheck.DataPropertyName = "Checked"
		Me.colICheck.HeaderText = "選"
		Me.colICheck.Name = "colICheck"
		Me.colICheck.Width = 38
		'
		'colIName
		'
		Me.colIName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.colIName.DataPropertyName = "Name"
		Me.colIName.HeaderText = "氏名"
		Me.colIName.Name = "colIName"
		Me.colIName.ReadOnly = True
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.btnSearchRiyo)
		Me.Panel1.Controls.Add(Me.gccTbxSrcName)
		Me.Panel1.Controls.Add(Me.Label8)
		Me.Panel1.Controls.Add(Me.dgvAllRiyousya)
		Me.Panel1.Location = New System.Drawing.Point(6, 6)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(343, 574)
		Me.Panel1.TabIndex = 0
		'
		'btnSearchRiyo
		'
		Me.btnSearchRiyo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnSearchRiyo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnSearchRiyo.Location = New System.Drawing.Point(236, 16)
		Me.btnSearchRiyo.Name = "btnSearchRiyo"
		Me.btnSearchRiyo.Size = New System.Drawing.Size(96, 40)
		Me.btnSearchRiyo.TabIndex = 110
		Me.btnSearchRiyo.Text = "検索 ↓"
		Me.btnSearchRiyo.UseVisualStyleBackColor = True
		'
		'gccTbxSrcName
		'
		Me.gccTbxSrcName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.gccTbxSrcName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.gccTbxSrcName.Location = New System.Drawing.Point(7, 22)
		Me.gccTbxSrcName.MaxLength = 30
		Me.gccTbxSrcName.Name = "gccTbxSrcName"
		Me.gccTbxSrcName.ReadOnlyBackColor = System.Drawing.SystemColors.Control
		Me.gccTbxSrcName.Size = New System.Drawing.Size(223, 28)
		Me.gccTbxSrcName.TabIndex = 100
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label8.Location = New System.Drawing.Point(4, 2)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(85, 19)
		Me.Label8.TabIndex = 1293
		Me.Label8.Text = "利用者名"
		'
		'dgvAllRiyousya
		'
		Me.dgvAllRiyousya.AllowUserToAddRows = False
		Me.dgvAllRiyousya.AllowUserToDeleteRows = False
		Me.dgvAllRiyousya.AllowUserToResizeColumns = False
		Me.dgvAllRiyousya.AllowUserToResizeRows = False
		Me.dgvAllRiyousya.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvAllRiyousya.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCD, Me.ColCheck, Me.ColName})
		Me.dgvAllRiyousya.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
		Me.dgvAllRiyousya.Location = New System.Drawing.Point(5, 62)
		Me.dgvAllRiyousya.MultiSelect = False
		Me.dgvAllRiyousya.Name = "dgvAllRiyousya"
		Me.dgvAllRiyousya.RowHeadersVisible = False
		Me.dgvAllRiyousya.RowTemplate.Height = 21
		Me.dgvAllRiyousya.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvAllRiyousya.Size = New System.Drawing.Size(325, 495)
		Me.dgvAllRiyousya.TabIndex = 120
		'
		'colCD
		'
		Me.colCD.DataPropertyName = "Code"
		Me.colCD.HeaderText = "利用者コード"
		Me.colCD.Name = "colCD"
		Me.colCD.Visible = False
		'
		'ColCheck
		'
		Me.ColCheck.DataPropertyName = "Checked"
		Me.ColCheck.HeaderText = "選"
		Me.ColCheck.Name = "ColCheck"
		Me.ColCheck.Width = 38
		'
		'ColName
		'
		Me.ColName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.ColName.DataPropertyName = "Name"
		Me.ColName.HeaderText = "氏名"
		Me.ColName.Name = "ColName"
		Me.ColName.ReadOnly = True
		'
		'DS9051
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(780, 688)
		Me.ControlBox = False
		Me.Controls.Add(Me.TabControl1)
		Me.Controls.Add(Me.btnBack)
		Me.Controls.Add(Me.btnSave)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "DS9051"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "DS9051"
		Me.pnlInput.ResumeLayout(False)
		Me.pnlInput.PerformLayout()
		CType(Me.GccTbxIryouKAddress, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gccTbxCode, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gccTbxBiko, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gccTbxIryouKName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gccTbxIryouKTel, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gccTbxSrcIryouKTel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlIchiran.ResumeLayout(False)
		Me.pnlIchiran.PerformLayout()
		CType(Me.gccTbxSrcIryouKName, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabPage1.PerformLayout()
		Me.TabPage2.ResumeLayout(False)
		Me.TabPage2.PerformLayout()
		CType(Me.dgvSelRiyousya, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		CType(Me.gccTbxSrcName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dgvAllRiyousya, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents pnlInput As System.Windows.Forms.Panel
	Friend WithEvents lblIryouKTel As System.Windows.Forms.Label
	Friend WithEvents lblIryouKName As System.Windows.Forms.Label
	Friend WithEvents tbxNo As System.Windows.Forms.TextBox
	Friend WithEvents lblRoomCD As System.Windows.Forms.Label
	Public WithEvents btnSave As System.Windows.Forms.Button
	Public WithEvents btnBack As System.Windows.Forms.Button
	Friend WithEvents lblIryouKAddress As System.Windows.Forms.Label
	Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
	Friend WithEvents gccTbxIryouKName As GrapeCity.Win.Editors.GcTextBox
	Friend WithEvents gccTbxIryouKTel As GrapeCity.Win.Editors.GcTextBox
	Friend WithEvents gccTbxBiko As GrapeCity.Win.Editors.GcTextBox
	Friend WithEvents gccLblBikoCnt As GrapeCity.Win.Buttons.GcLabel
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents gccTbxCode As GrapeCity.Win.Editors.GcTextBox
	Friend WithEvents lblCode As System.Windows.Forms.Label
	Friend WithEvents GccTbxIryouKAddress As GrapeCity.Win.Editors.GcTextBox
	Friend WithEvents pnlIchiran As System.Windows.Forms.Panel
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents lstYakkyoku As System.Windows.Forms.ListBox
	Public WithEvents btnSentaku As System.Windows.Forms.Button
	Friend WithEvents gccTbxSrcIryouKTel As GrapeCity.Win.Editors.GcTextBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents btnSearch As System.Windows.Forms.Button
	Friend WithEvents gccTbxSrcIryouKName As GrapeCity.Win.Editors.GcTextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents CbxSrcTodoufuken As System.Windows.Forms.ComboBox
	Friend WithEvents lblAddress1 As System.Windows.Forms.Label
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents dgvAllRiyousya As System.Windows.Forms.DataGridView
	Friend WithEvents dgvSelRiyousya As System.Windows.Forms.DataGridView
	Public WithEvents btnSearchRiyo As System.Windows.Forms.Button
	Friend WithEvents gccTbxSrcName As GrapeCity.Win.Editors.GcTextBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents lblWarning As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents btnAllDel As System.Windows.Forms.Button
	Friend WithEvents btnAllSel As System.Windows.Forms.Button
	Friend WithEvents btnDelSel As System.Windows.Forms.Button
	Friend WithEvents btnAddSel As System.Windows.Forms.Button
	Friend WithEvents colICD As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colICheck As System.Windows.Forms.DataGridViewCheckBoxColumn
	Friend WithEvents colIName As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colCD As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ColCheck As System.Windows.Forms.DataGridViewCheckBoxColumn
	Friend WithEvents ColName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
