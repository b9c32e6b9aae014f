Partial Class DS1201
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DS1201))
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraField2 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField2 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField6 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField7 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField8 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Thumb1 As GrapeCity.Win.Bars.Thumb = New GrapeCity.Win.Bars.Thumb()
        Dim DateEraField3 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField9 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField3 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField10 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField3 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField11 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField3 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField12 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraField4 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField13 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField4 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField14 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField4 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField15 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField4 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField16 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraField5 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField17 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField5 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField18 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField5 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField19 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField5 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField20 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim GcBalloonTipNotify1 As GrapeCity.Win.Editors.GcBalloonTipNotify = New GrapeCity.Win.Editors.GcBalloonTipNotify()
        Dim FocusProcess1 As GrapeCity.Win.Editors.FocusProcess = New GrapeCity.Win.Editors.FocusProcess()
        Dim InvalidValue1 As GrapeCity.Win.Editors.GcDateValidator.InvalidValue = New GrapeCity.Win.Editors.GcDateValidator.InvalidValue()
        Dim DateEraField6 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateLiteralField21 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateEraYearField6 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField22 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField6 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField23 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField6 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateLiteralField24 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim Border1 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border2 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border3 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border4 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border5 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border6 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border7 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border8 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border9 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border10 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border11 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border12 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border13 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border14 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border15 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border16 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border17 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border18 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border19 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border20 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border21 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border22 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border23 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border24 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border25 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border26 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border27 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border28 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border29 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border30 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border31 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border32 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border33 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Dim Border34 As GrapeCity.Win.Containers.Border = New GrapeCity.Win.Containers.Border()
        Me.lblNyukyosyaNm = New System.Windows.Forms.Label()
        Me.lblNyukyosyaNmT = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gccNumNissu = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.GdtFukuSt = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton22 = New GrapeCity.Win.Editors.DropDownButton()
        Me.GdtSyohouHakko = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton23 = New GrapeCity.Win.Editors.DropDownButton()
        Me.dgvYakujo = New System.Windows.Forms.DataGridView()
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colYakujouNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRowNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.選2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col処方日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col処方日数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnYakujoAdd = New System.Windows.Forms.Button()
        Me.btnYakujoDelete = New System.Windows.Forms.Button()
        Me.lblSyohou = New System.Windows.Forms.Label()
        Me.lblFukuSt = New System.Windows.Forms.Label()
        Me.GtbNissu = New GrapeCity.Win.Bars.GcTrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gccNumValidator = New GrapeCity.Win.Editors.GcNumberValidator()
        Me.tbxYakuzaishi = New System.Windows.Forms.TextBox()
        Me.lblSyohoYak = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbxSyohoYak = New System.Windows.Forms.ComboBox()
        Me.tbxTokkijiko = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GdtFukuEd = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton27 = New GrapeCity.Win.Editors.DropDownButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GdtSyohou = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton29 = New GrapeCity.Win.Editors.DropDownButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkTeikiその他 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki寝る前 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki夕食_他 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki夕食_直後 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki夕食_直前 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki夕食_間 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki夕食_後 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki夕食_前 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki昼食_他 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki昼食_直後 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki昼食_直前 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki昼食_間 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki昼食_後 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki昼食_前 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki朝食_他 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki朝食_直後 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki朝食_直前 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki朝食_間 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki朝食_後 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki起床時 = New System.Windows.Forms.CheckBox()
        Me.chkTeiki朝食_前 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GdtSyohouYukoEd = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton42 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccDateInvalidValidator = New GrapeCity.Win.Editors.GcDateValidator()
        Me.GdtTaisyoDate = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton48 = New GrapeCity.Win.Editors.DropDownButton()
        Me.PnlSub1 = New System.Windows.Forms.Panel()
        Me.gccTbl朝昼夕 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn16 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn17 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn18 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn19 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn20 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn21 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn22 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow12 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow10 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow13 = New GrapeCity.Win.Containers.TableRow()
        Me.TableRow14 = New GrapeCity.Win.Containers.TableRow()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.gccTblその他 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn25 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn26 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow16 = New GrapeCity.Win.Containers.TableRow()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.gccTbl寝る前 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn23 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn24 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow15 = New GrapeCity.Win.Containers.TableRow()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.gccTbl起床時 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn14 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn15 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableRow11 = New GrapeCity.Win.Containers.TableRow()
        Me.lbl起床時 = New System.Windows.Forms.Label()
        Me.lblTaisyoDate = New System.Windows.Forms.Label()
        Me.ttpMsg = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblWrnSub1 = New System.Windows.Forms.Label()
        CType(Me.gccNumNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtFukuSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtSyohouHakko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvYakujo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GtbNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtFukuEd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtSyohou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtSyohouYukoEd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GdtTaisyoDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSub1.SuspendLayout()
        CType(Me.gccTbl朝昼夕, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTbl朝昼夕.SuspendLayout()
        CType(Me.gccTblその他, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTblその他.SuspendLayout()
        CType(Me.gccTbl寝る前, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTbl寝る前.SuspendLayout()
        CType(Me.gccTbl起床時, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gccTbl起床時.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNyukyosyaNm
        '
        Me.lblNyukyosyaNm.AutoSize = True
        Me.lblNyukyosyaNm.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNyukyosyaNm.Location = New System.Drawing.Point(560, 7)
        Me.lblNyukyosyaNm.Name = "lblNyukyosyaNm"
        Me.lblNyukyosyaNm.Size = New System.Drawing.Size(93, 16)
        Me.lblNyukyosyaNm.TabIndex = 1205
        Me.lblNyukyosyaNm.Text = "山田 花子"
        Me.lblNyukyosyaNm.Visible = False
        '
        'lblNyukyosyaNmT
        '
        Me.lblNyukyosyaNmT.AutoSize = True
        Me.lblNyukyosyaNmT.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNyukyosyaNmT.Location = New System.Drawing.Point(481, 15)
        Me.lblNyukyosyaNmT.Name = "lblNyukyosyaNmT"
        Me.lblNyukyosyaNmT.Size = New System.Drawing.Size(72, 16)
        Me.lblNyukyosyaNmT.TabIndex = 1204
        Me.lblNyukyosyaNmT.Text = "入居者名"
        Me.lblNyukyosyaNmT.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(238, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(226, 24)
        Me.lblTitle.TabIndex = 1206
        Me.lblTitle.Text = "処方薬時点情報入力"
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(16, 605)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 210
        Me.btnBack.Text = " 閉じる"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(610, 605)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 40)
        Me.btnSave.TabIndex = 201
        Me.btnSave.Text = " 保  存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'GcShortcut1
        '
        '
        'gccNumNissu
        '
        Me.gccNumNissu.AllowDeleteToNull = True
        Me.gccNumNissu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gccNumNissu.Fields.DecimalPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Fields.DecimalSeparator.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Fields.IntegerPart.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Fields.IntegerPart.MinDigits = 1
        Me.gccNumNissu.Fields.SignPrefix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Fields.SignSuffix.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNissu.Location = New System.Drawing.Point(18, 82)
        Me.gccNumNissu.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumNissu.MaxMinBehavior = GrapeCity.Win.Editors.MaxMinBehavior.CancelInput
        Me.gccNumNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.gccNumNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumNissu.Name = "gccNumNissu"
        Me.gccNumNissu.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccNumNissu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.Subtract, System.Windows.Forms.Keys.OemMinus, CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.LButton) _
                        Or System.Windows.Forms.Keys.MButton) _
                        Or System.Windows.Forms.Keys.Back), System.Windows.Forms.Keys)}, New Object() {Me.gccNumNissu, Me.gccNumNissu, Me.gccNumNissu, Me.gccNumNissu}, New String() {"SetZero", "SwitchSign", "SwitchSign", "ApplyRecommendedValue"}))
        Me.gccNumNissu.Size = New System.Drawing.Size(63, 27)
        Me.gccNumNissu.Spin.Wrap = False
        Me.gccNumNissu.TabIndex = 113
        Me.gccNumNissu.Value = Nothing
        Me.gccNumNissu.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'GdtFukuSt
        '
        Me.GdtFukuSt.AutoSize = True
        DateLiteralField2.Text = "年"
        DateLiteralField3.Text = "月"
        DateLiteralField4.Text = "日"
        Me.GdtFukuSt.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateLiteralField1, DateEraYearField1, DateLiteralField2, DateMonthField1, DateLiteralField3, DateDayField1, DateLiteralField4})
        Me.GdtFukuSt.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtFukuSt.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtFukuSt.Location = New System.Drawing.Point(109, 9)
        Me.GdtFukuSt.Name = "GdtFukuSt"
        Me.GdtFukuSt.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton22})
        Me.GdtFukuSt.Size = New System.Drawing.Size(188, 23)
        Me.GdtFukuSt.TabIndex = 110
        Me.gccDateInvalidValidator.SetUseDefaultValidateActions(Me.GdtFukuSt, True)
        Me.gccDateInvalidValidator.SetUseDefaultValidateItems(Me.GdtFukuSt, True)
        Me.GdtFukuSt.Value = Nothing
        '
        'DropDownButton22
        '
        Me.DropDownButton22.Name = "DropDownButton22"
        '
        'GdtSyohouHakko
        '
        Me.GdtSyohouHakko.AutoSize = True
        DateLiteralField6.Text = "年"
        DateLiteralField7.Text = "月"
        DateLiteralField8.Text = "日"
        Me.GdtSyohouHakko.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField2, DateLiteralField5, DateEraYearField2, DateLiteralField6, DateMonthField2, DateLiteralField7, DateDayField2, DateLiteralField8})
        Me.GdtSyohouHakko.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtSyohouHakko.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtSyohouHakko.Location = New System.Drawing.Point(505, 37)
        Me.GdtSyohouHakko.Name = "GdtSyohouHakko"
        Me.GdtSyohouHakko.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton23})
        Me.GdtSyohouHakko.Size = New System.Drawing.Size(204, 23)
        Me.GdtSyohouHakko.TabIndex = 21
        Me.GdtSyohouHakko.Value = Nothing
        '
        'DropDownButton23
        '
        Me.DropDownButton23.Name = "DropDownButton23"
        '
        'dgvYakujo
        '
        Me.dgvYakujo.AllowUserToAddRows = False
        Me.dgvYakujo.AllowUserToDeleteRows = False
        Me.dgvYakujo.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvYakujo.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvYakujo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvYakujo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvYakujo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNo, Me.colYakujouNo, Me.colRowNo, Me.選2, Me.col処方日, Me.col処方日数})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvYakujo.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvYakujo.Enabled = False
        Me.dgvYakujo.Location = New System.Drawing.Point(9, 61)
        Me.dgvYakujo.MultiSelect = False
        Me.dgvYakujo.Name = "dgvYakujo"
        Me.dgvYakujo.ReadOnly = True
        Me.dgvYakujo.RowHeadersVisible = False
        Me.dgvYakujo.RowTemplate.Height = 21
        Me.dgvYakujo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvYakujo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvYakujo.Size = New System.Drawing.Size(418, 134)
        Me.dgvYakujo.TabIndex = 10
        '
        'colNo
        '
        Me.colNo.DataPropertyName = "No"
        Me.colNo.HeaderText = "No"
        Me.colNo.Name = "colNo"
        Me.colNo.ReadOnly = True
        Me.colNo.Width = 30
        '
        'colYakujouNo
        '
        Me.colYakujouNo.DataPropertyName = "処方コード"
        Me.colYakujouNo.HeaderText = "薬情書番号"
        Me.colYakujouNo.MaxInputLength = 20
        Me.colYakujouNo.Name = "colYakujouNo"
        Me.colYakujouNo.ReadOnly = True
        Me.colYakujouNo.Width = 115
        '
        'colRowNo
        '
        Me.colRowNo.DataPropertyName = "RowNo"
        Me.colRowNo.HeaderText = "RowNo"
        Me.colRowNo.Name = "colRowNo"
        Me.colRowNo.ReadOnly = True
        Me.colRowNo.Visible = False
        '
        '選2
        '
        Me.選2.HeaderText = "選"
        Me.選2.Name = "選2"
        Me.選2.ReadOnly = True
        Me.選2.Visible = False
        Me.選2.Width = 50
        '
        'col処方日
        '
        Me.col処方日.DataPropertyName = "処方日"
        Me.col処方日.HeaderText = "処方日"
        Me.col処方日.Name = "col処方日"
        Me.col処方日.ReadOnly = True
        Me.col処方日.Width = 160
        '
        'col処方日数
        '
        Me.col処方日数.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col処方日数.DataPropertyName = "日数"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col処方日数.DefaultCellStyle = DataGridViewCellStyle2
        Me.col処方日数.HeaderText = "処方日数"
        Me.col処方日数.Name = "col処方日数"
        Me.col処方日数.ReadOnly = True
        '
        'btnYakujoAdd
        '
        Me.btnYakujoAdd.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYakujoAdd.Image = CType(resources.GetObject("btnYakujoAdd.Image"), System.Drawing.Image)
        Me.btnYakujoAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYakujoAdd.Location = New System.Drawing.Point(379, 605)
        Me.btnYakujoAdd.Name = "btnYakujoAdd"
        Me.btnYakujoAdd.Size = New System.Drawing.Size(95, 40)
        Me.btnYakujoAdd.TabIndex = 1302
        Me.btnYakujoAdd.Text = " 新  規"
        Me.btnYakujoAdd.UseVisualStyleBackColor = True
        '
        'btnYakujoDelete
        '
        Me.btnYakujoDelete.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYakujoDelete.Image = CType(resources.GetObject("btnYakujoDelete.Image"), System.Drawing.Image)
        Me.btnYakujoDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnYakujoDelete.Location = New System.Drawing.Point(496, 605)
        Me.btnYakujoDelete.Name = "btnYakujoDelete"
        Me.btnYakujoDelete.Size = New System.Drawing.Size(96, 40)
        Me.btnYakujoDelete.TabIndex = 1303
        Me.btnYakujoDelete.Text = " 削  除"
        Me.btnYakujoDelete.UseVisualStyleBackColor = True
        '
        'lblSyohou
        '
        Me.lblSyohou.AutoSize = True
        Me.lblSyohou.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyohou.Location = New System.Drawing.Point(435, 35)
        Me.lblSyohou.Name = "lblSyohou"
        Me.lblSyohou.Size = New System.Drawing.Size(62, 30)
        Me.lblSyohou.TabIndex = 1301
        Me.lblSyohou.Text = "処 方 箋" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "発 行 日"
        '
        'lblFukuSt
        '
        Me.lblFukuSt.AutoSize = True
        Me.lblFukuSt.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.lblFukuSt.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFukuSt.Location = New System.Drawing.Point(9, 12)
        Me.lblFukuSt.Name = "lblFukuSt"
        Me.lblFukuSt.Size = New System.Drawing.Size(93, 17)
        Me.lblFukuSt.TabIndex = 1300
        Me.lblFukuSt.Text = "服薬開始日"
        '
        'GtbNissu
        '
        Me.GtbNissu.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GtbNissu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GtbNissu.Location = New System.Drawing.Point(89, 70)
        Me.GtbNissu.Minimum = 1
        Me.GtbNissu.Name = "GtbNissu"
        Me.GtbNissu.Size = New System.Drawing.Size(500, 48)
        Me.GtbNissu.TabIndex = 114
        Thumb1.Name = "thumb1"
        Thumb1.Value = 1
        Me.GtbNissu.Thumbs.AddRange(New GrapeCity.Win.Bars.Thumb() {Thumb1})
        Me.GtbNissu.TickTextStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 17)
        Me.Label1.TabIndex = 1309
        Me.Label1.Text = "処方日数"
        '
        'tbxYakuzaishi
        '
        Me.tbxYakuzaishi.Enabled = False
        Me.tbxYakuzaishi.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxYakuzaishi.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.tbxYakuzaishi.Location = New System.Drawing.Point(505, 150)
        Me.tbxYakuzaishi.MaxLength = 15
        Me.tbxYakuzaishi.Name = "tbxYakuzaishi"
        Me.tbxYakuzaishi.Size = New System.Drawing.Size(146, 22)
        Me.tbxYakuzaishi.TabIndex = 25
        '
        'lblSyohoYak
        '
        Me.lblSyohoYak.AutoSize = True
        Me.lblSyohoYak.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyohoYak.Location = New System.Drawing.Point(434, 129)
        Me.lblSyohoYak.Name = "lblSyohoYak"
        Me.lblSyohoYak.Size = New System.Drawing.Size(67, 15)
        Me.lblSyohoYak.TabIndex = 1314
        Me.lblSyohoYak.Text = "処方薬局"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(438, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 15)
        Me.Label2.TabIndex = 1313
        Me.Label2.Text = "薬 剤 師"
        '
        'cbxSyohoYak
        '
        Me.cbxSyohoYak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSyohoYak.DropDownWidth = 404
        Me.cbxSyohoYak.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxSyohoYak.FormattingEnabled = True
        Me.cbxSyohoYak.Items.AddRange(New Object() {"全て", "あおば薬局中央店", "ドラッグミナミ", "ひまわり薬局"})
        Me.cbxSyohoYak.Location = New System.Drawing.Point(505, 124)
        Me.cbxSyohoYak.Name = "cbxSyohoYak"
        Me.cbxSyohoYak.Size = New System.Drawing.Size(204, 23)
        Me.cbxSyohoYak.TabIndex = 24
        '
        'tbxTokkijiko
        '
        Me.tbxTokkijiko.Enabled = False
        Me.tbxTokkijiko.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxTokkijiko.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.tbxTokkijiko.Location = New System.Drawing.Point(236, 314)
        Me.tbxTokkijiko.MaxLength = 400
        Me.tbxTokkijiko.Multiline = True
        Me.tbxTokkijiko.Name = "tbxTokkijiko"
        Me.tbxTokkijiko.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxTokkijiko.Size = New System.Drawing.Size(450, 80)
        Me.tbxTokkijiko.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(233, 299)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 15)
        Me.Label3.TabIndex = 1318
        Me.Label3.Text = "薬情特記事項"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 17)
        Me.Label6.TabIndex = 1321
        Me.Label6.Text = "服薬終了日"
        '
        'GdtFukuEd
        '
        Me.GdtFukuEd.AutoSize = True
        Me.GdtFukuEd.Enabled = False
        DateLiteralField10.Text = "年"
        DateLiteralField11.Text = "月"
        DateLiteralField12.Text = "日"
        Me.GdtFukuEd.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField3, DateLiteralField9, DateEraYearField3, DateLiteralField10, DateMonthField3, DateLiteralField11, DateDayField3, DateLiteralField12})
        Me.GdtFukuEd.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtFukuEd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtFukuEd.Location = New System.Drawing.Point(109, 36)
        Me.GdtFukuEd.Name = "GdtFukuEd"
        Me.GdtFukuEd.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton27})
        Me.GdtFukuEd.Size = New System.Drawing.Size(188, 23)
        Me.GdtFukuEd.TabIndex = 111
        Me.gccDateInvalidValidator.SetUseDefaultValidateActions(Me.GdtFukuEd, True)
        Me.gccDateInvalidValidator.SetUseDefaultValidateItems(Me.GdtFukuEd, True)
        Me.GdtFukuEd.Value = Nothing
        '
        'DropDownButton27
        '
        Me.DropDownButton27.Name = "DropDownButton27"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 15)
        Me.Label8.TabIndex = 1326
        Me.Label8.Text = "有効薬情書一覧"
        '
        'GdtSyohou
        '
        Me.GdtSyohou.AutoSize = True
        DateLiteralField14.Text = "年"
        DateLiteralField15.Text = "月"
        DateLiteralField16.Text = "日"
        Me.GdtSyohou.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField4, DateLiteralField13, DateEraYearField4, DateLiteralField14, DateMonthField4, DateLiteralField15, DateDayField4, DateLiteralField16})
        Me.GdtSyohou.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtSyohou.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtSyohou.Location = New System.Drawing.Point(505, 65)
        Me.GdtSyohou.Name = "GdtSyohou"
        Me.GdtSyohou.ReadOnly = True
        Me.GdtSyohou.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GdtSyohou.ReadOnlyForeColor = System.Drawing.Color.Black
        Me.GdtSyohou.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton29})
        Me.GdtSyohou.Size = New System.Drawing.Size(204, 23)
        Me.GdtSyohou.TabIndex = 22
        Me.GdtSyohou.TabStop = False
        Me.GdtSyohou.Value = Nothing
        '
        'DropDownButton29
        '
        Me.DropDownButton29.Name = "DropDownButton29"
        Me.DropDownButton29.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(434, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 15)
        Me.Label9.TabIndex = 1328
        Me.Label9.Text = "処 方 日"
        '
        'chkTeikiその他
        '
        Me.chkTeikiその他.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeikiその他.AutoSize = True
        Me.chkTeikiその他.Location = New System.Drawing.Point(144, 9)
        Me.chkTeikiその他.Name = "chkTeikiその他"
        Me.chkTeikiその他.Size = New System.Drawing.Size(15, 14)
        Me.chkTeikiその他.TabIndex = 171
        Me.chkTeikiその他.UseVisualStyleBackColor = True
        '
        'chkTeiki寝る前
        '
        Me.chkTeiki寝る前.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki寝る前.AutoSize = True
        Me.chkTeiki寝る前.Location = New System.Drawing.Point(144, 9)
        Me.chkTeiki寝る前.Name = "chkTeiki寝る前"
        Me.chkTeiki寝る前.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki寝る前.TabIndex = 161
        Me.chkTeiki寝る前.UseVisualStyleBackColor = True
        '
        'chkTeiki夕食_他
        '
        Me.chkTeiki夕食_他.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki夕食_他.AutoSize = True
        Me.chkTeiki夕食_他.Location = New System.Drawing.Point(544, 94)
        Me.chkTeiki夕食_他.Name = "chkTeiki夕食_他"
        Me.chkTeiki夕食_他.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki夕食_他.TabIndex = 156
        Me.chkTeiki夕食_他.UseVisualStyleBackColor = True
        '
        'chkTeiki夕食_直後
        '
        Me.chkTeiki夕食_直後.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki夕食_直後.AutoSize = True
        Me.chkTeiki夕食_直後.Location = New System.Drawing.Point(384, 94)
        Me.chkTeiki夕食_直後.Name = "chkTeiki夕食_直後"
        Me.chkTeiki夕食_直後.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki夕食_直後.TabIndex = 155
        Me.chkTeiki夕食_直後.UseVisualStyleBackColor = True
        '
        'chkTeiki夕食_直前
        '
        Me.chkTeiki夕食_直前.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki夕食_直前.AutoSize = True
        Me.chkTeiki夕食_直前.Location = New System.Drawing.Point(224, 94)
        Me.chkTeiki夕食_直前.Name = "chkTeiki夕食_直前"
        Me.chkTeiki夕食_直前.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki夕食_直前.TabIndex = 154
        Me.chkTeiki夕食_直前.UseVisualStyleBackColor = True
        '
        'chkTeiki夕食_間
        '
        Me.chkTeiki夕食_間.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki夕食_間.AutoSize = True
        Me.chkTeiki夕食_間.Location = New System.Drawing.Point(304, 94)
        Me.chkTeiki夕食_間.Name = "chkTeiki夕食_間"
        Me.chkTeiki夕食_間.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki夕食_間.TabIndex = 153
        Me.chkTeiki夕食_間.UseVisualStyleBackColor = True
        '
        'chkTeiki夕食_後
        '
        Me.chkTeiki夕食_後.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki夕食_後.AutoSize = True
        Me.chkTeiki夕食_後.Location = New System.Drawing.Point(464, 94)
        Me.chkTeiki夕食_後.Name = "chkTeiki夕食_後"
        Me.chkTeiki夕食_後.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki夕食_後.TabIndex = 152
        Me.chkTeiki夕食_後.UseVisualStyleBackColor = True
        '
        'chkTeiki夕食_前
        '
        Me.chkTeiki夕食_前.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki夕食_前.AutoSize = True
        Me.chkTeiki夕食_前.Location = New System.Drawing.Point(144, 94)
        Me.chkTeiki夕食_前.Name = "chkTeiki夕食_前"
        Me.chkTeiki夕食_前.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki夕食_前.TabIndex = 151
        Me.chkTeiki夕食_前.UseVisualStyleBackColor = True
        '
        'chkTeiki昼食_他
        '
        Me.chkTeiki昼食_他.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki昼食_他.AutoSize = True
        Me.chkTeiki昼食_他.Location = New System.Drawing.Point(544, 64)
        Me.chkTeiki昼食_他.Name = "chkTeiki昼食_他"
        Me.chkTeiki昼食_他.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki昼食_他.TabIndex = 146
        Me.chkTeiki昼食_他.UseVisualStyleBackColor = True
        '
        'chkTeiki昼食_直後
        '
        Me.chkTeiki昼食_直後.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki昼食_直後.AutoSize = True
        Me.chkTeiki昼食_直後.Location = New System.Drawing.Point(384, 64)
        Me.chkTeiki昼食_直後.Name = "chkTeiki昼食_直後"
        Me.chkTeiki昼食_直後.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki昼食_直後.TabIndex = 145
        Me.chkTeiki昼食_直後.UseVisualStyleBackColor = True
        '
        'chkTeiki昼食_直前
        '
        Me.chkTeiki昼食_直前.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki昼食_直前.AutoSize = True
        Me.chkTeiki昼食_直前.Location = New System.Drawing.Point(224, 64)
        Me.chkTeiki昼食_直前.Name = "chkTeiki昼食_直前"
        Me.chkTeiki昼食_直前.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki昼食_直前.TabIndex = 144
        Me.chkTeiki昼食_直前.UseVisualStyleBackColor = True
        '
        'chkTeiki昼食_間
        '
        Me.chkTeiki昼食_間.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki昼食_間.AutoSize = True
        Me.chkTeiki昼食_間.Location = New System.Drawing.Point(304, 64)
        Me.chkTeiki昼食_間.Name = "chkTeiki昼食_間"
        Me.chkTeiki昼食_間.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki昼食_間.TabIndex = 143
        Me.chkTeiki昼食_間.UseVisualStyleBackColor = True
        '
        'chkTeiki昼食_後
        '
        Me.chkTeiki昼食_後.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki昼食_後.AutoSize = True
        Me.chkTeiki昼食_後.Location = New System.Drawing.Point(464, 64)
        Me.chkTeiki昼食_後.Name = "chkTeiki昼食_後"
        Me.chkTeiki昼食_後.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki昼食_後.TabIndex = 142
        Me.chkTeiki昼食_後.UseVisualStyleBackColor = True
        '
        'chkTeiki昼食_前
        '
        Me.chkTeiki昼食_前.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki昼食_前.AutoSize = True
        Me.chkTeiki昼食_前.Location = New System.Drawing.Point(144, 64)
        Me.chkTeiki昼食_前.Name = "chkTeiki昼食_前"
        Me.chkTeiki昼食_前.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki昼食_前.TabIndex = 141
        Me.chkTeiki昼食_前.UseVisualStyleBackColor = True
        '
        'chkTeiki朝食_他
        '
        Me.chkTeiki朝食_他.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki朝食_他.AutoSize = True
        Me.chkTeiki朝食_他.Location = New System.Drawing.Point(544, 34)
        Me.chkTeiki朝食_他.Name = "chkTeiki朝食_他"
        Me.chkTeiki朝食_他.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki朝食_他.TabIndex = 136
        Me.chkTeiki朝食_他.UseVisualStyleBackColor = True
        '
        'chkTeiki朝食_直後
        '
        Me.chkTeiki朝食_直後.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki朝食_直後.AutoSize = True
        Me.chkTeiki朝食_直後.Location = New System.Drawing.Point(384, 34)
        Me.chkTeiki朝食_直後.Name = "chkTeiki朝食_直後"
        Me.chkTeiki朝食_直後.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki朝食_直後.TabIndex = 135
        Me.chkTeiki朝食_直後.UseVisualStyleBackColor = True
        '
        'chkTeiki朝食_直前
        '
        Me.chkTeiki朝食_直前.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki朝食_直前.AutoSize = True
        Me.chkTeiki朝食_直前.Location = New System.Drawing.Point(224, 34)
        Me.chkTeiki朝食_直前.Name = "chkTeiki朝食_直前"
        Me.chkTeiki朝食_直前.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki朝食_直前.TabIndex = 134
        Me.chkTeiki朝食_直前.UseVisualStyleBackColor = True
        '
        'chkTeiki朝食_間
        '
        Me.chkTeiki朝食_間.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki朝食_間.AutoSize = True
        Me.chkTeiki朝食_間.Location = New System.Drawing.Point(304, 34)
        Me.chkTeiki朝食_間.Name = "chkTeiki朝食_間"
        Me.chkTeiki朝食_間.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki朝食_間.TabIndex = 133
        Me.chkTeiki朝食_間.UseVisualStyleBackColor = True
        '
        'chkTeiki朝食_後
        '
        Me.chkTeiki朝食_後.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki朝食_後.AutoSize = True
        Me.chkTeiki朝食_後.Location = New System.Drawing.Point(464, 34)
        Me.chkTeiki朝食_後.Name = "chkTeiki朝食_後"
        Me.chkTeiki朝食_後.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki朝食_後.TabIndex = 132
        Me.chkTeiki朝食_後.UseVisualStyleBackColor = True
        '
        'chkTeiki起床時
        '
        Me.chkTeiki起床時.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki起床時.AutoSize = True
        Me.chkTeiki起床時.Location = New System.Drawing.Point(144, 9)
        Me.chkTeiki起床時.Name = "chkTeiki起床時"
        Me.chkTeiki起床時.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki起床時.TabIndex = 121
        Me.chkTeiki起床時.UseVisualStyleBackColor = True
        '
        'chkTeiki朝食_前
        '
        Me.chkTeiki朝食_前.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTeiki朝食_前.AutoSize = True
        Me.chkTeiki朝食_前.Location = New System.Drawing.Point(144, 34)
        Me.chkTeiki朝食_前.Name = "chkTeiki朝食_前"
        Me.chkTeiki朝食_前.Size = New System.Drawing.Size(15, 14)
        Me.chkTeiki朝食_前.TabIndex = 131
        Me.chkTeiki朝食_前.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(435, 91)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 30)
        Me.Label12.TabIndex = 1353
        Me.Label12.Text = "処方有効" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "終了日"
        Me.Label12.Visible = False
        '
        'GdtSyohouYukoEd
        '
        Me.GdtSyohouYukoEd.AutoSize = True
        DateLiteralField18.Text = "年"
        DateLiteralField19.Text = "月"
        DateLiteralField20.Text = "日"
        Me.GdtSyohouYukoEd.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField5, DateLiteralField17, DateEraYearField5, DateLiteralField18, DateMonthField5, DateLiteralField19, DateDayField5, DateLiteralField20})
        Me.GdtSyohouYukoEd.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtSyohouYukoEd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtSyohouYukoEd.Location = New System.Drawing.Point(505, 94)
        Me.GdtSyohouYukoEd.Name = "GdtSyohouYukoEd"
        Me.GdtSyohouYukoEd.ReadOnly = True
        Me.GdtSyohouYukoEd.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GdtSyohouYukoEd.ReadOnlyForeColor = System.Drawing.Color.Black
        Me.GdtSyohouYukoEd.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton42})
        Me.GdtSyohouYukoEd.Size = New System.Drawing.Size(204, 23)
        Me.GdtSyohouYukoEd.TabIndex = 23
        Me.GdtSyohouYukoEd.TabStop = False
        Me.GdtSyohouYukoEd.Value = Nothing
        Me.GdtSyohouYukoEd.Visible = False
        '
        'DropDownButton42
        '
        Me.DropDownButton42.Name = "DropDownButton42"
        Me.DropDownButton42.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'gccDateInvalidValidator
        '
        FocusProcess1.PreventFocusLeave = True
        Me.gccDateInvalidValidator.DefaultValidateActions.AddRange(New GrapeCity.Win.Editors.ValidateAction() {GcBalloonTipNotify1, FocusProcess1})
        Me.gccDateInvalidValidator.DefaultValidateItems.AddRange(New Object() {InvalidValue1})
        '
        'GdtTaisyoDate
        '
        Me.GdtTaisyoDate.AutoSize = True
        Me.GdtTaisyoDate.Enabled = False
        DateEraField6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField21.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateEraYearField6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField22.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField22.Text = "年"
        DateMonthField6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField23.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField23.Text = "月"
        DateDayField6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField24.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField24.Text = "日"
        Me.GdtTaisyoDate.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField6, DateLiteralField21, DateEraYearField6, DateLiteralField22, DateMonthField6, DateLiteralField23, DateDayField6, DateLiteralField24})
        Me.GdtTaisyoDate.Font = New System.Drawing.Font("MS UI Gothic", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GdtTaisyoDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GdtTaisyoDate.Location = New System.Drawing.Point(254, 37)
        Me.GdtTaisyoDate.Name = "GdtTaisyoDate"
        Me.GdtTaisyoDate.ReadOnly = True
        Me.GdtTaisyoDate.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton48})
        Me.GdtTaisyoDate.Size = New System.Drawing.Size(174, 22)
        Me.GdtTaisyoDate.TabIndex = 11
        Me.gccDateInvalidValidator.SetUseDefaultValidateActions(Me.GdtTaisyoDate, True)
        Me.gccDateInvalidValidator.SetUseDefaultValidateItems(Me.GdtTaisyoDate, True)
        Me.GdtTaisyoDate.Value = Nothing
        '
        'DropDownButton48
        '
        Me.DropDownButton48.Name = "DropDownButton48"
        '
        'PnlSub1
        '
        Me.PnlSub1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.PnlSub1.Controls.Add(Me.gccTbl朝昼夕)
        Me.PnlSub1.Controls.Add(Me.gccTblその他)
        Me.PnlSub1.Controls.Add(Me.gccTbl寝る前)
        Me.PnlSub1.Controls.Add(Me.gccTbl起床時)
        Me.PnlSub1.Controls.Add(Me.Label1)
        Me.PnlSub1.Controls.Add(Me.lblFukuSt)
        Me.PnlSub1.Controls.Add(Me.GdtFukuSt)
        Me.PnlSub1.Controls.Add(Me.Label6)
        Me.PnlSub1.Controls.Add(Me.Label3)
        Me.PnlSub1.Controls.Add(Me.tbxTokkijiko)
        Me.PnlSub1.Controls.Add(Me.gccNumNissu)
        Me.PnlSub1.Controls.Add(Me.GdtFukuEd)
        Me.PnlSub1.Controls.Add(Me.GtbNissu)
        Me.PnlSub1.Enabled = False
        Me.PnlSub1.Location = New System.Drawing.Point(9, 201)
        Me.PnlSub1.Name = "PnlSub1"
        Me.PnlSub1.Size = New System.Drawing.Size(700, 398)
        Me.PnlSub1.TabIndex = 1356
        '
        'gccTbl朝昼夕
        '
        Me.gccTbl朝昼夕.BackColor = System.Drawing.Color.Transparent
        Border1.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border1.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border1.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border1.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border2.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border2.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border2.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border2.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border3.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border3.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border3.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border3.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border4.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border4.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border4.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border4.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border5.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border5.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border5.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border5.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border6.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border6.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border6.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border6.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border7.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border7.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border7.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border7.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border8.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border8.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border8.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border8.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border9.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border9.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border9.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border9.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border10.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border10.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border10.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border10.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border11.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border11.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border11.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border11.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border12.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border12.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border12.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border12.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border13.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border13.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border13.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border13.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border14.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border14.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border14.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border14.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border15.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border15.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border15.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border15.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border16.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border16.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border16.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border16.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border17.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border17.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border17.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border17.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border18.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border18.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border18.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border18.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border19.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border19.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border19.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border19.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border20.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border20.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border20.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border20.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border21.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border21.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border21.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border21.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border22.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border22.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border22.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border22.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border23.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border23.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border23.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border23.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border24.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border24.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border24.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border24.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border25.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border25.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border25.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border25.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border26.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border26.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border26.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border26.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border27.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border27.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border27.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border27.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border28.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border28.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border28.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border28.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Me.gccTbl朝昼夕.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn16, Me.TableColumn17, Me.TableColumn18, Me.TableColumn19, Me.TableColumn20, Me.TableColumn21, Me.TableColumn22})
        Me.gccTbl朝昼夕.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow12, Me.TableRow10, Me.TableRow13, Me.TableRow14})
        Me.gccTbl朝昼夕.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), System.Drawing.Color.Empty, Border1, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 1), System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(247, Byte), Integer)), Border2, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 1), System.Drawing.Color.Empty, Border3, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 1), System.Drawing.Color.Empty, Border4, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 1), System.Drawing.Color.Empty, Border5, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 1), System.Drawing.Color.Empty, Border6, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(5, 1), System.Drawing.Color.Empty, Border7, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(6, 1), System.Drawing.Color.Empty, Border8, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 0), System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer)), Border9, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 0), System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer)), Border10, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 0), System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer)), Border11, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 0), System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer)), Border12, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(5, 0), System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer)), Border13, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(6, 0), System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer)), Border14, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 2), System.Drawing.Color.White, Border15, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 3), System.Drawing.Color.White, Border16, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 2), System.Drawing.Color.White, Border17, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(2, 3), System.Drawing.Color.White, Border18, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 2), System.Drawing.Color.White, Border19, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(3, 3), System.Drawing.Color.White, Border20, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 2), System.Drawing.Color.White, Border21, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(4, 3), System.Drawing.Color.White, Border22, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(5, 2), System.Drawing.Color.White, Border23, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(5, 3), System.Drawing.Color.White, Border24, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(6, 2), System.Drawing.Color.White, Border25, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(6, 3), System.Drawing.Color.White, Border26, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 2), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(153, Byte), Integer)), Border27, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 3), System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer)), Border28, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki夕食_他, 6, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.Label11, 0, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki昼食_他, 6, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki夕食_直後, 4, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki朝食_他, 6, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.Label17, 0, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki夕食_直前, 2, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki昼食_直後, 4, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.Label18, 0, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki夕食_間, 3, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki朝食_直後, 4, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.Label19, 1, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki昼食_直前, 2, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki夕食_後, 5, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.Label20, 2, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki夕食_前, 1, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki朝食_直前, 2, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki昼食_間, 3, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.Label21, 3, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.Label22, 4, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.Label23, 5, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki昼食_後, 5, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki朝食_間, 3, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.Label24, 6, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki朝食_前, 1, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki昼食_前, 1, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chkTeiki朝食_後, 5, 1)
        Me.gccTbl朝昼夕.Location = New System.Drawing.Point(12, 173)
        Me.gccTbl朝昼夕.Name = "gccTbl朝昼夕"
        Me.gccTbl朝昼夕.Size = New System.Drawing.Size(604, 120)
        Me.gccTbl朝昼夕.TabIndex = 1384
        '
        'TableColumn16
        '
        Me.TableColumn16.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn16.Width = 110.0!
        '
        'TableColumn17
        '
        Me.TableColumn17.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn17.Width = 80.0!
        '
        'TableColumn18
        '
        Me.TableColumn18.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn18.Width = 80.0!
        '
        'TableColumn19
        '
        Me.TableColumn19.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn19.Width = 80.0!
        '
        'TableColumn20
        '
        Me.TableColumn20.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn20.Width = 80.0!
        '
        'TableColumn21
        '
        Me.TableColumn21.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn21.Width = 80.0!
        '
        'TableColumn22
        '
        Me.TableColumn22.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn22.Width = 80.0!
        '
        'TableRow12
        '
        Me.TableRow12.Height = 25.0!
        Me.TableRow12.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'TableRow10
        '
        Me.TableRow10.BackColor = System.Drawing.Color.White
        Me.TableRow10.Height = 30.0!
        Me.TableRow10.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'TableRow13
        '
        Me.TableRow13.Height = 30.0!
        Me.TableRow13.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'TableRow14
        '
        Me.TableRow14.Height = 30.0!
        Me.TableRow14.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(30, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 21)
        Me.Label11.TabIndex = 1340
        Me.Label11.Text = "朝食"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(30, 61)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 21)
        Me.Label17.TabIndex = 1340
        Me.Label17.Text = "昼食"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(30, 91)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 21)
        Me.Label18.TabIndex = 1340
        Me.Label18.Text = "夕食"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(136, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 21)
        Me.Label19.TabIndex = 1340
        Me.Label19.Text = "前"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(205, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 21)
        Me.Label20.TabIndex = 1340
        Me.Label20.Text = "直前"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(296, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 21)
        Me.Label21.TabIndex = 1340
        Me.Label21.Text = "間"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(365, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 21)
        Me.Label22.TabIndex = 1340
        Me.Label22.Text = "直後"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(456, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 21)
        Me.Label23.TabIndex = 1340
        Me.Label23.Text = "後"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(536, 3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 21)
        Me.Label24.TabIndex = 1340
        Me.Label24.Text = "他"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gccTblその他
        '
        Me.gccTblその他.BackColor = System.Drawing.Color.Transparent
        Border34.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border34.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border34.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border34.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border29.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border29.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border29.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border29.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Me.gccTblその他.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn25, Me.TableColumn26})
        Me.gccTblその他.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow16})
        Me.gccTblその他.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 0), System.Drawing.Color.Empty, Border34, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer)), Border29, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
        Me.gccTblその他.Controls.Add(Me.chkTeikiその他, 1, 0)
        Me.gccTblその他.Controls.Add(Me.Label26, 0, 0)
        Me.gccTblその他.Location = New System.Drawing.Point(12, 352)
        Me.gccTblその他.Name = "gccTblその他"
        Me.gccTblその他.Size = New System.Drawing.Size(204, 43)
        Me.gccTblその他.TabIndex = 1385
        '
        'TableColumn25
        '
        Me.TableColumn25.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn25.Width = 110.0!
        '
        'TableColumn26
        '
        Me.TableColumn26.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn26.Width = 80.0!
        '
        'TableRow16
        '
        Me.TableRow16.BackColor = System.Drawing.Color.White
        Me.TableRow16.Height = 30.0!
        Me.TableRow16.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(24, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 21)
        Me.Label26.TabIndex = 1340
        Me.Label26.Text = "その他"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gccTbl寝る前
        '
        Me.gccTbl寝る前.BackColor = System.Drawing.Color.Transparent
        Border33.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border33.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border33.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border33.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border32.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border32.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border32.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border32.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Me.gccTbl寝る前.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn23, Me.TableColumn24})
        Me.gccTbl寝る前.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow15})
        Me.gccTbl寝る前.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 0), System.Drawing.Color.Empty, Border33, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(173, Byte), Integer)), Border32, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
        Me.gccTbl寝る前.Controls.Add(Me.Label25, 0, 0)
        Me.gccTbl寝る前.Controls.Add(Me.chkTeiki寝る前, 1, 0)
        Me.gccTbl寝る前.Location = New System.Drawing.Point(12, 303)
        Me.gccTbl寝る前.Name = "gccTbl寝る前"
        Me.gccTbl寝る前.Size = New System.Drawing.Size(204, 43)
        Me.gccTbl寝る前.TabIndex = 1386
        '
        'TableColumn23
        '
        Me.TableColumn23.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn23.Width = 110.0!
        '
        'TableColumn24
        '
        Me.TableColumn24.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn24.Width = 80.0!
        '
        'TableRow15
        '
        Me.TableRow15.BackColor = System.Drawing.Color.White
        Me.TableRow15.Height = 30.0!
        Me.TableRow15.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(22, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 21)
        Me.Label25.TabIndex = 1340
        Me.Label25.Text = "寝る前"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gccTbl起床時
        '
        Me.gccTbl起床時.BackColor = System.Drawing.Color.Transparent
        Border31.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border31.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border31.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border31.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border30.Bottom = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border30.Left = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border30.Right = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Border30.Top = New GrapeCity.Win.Containers.Line(GrapeCity.Win.Containers.LineStyle.Thin, System.Drawing.Color.Black)
        Me.gccTbl起床時.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn14, Me.TableColumn15})
        Me.gccTbl起床時.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.TableRow11})
        Me.gccTbl起床時.CellInfos.AddRange(New GrapeCity.Win.Containers.CellInfo() {New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(1, 0), System.Drawing.Color.Empty, Border31, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0)), New GrapeCity.Win.Containers.CellInfo(New GrapeCity.Win.Containers.CellPosition(0, 0), System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(231, Byte), Integer)), Border30, Nothing, Nothing, Nothing, System.Windows.Forms.ImageLayout.Tile, New GrapeCity.Win.Common.Bevel(System.Drawing.Color.Empty, 0, 0, 0))})
        Me.gccTbl起床時.Controls.Add(Me.lbl起床時, 0, 0)
        Me.gccTbl起床時.Controls.Add(Me.chkTeiki起床時, 1, 0)
        Me.gccTbl起床時.Location = New System.Drawing.Point(14, 125)
        Me.gccTbl起床時.Name = "gccTbl起床時"
        Me.gccTbl起床時.Size = New System.Drawing.Size(204, 42)
        Me.gccTbl起床時.TabIndex = 1387
        '
        'TableColumn14
        '
        Me.TableColumn14.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn14.Width = 110.0!
        '
        'TableColumn15
        '
        Me.TableColumn15.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn15.Width = 80.0!
        '
        'TableRow11
        '
        Me.TableRow11.BackColor = System.Drawing.Color.White
        Me.TableRow11.Height = 30.0!
        Me.TableRow11.SizeType = System.Windows.Forms.SizeType.Absolute
        '
        'lbl起床時
        '
        Me.lbl起床時.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl起床時.AutoSize = True
        Me.lbl起床時.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl起床時.Location = New System.Drawing.Point(20, 6)
        Me.lbl起床時.Name = "lbl起床時"
        Me.lbl起床時.Size = New System.Drawing.Size(73, 21)
        Me.lbl起床時.TabIndex = 1340
        Me.lbl起床時.Text = "起床時"
        Me.lbl起床時.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTaisyoDate
        '
        Me.lblTaisyoDate.AutoSize = True
        Me.lblTaisyoDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTaisyoDate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaisyoDate.Location = New System.Drawing.Point(198, 40)
        Me.lblTaisyoDate.Name = "lblTaisyoDate"
        Me.lblTaisyoDate.Size = New System.Drawing.Size(52, 15)
        Me.lblTaisyoDate.TabIndex = 1377
        Me.lblTaisyoDate.Text = "対象日"
        '
        'lblWrnSub1
        '
        Me.lblWrnSub1.BackColor = System.Drawing.Color.Silver
        Me.lblWrnSub1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblWrnSub1.ForeColor = System.Drawing.Color.Red
        Me.lblWrnSub1.Location = New System.Drawing.Point(4, 352)
        Me.lblWrnSub1.Name = "lblWrnSub1"
        Me.lblWrnSub1.Size = New System.Drawing.Size(710, 23)
        Me.lblWrnSub1.TabIndex = 1388
        Me.lblWrnSub1.Text = "服薬終了日を過ぎています。"
        Me.lblWrnSub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWrnSub1.Visible = False
        '
        'DS1201
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(716, 647)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblWrnSub1)
        Me.Controls.Add(Me.GdtTaisyoDate)
        Me.Controls.Add(Me.lblTaisyoDate)
        Me.Controls.Add(Me.PnlSub1)
        Me.Controls.Add(Me.GdtSyohouYukoEd)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GdtSyohou)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tbxYakuzaishi)
        Me.Controls.Add(Me.lblSyohoYak)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbxSyohoYak)
        Me.Controls.Add(Me.GdtSyohouHakko)
        Me.Controls.Add(Me.dgvYakujo)
        Me.Controls.Add(Me.btnYakujoAdd)
        Me.Controls.Add(Me.btnYakujoDelete)
        Me.Controls.Add(Me.lblSyohou)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblNyukyosyaNm)
        Me.Controls.Add(Me.lblNyukyosyaNmT)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DS1201"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "処方薬時点情報入力"
        CType(Me.gccNumNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtFukuSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtSyohouHakko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvYakujo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GtbNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtFukuEd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtSyohou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtSyohouYukoEd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GdtTaisyoDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSub1.ResumeLayout(False)
        Me.PnlSub1.PerformLayout()
        CType(Me.gccTbl朝昼夕, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTbl朝昼夕.ResumeLayout(False)
        Me.gccTbl朝昼夕.PerformLayout()
        CType(Me.gccTblその他, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTblその他.ResumeLayout(False)
        Me.gccTblその他.PerformLayout()
        CType(Me.gccTbl寝る前, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTbl寝る前.ResumeLayout(False)
        Me.gccTbl寝る前.PerformLayout()
        CType(Me.gccTbl起床時, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gccTbl起床時.ResumeLayout(False)
        Me.gccTbl起床時.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
