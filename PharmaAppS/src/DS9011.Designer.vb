<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DS9011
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
        Dim DateField2 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField2 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim GcBalloonTipNotify1 As GrapeCity.Win.Editors.GcBalloonTipNotify = New GrapeCity.Win.Editors.GcBalloonTipNotify()
        Dim FocusProcess1 As GrapeCity.Win.Editors.FocusProcess = New GrapeCity.Win.Editors.FocusProcess()
        Dim InvalidValue1 As GrapeCity.Win.Editors.GcDateValidator.InvalidValue = New GrapeCity.Win.Editors.GcDateValidator.InvalidValue()
        Me.pnlInput = New System.Windows.Forms.Panel()
        Me.GcLabel1 = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccTbxBiko = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccLblBikoCnt = New GrapeCity.Win.Buttons.GcLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gccTbxFirstName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccTbxFirstKana = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccTbxFamilyKana = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccTbxFamilyName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccDteBirthDay = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.BtnClearPic = New System.Windows.Forms.Button()
        Me.btnImportPic = New System.Windows.Forms.Button()
        Me.PctFace = New System.Windows.Forms.PictureBox()
        Me.chkTaikyo = New System.Windows.Forms.CheckBox()
        Me.cmbRoom = New System.Windows.Forms.ComboBox()
        Me.cmbGender = New System.Windows.Forms.ComboBox()
        Me.lblBiko = New System.Windows.Forms.Label()
        Me.lblRoom = New System.Windows.Forms.Label()
        Me.lblGender = New System.Windows.Forms.Label()
        Me.lblAgeCaption = New System.Windows.Forms.Label()
        Me.lblAge = New System.Windows.Forms.Label()
        Me.lblAgeCaptionSai = New System.Windows.Forms.Label()
        Me.lblBirthDay = New System.Windows.Forms.Label()
        Me.lblKana = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.tbxCode = New System.Windows.Forms.TextBox()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.pnlHistory = New System.Windows.Forms.Panel()
        Me.dtpYukoKigenTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpYukoKigenFrom = New System.Windows.Forms.DateTimePicker()
        Me.btnHistoryDelete = New System.Windows.Forms.Button()
        Me.btnHistoryEdit = New System.Windows.Forms.Button()
        Me.btnHistoryNew = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnYukoKigenToClear = New System.Windows.Forms.Button()
        Me.btnYukoKigenFromClear = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblYukoKigenTo = New System.Windows.Forms.Label()
        Me.lblYukoKigenFrom = New System.Windows.Forms.Label()
        Me.lblYukoKigen = New System.Windows.Forms.Label()
        Me.lblHistoryNumber = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GcIme1 = New GrapeCity.Win.Editors.GcIme()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gccDateValidatorBirth = New GrapeCity.Win.Editors.GcDateValidator()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlIchiran = New System.Windows.Forms.Panel()
        Me.dgvSUseYakkyoku = New System.Windows.Forms.DataGridView()
        Me.colIryokCD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.gccTbxSrcIryouKName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnAllDel = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dgvRiyouYakkyoku = New System.Windows.Forms.DataGridView()
        Me.ColIIryouKCD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColICheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colIName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIAdd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAllSel = New System.Windows.Forms.Button()
        Me.btnDelSel = New System.Windows.Forms.Button()
        Me.btnAddSel = New System.Windows.Forms.Button()
        Me.DSetCommon = New PharmaAppS.DSetCommon()
        Me.pnlInput.SuspendLayout()
        CType(Me.gccTbxBiko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxFirstKana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxFamilyKana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxFamilyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccDteBirthDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PctFace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHistory.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlIchiran.SuspendLayout()
        CType(Me.dgvSUseYakkyoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxSrcIryouKName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvRiyouYakkyoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSetCommon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlInput
        '
        Me.pnlInput.BackColor = System.Drawing.Color.Transparent
        Me.pnlInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInput.Controls.Add(Me.GcLabel1)
        Me.pnlInput.Controls.Add(Me.gccTbxBiko)
        Me.pnlInput.Controls.Add(Me.gccLblBikoCnt)
        Me.pnlInput.Controls.Add(Me.Label2)
        Me.pnlInput.Controls.Add(Me.gccTbxFirstName)
        Me.pnlInput.Controls.Add(Me.gccTbxFirstKana)
        Me.pnlInput.Controls.Add(Me.gccTbxFamilyKana)
        Me.pnlInput.Controls.Add(Me.gccTbxFamilyName)
        Me.pnlInput.Controls.Add(Me.gccDteBirthDay)
        Me.pnlInput.Controls.Add(Me.BtnClearPic)
        Me.pnlInput.Controls.Add(Me.btnImportPic)
        Me.pnlInput.Controls.Add(Me.PctFace)
        Me.pnlInput.Controls.Add(Me.chkTaikyo)
        Me.pnlInput.Controls.Add(Me.cmbRoom)
        Me.pnlInput.Controls.Add(Me.cmbGender)
        Me.pnlInput.Controls.Add(Me.lblBiko)
        Me.pnlInput.Controls.Add(Me.lblRoom)
        Me.pnlInput.Controls.Add(Me.lblGender)
        Me.pnlInput.Controls.Add(Me.lblAgeCaption)
        Me.pnlInput.Controls.Add(Me.lblAge)
        Me.pnlInput.Controls.Add(Me.lblAgeCaptionSai)
        Me.pnlInput.Controls.Add(Me.lblBirthDay)
        Me.pnlInput.Controls.Add(Me.lblKana)
        Me.pnlInput.Controls.Add(Me.lblName)
        Me.pnlInput.Controls.Add(Me.tbxCode)
        Me.pnlInput.Controls.Add(Me.lblCode)
        Me.pnlInput.Location = New System.Drawing.Point(5, 6)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(584, 346)
        Me.pnlInput.TabIndex = 0
        '
        'GcLabel1
        '
        Me.GcLabel1.AutoSize = True
        Me.GcLabel1.BackColor = System.Drawing.Color.Transparent
        Me.GcLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GcLabel1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GcLabel1.Location = New System.Drawing.Point(323, 137)
        Me.GcLabel1.Name = "GcLabel1"
        Me.GcLabel1.Size = New System.Drawing.Size(99, 89)
        Me.GcLabel1.TabIndex = 1276
        Me.GcLabel1.Text = "【年号の入力】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・明治 … M" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・大正 … T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・昭和 … S" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "・平成 … H"
        Me.GcLabel1.WrapMode = GrapeCity.Win.Common.TextWrapMode.CharacterEllipsis
        '
        'gccTbxBiko
        '
        Me.gccTbxBiko.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxBiko.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxBiko.Location = New System.Drawing.Point(119, 264)
        Me.gccTbxBiko.MaxLength = 100
        Me.gccTbxBiko.Multiline = True
        Me.gccTbxBiko.Name = "gccTbxBiko"
        Me.gccTbxBiko.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxBiko.ScrollBarMode = GrapeCity.Win.Editors.ScrollBarMode.Fixed
        Me.gccTbxBiko.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gccTbxBiko.Size = New System.Drawing.Size(454, 56)
        Me.gccTbxBiko.TabIndex = 110
        '
        'gccLblBikoCnt
        '
        Me.gccLblBikoCnt.AutoSize = True
        Me.gccLblBikoCnt.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.gccLblBikoCnt.Location = New System.Drawing.Point(463, 323)
        Me.gccLblBikoCnt.Name = "gccLblBikoCnt"
        Me.gccLblBikoCnt.Size = New System.Drawing.Size(110, 19)
        Me.gccLblBikoCnt.TabIndex = 1273
        Me.gccLblBikoCnt.Text = "残り文字数：000"
        Me.gccLblBikoCnt.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(206, -1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(383, 19)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "履歴情報は、ダイアログのサイズを縮小して隠しています→"
        Me.Label2.Visible = False
        '
        'gccTbxFirstName
        '
        Me.gccTbxFirstName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!)
        Me.gccTbxFirstName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxFirstName.Location = New System.Drawing.Point(284, 97)
        Me.gccTbxFirstName.MaxLength = 10
        Me.gccTbxFirstName.Name = "gccTbxFirstName"
        Me.GcIme1.SetReadingStringOutput(Me.gccTbxFirstName, New GrapeCity.Win.Editors.ReadingStringOutput(Me.gccTbxFirstKana, GrapeCity.Win.Editors.ReadingStringOutputMode.FullwidthKatakana, False))
        Me.gccTbxFirstName.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxFirstName.Size = New System.Drawing.Size(150, 28)
        Me.gccTbxFirstName.TabIndex = 50
        '
        'gccTbxFirstKana
        '
        Me.gccTbxFirstKana.Enabled = False
        Me.gccTbxFirstKana.Font = New System.Drawing.Font("MS UI Gothic", 15.75!)
        Me.gccTbxFirstKana.Format = "Ｋ"
        Me.gccTbxFirstKana.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.gccTbxFirstKana.Location = New System.Drawing.Point(283, 56)
        Me.gccTbxFirstKana.MaxLength = 15
        Me.gccTbxFirstKana.Name = "gccTbxFirstKana"
        Me.gccTbxFirstKana.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxFirstKana.Size = New System.Drawing.Size(150, 28)
        Me.gccTbxFirstKana.TabIndex = 30
        '
        'gccTbxFamilyKana
        '
        Me.gccTbxFamilyKana.Enabled = False
        Me.gccTbxFamilyKana.Font = New System.Drawing.Font("MS UI Gothic", 15.75!)
        Me.gccTbxFamilyKana.Format = "Ｋ"
        Me.gccTbxFamilyKana.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.gccTbxFamilyKana.Location = New System.Drawing.Point(119, 56)
        Me.gccTbxFamilyKana.MaxLength = 15
        Me.gccTbxFamilyKana.Name = "gccTbxFamilyKana"
        Me.gccTbxFamilyKana.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxFamilyKana.Size = New System.Drawing.Size(150, 28)
        Me.gccTbxFamilyKana.TabIndex = 20
        '
        'gccTbxFamilyName
        '
        Me.gccTbxFamilyName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!)
        Me.gccTbxFamilyName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxFamilyName.Location = New System.Drawing.Point(119, 97)
        Me.gccTbxFamilyName.MaxLength = 10
        Me.gccTbxFamilyName.Name = "gccTbxFamilyName"
        Me.GcIme1.SetReadingStringOutput(Me.gccTbxFamilyName, New GrapeCity.Win.Editors.ReadingStringOutput(Me.gccTbxFamilyKana, GrapeCity.Win.Editors.ReadingStringOutputMode.FullwidthKatakana, False))
        Me.gccTbxFamilyName.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxFamilyName.Size = New System.Drawing.Size(150, 28)
        Me.gccTbxFamilyName.TabIndex = 40
        '
        'gccDteBirthDay
        '
        Me.gccDteBirthDay.DropDownCalendar.CalendarType = GrapeCity.Win.Editors.CalendarType.Japanese
        DateLiteralField3.Text = "年"
        DateLiteralField4.Text = "月"
        DateLiteralField5.Text = "日"
        Me.gccDteBirthDay.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateField2, DateLiteralField2, DateEraYearField2, DateLiteralField3, DateMonthField2, DateLiteralField4, DateDayField2, DateLiteralField5})
        Me.gccDteBirthDay.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccDteBirthDay.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccDteBirthDay.Location = New System.Drawing.Point(119, 137)
        Me.gccDteBirthDay.Name = "gccDteBirthDay"
        Me.gccDteBirthDay.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccDteBirthDay.Size = New System.Drawing.Size(188, 26)
        Me.gccDteBirthDay.TabIndex = 60
        FocusProcess1.PreventFocusLeave = True
        Me.gccDateValidatorBirth.GetValidateActions(Me.gccDteBirthDay).AddRange(New GrapeCity.Win.Editors.ValidateAction() {GcBalloonTipNotify1, FocusProcess1})
        InvalidValue1.InvalidMessage = "有効な日付ではありません。"
        Me.gccDateValidatorBirth.GetValidateItems(Me.gccDteBirthDay).AddRange(New Object() {InvalidValue1})
        Me.gccDteBirthDay.Value = Nothing
        '
        'BtnClearPic
        '
        Me.BtnClearPic.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnClearPic.Location = New System.Drawing.Point(516, 186)
        Me.BtnClearPic.Name = "BtnClearPic"
        Me.BtnClearPic.Size = New System.Drawing.Size(57, 40)
        Me.BtnClearPic.TabIndex = 100
        Me.BtnClearPic.Text = "クリア"
        Me.BtnClearPic.UseVisualStyleBackColor = True
        '
        'btnImportPic
        '
        Me.btnImportPic.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnImportPic.Location = New System.Drawing.Point(451, 186)
        Me.btnImportPic.Name = "btnImportPic"
        Me.btnImportPic.Size = New System.Drawing.Size(57, 40)
        Me.btnImportPic.TabIndex = 90
        Me.btnImportPic.Text = "取込"
        Me.btnImportPic.UseVisualStyleBackColor = True
        '
        'PctFace
        '
        Me.PctFace.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PctFace.Location = New System.Drawing.Point(453, 20)
        Me.PctFace.Name = "PctFace"
        Me.PctFace.Size = New System.Drawing.Size(120, 160)
        Me.PctFace.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PctFace.TabIndex = 9
        Me.PctFace.TabStop = False
        '
        'chkTaikyo
        '
        Me.chkTaikyo.AutoSize = True
        Me.chkTaikyo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTaikyo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.chkTaikyo.Location = New System.Drawing.Point(209, 232)
        Me.chkTaikyo.Name = "chkTaikyo"
        Me.chkTaikyo.Size = New System.Drawing.Size(66, 23)
        Me.chkTaikyo.TabIndex = 80
        Me.chkTaikyo.Text = "退去"
        Me.chkTaikyo.UseVisualStyleBackColor = True
        '
        'cmbRoom
        '
        Me.cmbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRoom.Font = New System.Drawing.Font("MS UI Gothic", 15.75!)
        Me.cmbRoom.FormattingEnabled = True
        Me.cmbRoom.ItemHeight = 21
        Me.cmbRoom.Location = New System.Drawing.Point(119, 225)
        Me.cmbRoom.Name = "cmbRoom"
        Me.cmbRoom.Size = New System.Drawing.Size(80, 29)
        Me.cmbRoom.TabIndex = 80
        '
        'cmbGender
        '
        Me.cmbGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGender.Font = New System.Drawing.Font("MS UI Gothic", 15.75!)
        Me.cmbGender.FormattingEnabled = True
        Me.cmbGender.ItemHeight = 21
        Me.cmbGender.Items.AddRange(New Object() {"男", "女"})
        Me.cmbGender.Location = New System.Drawing.Point(119, 187)
        Me.cmbGender.Name = "cmbGender"
        Me.cmbGender.Size = New System.Drawing.Size(80, 29)
        Me.cmbGender.TabIndex = 70
        '
        'lblBiko
        '
        Me.lblBiko.AutoSize = True
        Me.lblBiko.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBiko.Location = New System.Drawing.Point(22, 264)
        Me.lblBiko.Name = "lblBiko"
        Me.lblBiko.Size = New System.Drawing.Size(47, 19)
        Me.lblBiko.TabIndex = 0
        Me.lblBiko.Text = "備考"
        '
        'lblRoom
        '
        Me.lblRoom.AutoSize = True
        Me.lblRoom.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRoom.Location = New System.Drawing.Point(22, 230)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(47, 19)
        Me.lblRoom.TabIndex = 0
        Me.lblRoom.Text = "居室"
        '
        'lblGender
        '
        Me.lblGender.AutoSize = True
        Me.lblGender.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGender.Location = New System.Drawing.Point(22, 192)
        Me.lblGender.Name = "lblGender"
        Me.lblGender.Size = New System.Drawing.Size(47, 19)
        Me.lblGender.TabIndex = 0
        Me.lblGender.Text = "性別"
        '
        'lblAgeCaption
        '
        Me.lblAgeCaption.AutoSize = True
        Me.lblAgeCaption.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAgeCaption.Location = New System.Drawing.Point(199, 165)
        Me.lblAgeCaption.Name = "lblAgeCaption"
        Me.lblAgeCaption.Size = New System.Drawing.Size(57, 19)
        Me.lblAgeCaption.TabIndex = 0
        Me.lblAgeCaption.Text = "年齢："
        Me.lblAgeCaption.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAge
        '
        Me.lblAge.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAge.Location = New System.Drawing.Point(250, 165)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(41, 19)
        Me.lblAge.TabIndex = 0
        Me.lblAge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAgeCaptionSai
        '
        Me.lblAgeCaptionSai.AutoSize = True
        Me.lblAgeCaptionSai.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAgeCaptionSai.Location = New System.Drawing.Point(286, 165)
        Me.lblAgeCaptionSai.Name = "lblAgeCaptionSai"
        Me.lblAgeCaptionSai.Size = New System.Drawing.Size(28, 19)
        Me.lblAgeCaptionSai.TabIndex = 0
        Me.lblAgeCaptionSai.Text = "歳"
        Me.lblAgeCaptionSai.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblBirthDay
        '
        Me.lblBirthDay.AutoSize = True
        Me.lblBirthDay.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBirthDay.Location = New System.Drawing.Point(22, 140)
        Me.lblBirthDay.Name = "lblBirthDay"
        Me.lblBirthDay.Size = New System.Drawing.Size(85, 19)
        Me.lblBirthDay.TabIndex = 0
        Me.lblBirthDay.Text = "生年月日"
        '
        'lblKana
        '
        Me.lblKana.AutoSize = True
        Me.lblKana.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana.Location = New System.Drawing.Point(22, 61)
        Me.lblKana.Name = "lblKana"
        Me.lblKana.Size = New System.Drawing.Size(38, 19)
        Me.lblKana.TabIndex = 0
        Me.lblKana.Text = "カナ"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.Location = New System.Drawing.Point(22, 102)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(47, 19)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "氏名"
        '
        'tbxCode
        '
        Me.tbxCode.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxCode.Location = New System.Drawing.Point(119, 16)
        Me.tbxCode.MaxLength = 4
        Me.tbxCode.Name = "tbxCode"
        Me.tbxCode.ReadOnly = True
        Me.tbxCode.Size = New System.Drawing.Size(137, 28)
        Me.tbxCode.TabIndex = 10
        Me.tbxCode.TabStop = False
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCode.Location = New System.Drawing.Point(22, 21)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(52, 19)
        Me.lblCode.TabIndex = 0
        Me.lblCode.Text = "コード"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Image = My.Resources.Resources.BtnIcon_Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(506, 402)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 40)
        Me.btnSave.TabIndex = 300
        Me.btnSave.Text = " 保  存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = My.Resources.Resources.BtnIcon_ToBack
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(12, 402)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 310
        Me.btnBack.Text = "閉じる"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'pnlHistory
        '
        Me.pnlHistory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlHistory.Controls.Add(Me.dtpYukoKigenTo)
        Me.pnlHistory.Controls.Add(Me.dtpYukoKigenFrom)
        Me.pnlHistory.Controls.Add(Me.btnHistoryDelete)
        Me.pnlHistory.Controls.Add(Me.btnHistoryEdit)
        Me.pnlHistory.Controls.Add(Me.btnHistoryNew)
        Me.pnlHistory.Controls.Add(Me.Button2)
        Me.pnlHistory.Controls.Add(Me.btnYukoKigenToClear)
        Me.pnlHistory.Controls.Add(Me.btnYukoKigenFromClear)
        Me.pnlHistory.Controls.Add(Me.Button1)
        Me.pnlHistory.Controls.Add(Me.lblYukoKigenTo)
        Me.pnlHistory.Controls.Add(Me.lblYukoKigenFrom)
        Me.pnlHistory.Controls.Add(Me.lblYukoKigen)
        Me.pnlHistory.Controls.Add(Me.lblHistoryNumber)
        Me.pnlHistory.Controls.Add(Me.TextBox1)
        Me.pnlHistory.Location = New System.Drawing.Point(620, 17)
        Me.pnlHistory.Name = "pnlHistory"
        Me.pnlHistory.Size = New System.Drawing.Size(323, 346)
        Me.pnlHistory.TabIndex = 9
        Me.pnlHistory.Visible = False
        '
        'dtpYukoKigenTo
        '
        Me.dtpYukoKigenTo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.dtpYukoKigenTo.Location = New System.Drawing.Point(77, 197)
        Me.dtpYukoKigenTo.Name = "dtpYukoKigenTo"
        Me.dtpYukoKigenTo.Size = New System.Drawing.Size(181, 26)
        Me.dtpYukoKigenTo.TabIndex = 11
        '
        'dtpYukoKigenFrom
        '
        Me.dtpYukoKigenFrom.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.dtpYukoKigenFrom.Location = New System.Drawing.Point(78, 159)
        Me.dtpYukoKigenFrom.Name = "dtpYukoKigenFrom"
        Me.dtpYukoKigenFrom.Size = New System.Drawing.Size(180, 26)
        Me.dtpYukoKigenFrom.TabIndex = 11
        '
        'btnHistoryDelete
        '
        Me.btnHistoryDelete.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHistoryDelete.Location = New System.Drawing.Point(176, 244)
        Me.btnHistoryDelete.Name = "btnHistoryDelete"
        Me.btnHistoryDelete.Size = New System.Drawing.Size(96, 40)
        Me.btnHistoryDelete.TabIndex = 12
        Me.btnHistoryDelete.Text = "削除"
        Me.btnHistoryDelete.UseVisualStyleBackColor = True
        '
        'btnHistoryEdit
        '
        Me.btnHistoryEdit.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHistoryEdit.Location = New System.Drawing.Point(80, 290)
        Me.btnHistoryEdit.Name = "btnHistoryEdit"
        Me.btnHistoryEdit.Size = New System.Drawing.Size(192, 40)
        Me.btnHistoryEdit.TabIndex = 11
        Me.btnHistoryEdit.Text = "入力開始"
        Me.btnHistoryEdit.UseVisualStyleBackColor = True
        '
        'btnHistoryNew
        '
        Me.btnHistoryNew.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHistoryNew.Location = New System.Drawing.Point(80, 244)
        Me.btnHistoryNew.Name = "btnHistoryNew"
        Me.btnHistoryNew.Size = New System.Drawing.Size(96, 40)
        Me.btnHistoryNew.TabIndex = 11
        Me.btnHistoryNew.Text = "新規"
        Me.btnHistoryNew.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(123, 64)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 28)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = ">"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnYukoKigenToClear
        '
        Me.btnYukoKigenToClear.Location = New System.Drawing.Point(264, 196)
        Me.btnYukoKigenToClear.Name = "btnYukoKigenToClear"
        Me.btnYukoKigenToClear.Size = New System.Drawing.Size(54, 28)
        Me.btnYukoKigenToClear.TabIndex = 10
        Me.btnYukoKigenToClear.Text = "クリア"
        Me.btnYukoKigenToClear.UseVisualStyleBackColor = True
        '
        'btnYukoKigenFromClear
        '
        Me.btnYukoKigenFromClear.Location = New System.Drawing.Point(264, 158)
        Me.btnYukoKigenFromClear.Name = "btnYukoKigenFromClear"
        Me.btnYukoKigenFromClear.Size = New System.Drawing.Size(54, 28)
        Me.btnYukoKigenFromClear.TabIndex = 10
        Me.btnYukoKigenFromClear.Text = "クリア"
        Me.btnYukoKigenFromClear.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(52, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 28)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "<"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblYukoKigenTo
        '
        Me.lblYukoKigenTo.AutoSize = True
        Me.lblYukoKigenTo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYukoKigenTo.Location = New System.Drawing.Point(30, 203)
        Me.lblYukoKigenTo.Name = "lblYukoKigenTo"
        Me.lblYukoKigenTo.Size = New System.Drawing.Size(47, 19)
        Me.lblYukoKigenTo.TabIndex = 0
        Me.lblYukoKigenTo.Text = "終了"
        '
        'lblYukoKigenFrom
        '
        Me.lblYukoKigenFrom.AutoSize = True
        Me.lblYukoKigenFrom.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYukoKigenFrom.Location = New System.Drawing.Point(30, 160)
        Me.lblYukoKigenFrom.Name = "lblYukoKigenFrom"
        Me.lblYukoKigenFrom.Size = New System.Drawing.Size(47, 19)
        Me.lblYukoKigenFrom.TabIndex = 0
        Me.lblYukoKigenFrom.Text = "開始"
        '
        'lblYukoKigen
        '
        Me.lblYukoKigen.AutoSize = True
        Me.lblYukoKigen.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYukoKigen.Location = New System.Drawing.Point(15, 127)
        Me.lblYukoKigen.Name = "lblYukoKigen"
        Me.lblYukoKigen.Size = New System.Drawing.Size(85, 19)
        Me.lblYukoKigen.TabIndex = 0
        Me.lblYukoKigen.Text = "有効期限"
        '
        'lblHistoryNumber
        '
        Me.lblHistoryNumber.AutoSize = True
        Me.lblHistoryNumber.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHistoryNumber.Location = New System.Drawing.Point(15, 35)
        Me.lblHistoryNumber.Name = "lblHistoryNumber"
        Me.lblHistoryNumber.Size = New System.Drawing.Size(85, 19)
        Me.lblHistoryNumber.TabIndex = 0
        Me.lblHistoryNumber.Text = "履歴番号"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(83, 64)
        Me.TextBox1.MaxLength = 4
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(40, 28)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "1"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(740, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 19)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "履歴情報"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(636, 369)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(303, 43)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "使用予定の無い間は、Visible=Falseに設定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※タブ順の邪魔になるため"
        Me.Label1.Visible = False
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabMain.Location = New System.Drawing.Point(4, 2)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(604, 394)
        Me.tabMain.TabIndex = 121
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.pnlInput)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(596, 361)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "利用者情報"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(596, 361)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "処方薬局情報"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.pnlIchiran)
        Me.Panel1.Controls.Add(Me.btnAllDel)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.dgvRiyouYakkyoku)
        Me.Panel1.Controls.Add(Me.btnAllSel)
        Me.Panel1.Controls.Add(Me.btnDelSel)
        Me.Panel1.Controls.Add(Me.btnAddSel)
        Me.Panel1.Location = New System.Drawing.Point(5, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 349)
        Me.Panel1.TabIndex = 0
        '
        'pnlIchiran
        '
        Me.pnlIchiran.BackColor = System.Drawing.Color.Transparent
        Me.pnlIchiran.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlIchiran.Controls.Add(Me.dgvSUseYakkyoku)
        Me.pnlIchiran.Controls.Add(Me.btnSearch)
        Me.pnlIchiran.Controls.Add(Me.gccTbxSrcIryouKName)
        Me.pnlIchiran.Controls.Add(Me.Label8)
        Me.pnlIchiran.Controls.Add(Me.Label9)
        Me.pnlIchiran.Location = New System.Drawing.Point(2, 2)
        Me.pnlIchiran.Name = "pnlIchiran"
        Me.pnlIchiran.Size = New System.Drawing.Size(578, 151)
        Me.pnlIchiran.TabIndex = 1174
        '
        'dgvSUseYakkyoku
        '
        Me.dgvSUseYakkyoku.AllowUserToAddRows = False
        Me.dgvSUseYakkyoku.AllowUserToDeleteRows = False
        Me.dgvSUseYakkyoku.AllowUserToResizeColumns = False
        Me.dgvSUseYakkyoku.AllowUserToResizeRows = False
        Me.dgvSUseYakkyoku.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSUseYakkyoku.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIryokCD, Me.ColCheck, Me.ColName})
        Me.dgvSUseYakkyoku.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvSUseYakkyoku.Location = New System.Drawing.Point(249, 21)
        Me.dgvSUseYakkyoku.MultiSelect = False
        Me.dgvSUseYakkyoku.Name = "dgvSUseYakkyoku"
        Me.dgvSUseYakkyoku.RowHeadersVisible = False
        Me.dgvSUseYakkyoku.RowTemplate.Height = 21
        Me.dgvSUseYakkyoku.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSUseYakkyoku.Size = New System.Drawing.Size(324, 126)
        Me.dgvSUseYakkyoku.TabIndex = 220
        '
        'colIryokCD
        '
        Me.colIryokCD.DataPropertyName = "Code"
        Me.colIryokCD.HeaderText = "医療機関コード"
        Me.colIryokCD.Name = "colIryokCD"
        Me.colIryokCD.Visible = False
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
        Me.ColName.HeaderText = "名称"
        Me.ColName.Name = "ColName"
        Me.ColName.ReadOnly = True
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(146, 59)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(96, 40)
        Me.btnSearch.TabIndex = 210
        Me.btnSearch.Text = "検索 ⇒"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'gccTbxSrcIryouKName
        '
        Me.gccTbxSrcIryouKName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxSrcIryouKName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxSrcIryouKName.Location = New System.Drawing.Point(7, 25)
        Me.gccTbxSrcIryouKName.MaxLength = 30
        Me.gccTbxSrcIryouKName.Name = "gccTbxSrcIryouKName"
        Me.gccTbxSrcIryouKName.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxSrcIryouKName.Size = New System.Drawing.Size(235, 28)
        Me.gccTbxSrcIryouKName.TabIndex = 200
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 19)
        Me.Label8.TabIndex = 1288
        Me.Label8.Text = "薬局名"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(245, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 19)
        Me.Label9.TabIndex = 1285
        Me.Label9.Text = "薬局選択"
        '
        'btnAllDel
        '
        Me.btnAllDel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAllDel.Location = New System.Drawing.Point(367, 159)
        Me.btnAllDel.Name = "btnAllDel"
        Me.btnAllDel.Size = New System.Drawing.Size(75, 31)
        Me.btnAllDel.TabIndex = 260
        Me.btnAllDel.Text = "全削除"
        Me.btnAllDel.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(2, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(123, 19)
        Me.Label4.TabIndex = 1171
        Me.Label4.Text = "利用薬局一覧"
        '
        'dgvRiyouYakkyoku
        '
        Me.dgvRiyouYakkyoku.AllowUserToAddRows = False
        Me.dgvRiyouYakkyoku.AllowUserToDeleteRows = False
        Me.dgvRiyouYakkyoku.AllowUserToResizeRows = False
        Me.dgvRiyouYakkyoku.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRiyouYakkyoku.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColIIryouKCD, Me.ColICheck, Me.colIName, Me.colIAdd})
        Me.dgvRiyouYakkyoku.Location = New System.Drawing.Point(6, 202)
        Me.dgvRiyouYakkyoku.Name = "dgvRiyouYakkyoku"
        Me.dgvRiyouYakkyoku.RowHeadersVisible = False
        Me.dgvRiyouYakkyoku.RowTemplate.Height = 21
        Me.dgvRiyouYakkyoku.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRiyouYakkyoku.Size = New System.Drawing.Size(574, 132)
        Me.dgvRiyouYakkyoku.TabIndex = 270
        '
        'ColIIryouKCD
        '
        Me.ColIIryouKCD.HeaderText = "医療機関コード"
        Me.ColIIryouKCD.Name = "ColIIryouKCD"
        Me.ColIIryouKCD.Visible = False
        '
        'ColICheck
        '
        Me.ColICheck.DataPropertyName = "Checked"
        Me.ColICheck.HeaderText = "選"
        Me.ColICheck.Name = "ColICheck"
        Me.ColICheck.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColICheck.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColICheck.Width = 38
        '
        'colIName
        '
        Me.colIName.DataPropertyName = "Name"
        Me.colIName.HeaderText = "名称"
        Me.colIName.Name = "colIName"
        Me.colIName.ReadOnly = True
        Me.colIName.Width = 200
        '
        'colIAdd
        '
        Me.colIAdd.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colIAdd.DataPropertyName = "Add"
        Me.colIAdd.HeaderText = "所在地"
        Me.colIAdd.Name = "colIAdd"
        Me.colIAdd.ReadOnly = True
        '
        'btnAllSel
        '
        Me.btnAllSel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAllSel.Location = New System.Drawing.Point(124, 159)
        Me.btnAllSel.Name = "btnAllSel"
        Me.btnAllSel.Size = New System.Drawing.Size(75, 31)
        Me.btnAllSel.TabIndex = 230
        Me.btnAllSel.Text = "全追加"
        Me.btnAllSel.UseVisualStyleBackColor = True
        '
        'btnDelSel
        '
        Me.btnDelSel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelSel.Location = New System.Drawing.Point(286, 159)
        Me.btnDelSel.Name = "btnDelSel"
        Me.btnDelSel.Size = New System.Drawing.Size(75, 31)
        Me.btnDelSel.TabIndex = 250
        Me.btnDelSel.Text = "削除↑"
        Me.btnDelSel.UseVisualStyleBackColor = True
        '
        'btnAddSel
        '
        Me.btnAddSel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAddSel.Location = New System.Drawing.Point(205, 159)
        Me.btnAddSel.Name = "btnAddSel"
        Me.btnAddSel.Size = New System.Drawing.Size(75, 31)
        Me.btnAddSel.TabIndex = 240
        Me.btnAddSel.Text = "↓追加"
        Me.btnAddSel.UseVisualStyleBackColor = True
        '
        'DSetCommon
        '
        Me.DSetCommon.DataSetName = "DSetCommon"
        Me.DSetCommon.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DS9011
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(620, 454)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.pnlHistory)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DS9011"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DS9011"
        Me.pnlInput.ResumeLayout(False)
        Me.pnlInput.PerformLayout()
        CType(Me.gccTbxBiko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxFirstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxFirstKana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxFamilyKana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxFamilyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccDteBirthDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PctFace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHistory.ResumeLayout(False)
        Me.pnlHistory.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlIchiran.ResumeLayout(False)
        Me.pnlIchiran.PerformLayout()
        CType(Me.dgvSUseYakkyoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxSrcIryouKName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvRiyouYakkyoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSetCommon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlInput As System.Windows.Forms.Panel
    Friend WithEvents lblBiko As System.Windows.Forms.Label
    Friend WithEvents lblGender As System.Windows.Forms.Label
    Friend WithEvents lblBirthDay As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents tbxCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Public WithEvents btnSave As System.Windows.Forms.Button
    Public WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblRoom As System.Windows.Forms.Label
    Friend WithEvents cmbGender As System.Windows.Forms.ComboBox
    Friend WithEvents lblAgeCaptionSai As System.Windows.Forms.Label
    Friend WithEvents PctFace As System.Windows.Forms.PictureBox
    Friend WithEvents chkTaikyo As System.Windows.Forms.CheckBox
    Friend WithEvents cmbRoom As System.Windows.Forms.ComboBox
    Friend WithEvents lblKana As System.Windows.Forms.Label
    Friend WithEvents btnImportPic As System.Windows.Forms.Button
    Friend WithEvents pnlHistory As System.Windows.Forms.Panel
    Friend WithEvents lblHistoryNumber As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblYukoKigenTo As System.Windows.Forms.Label
    Friend WithEvents lblYukoKigenFrom As System.Windows.Forms.Label
    Friend WithEvents lblYukoKigen As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnHistoryDelete As System.Windows.Forms.Button
    Friend WithEvents btnHistoryNew As System.Windows.Forms.Button
    Friend WithEvents btnYukoKigenToClear As System.Windows.Forms.Button
    Friend WithEvents btnYukoKigenFromClear As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpYukoKigenTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpYukoKigenFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnHistoryEdit As System.Windows.Forms.Button
    Friend WithEvents gccDteBirthDay As GrapeCity.Win.Editors.GcDate
    Friend WithEvents GcIme1 As GrapeCity.Win.Editors.GcIme
    Friend WithEvents gccTbxFamilyName As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccTbxFirstName As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccTbxFamilyKana As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccTbxFirstKana As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gccDateValidatorBirth As GrapeCity.Win.Editors.GcDateValidator
    Friend WithEvents BtnClearPic As System.Windows.Forms.Button
    Friend WithEvents gccLblBikoCnt As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccTbxBiko As GrapeCity.Win.Editors.GcTextBox

    Friend WithEvents GcDate1 As GrapeCity.Win.Editors.GcDate
    Friend WithEvents DropDownButton3 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents SideButton1 As GrapeCity.Win.Editors.SideButton
    Friend WithEvents SymbolButton1 As GrapeCity.Win.Editors.SymbolButton
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAllDel As System.Windows.Forms.Button
    Friend WithEvents btnAllSel As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dgvRiyouYakkyoku As System.Windows.Forms.DataGridView
    Friend WithEvents btnDelSel As System.Windows.Forms.Button
    Friend WithEvents btnAddSel As System.Windows.Forms.Button
    Friend WithEvents pnlIchiran As System.Windows.Forms.Panel
    Friend WithEvents dgvSUseYakkyoku As System.Windows.Forms.DataGridView
    Public WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents gccTbxSrcIryouKName As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DSetCommon As PharmaAppS.DSetCommon
    Friend WithEvents colIryokCD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCheck As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIIryouKCD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColICheck As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colIName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIAdd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GcLabel1 As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents lblAgeCaption As Label
    Friend WithEvents lblAge As Label
End Class
