<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDebugShow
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
        Dim DateYearField1 As GrapeCity.Win.Editors.Fields.DateYearField = New GrapeCity.Win.Editors.Fields.DateYearField()
        Dim DateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gccDteTaisyoDate = New GrapeCity.Win.Editors.GcDate(Me.components)
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccBtnFS1100 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS1200 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS2100 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS2200 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS2300 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS9010 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS9020 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS9030 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS9040 = New GrapeCity.Win.Buttons.GcButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gccLblYakujousyoNoCaption = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccCmbYakujosyoNo = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton4 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccBtnRS2300 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnRS2100 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnRS1100 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccLblTaisyoDateCaption = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccLblRiyousyaCdCaption = New GrapeCity.Win.Buttons.GcLabel()
        Me.gccBtnYakujoIchiran = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnCaptureAll = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS0020 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccCmbRiyousyaCd = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccBtnDS1201 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS9050 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnDS2301 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS1400 = New GrapeCity.Win.Buttons.GcButton()
        Me.gccBtnFS2400 = New GrapeCity.Win.Buttons.GcButton()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.gccDteTaisyoDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gccCmbYakujosyoNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbRiyousyaCd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateLiteralField1
        '
        DateLiteralField1.Text = "/"
        '
        'DateLiteralField2
        '
        DateLiteralField2.Text = "/"
        '
        'GcShortcut1
        '
        '
        'gccDteTaisyoDate
        '
        Me.gccDteTaisyoDate.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateYearField1, DateLiteralField1, DateMonthField1, DateLiteralField2, DateDayField1})
        Me.gccDteTaisyoDate.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccDteTaisyoDate.Location = New System.Drawing.Point(617, 17)
        Me.gccDteTaisyoDate.Name = "gccDteTaisyoDate"
        Me.GcShortcut1.SetShortcuts(Me.gccDteTaisyoDate, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F5, CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)}, New Object() {Me.gccDteTaisyoDate, Me.gccDteTaisyoDate, Me.gccDteTaisyoDate}, New String() {"ShortcutClear", "SetNow", "ApplyRecommendedValue"}))
        Me.gccDteTaisyoDate.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2})
        Me.gccDteTaisyoDate.Size = New System.Drawing.Size(108, 29)
        Me.gccDteTaisyoDate.TabIndex = 1002
        Me.gccDteTaisyoDate.Value = New Date(2018, 4, 26, 0, 0, 0, 0)
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        '
        'gccBtnFS1100
        '
        Me.gccBtnFS1100.Location = New System.Drawing.Point(19, 64)
        Me.gccBtnFS1100.Name = "gccBtnFS1100"
        Me.gccBtnFS1100.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS1100.TabIndex = 110
        Me.gccBtnFS1100.Text = "FS1100(&1)"
        Me.gccBtnFS1100.UseVisualStyleBackColor = True
        '
        'gccBtnFS1200
        '
        Me.gccBtnFS1200.Location = New System.Drawing.Point(111, 64)
        Me.gccBtnFS1200.Name = "gccBtnFS1200"
        Me.gccBtnFS1200.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS1200.TabIndex = 120
        Me.gccBtnFS1200.Text = "FS1200(&2)"
        Me.gccBtnFS1200.UseVisualStyleBackColor = True
        '
        'gccBtnFS2100
        '
        Me.gccBtnFS2100.Location = New System.Drawing.Point(19, 103)
        Me.gccBtnFS2100.Name = "gccBtnFS2100"
        Me.gccBtnFS2100.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS2100.TabIndex = 210
        Me.gccBtnFS2100.Text = "FS2100(&5)"
        Me.gccBtnFS2100.UseVisualStyleBackColor = True
        '
        'gccBtnFS2200
        '
        Me.gccBtnFS2200.Location = New System.Drawing.Point(111, 103)
        Me.gccBtnFS2200.Name = "gccBtnFS2200"
        Me.gccBtnFS2200.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS2200.TabIndex = 220
        Me.gccBtnFS2200.Text = "FS2200(&6)"
        Me.gccBtnFS2200.UseVisualStyleBackColor = True
        '
        'gccBtnFS2300
        '
        Me.gccBtnFS2300.Location = New System.Drawing.Point(207, 103)
        Me.gccBtnFS2300.Name = "gccBtnFS2300"
        Me.gccBtnFS2300.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS2300.TabIndex = 230
        Me.gccBtnFS2300.Text = "FS2300(&7)"
        Me.gccBtnFS2300.UseVisualStyleBackColor = True
        '
        'gccBtnFS9010
        '
        Me.gccBtnFS9010.Location = New System.Drawing.Point(19, 141)
        Me.gccBtnFS9010.Name = "gccBtnFS9010"
        Me.gccBtnFS9010.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS9010.TabIndex = 910
        Me.gccBtnFS9010.Text = "FS9010(&0)"
        Me.gccBtnFS9010.UseVisualStyleBackColor = True
        '
        'gccBtnFS9020
        '
        Me.gccBtnFS9020.Location = New System.Drawing.Point(111, 141)
        Me.gccBtnFS9020.Name = "gccBtnFS9020"
        Me.gccBtnFS9020.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS9020.TabIndex = 920
        Me.gccBtnFS9020.Text = "FS9020"
        Me.gccBtnFS9020.UseVisualStyleBackColor = True
        '
        'gccBtnFS9030
        '
        Me.gccBtnFS9030.Location = New System.Drawing.Point(207, 141)
        Me.gccBtnFS9030.Name = "gccBtnFS9030"
        Me.gccBtnFS9030.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS9030.TabIndex = 930
        Me.gccBtnFS9030.Text = "FS9030"
        Me.gccBtnFS9030.UseVisualStyleBackColor = True
        '
        'gccBtnFS9040
        '
        Me.gccBtnFS9040.Location = New System.Drawing.Point(295, 142)
        Me.gccBtnFS9040.Name = "gccBtnFS9040"
        Me.gccBtnFS9040.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS9040.TabIndex = 940
        Me.gccBtnFS9040.Text = "FS9040"
        Me.gccBtnFS9040.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.PaleGreen
        Me.GroupBox1.Controls.Add(Me.gccLblYakujousyoNoCaption)
        Me.GroupBox1.Controls.Add(Me.gccCmbYakujosyoNo)
        Me.GroupBox1.Controls.Add(Me.gccBtnRS2300)
        Me.GroupBox1.Controls.Add(Me.gccBtnRS2100)
        Me.GroupBox1.Controls.Add(Me.gccBtnRS1100)
        Me.GroupBox1.Controls.Add(Me.gccLblTaisyoDateCaption)
        Me.GroupBox1.Controls.Add(Me.gccLblRiyousyaCdCaption)
        Me.GroupBox1.Controls.Add(Me.gccDteTaisyoDate)
        Me.GroupBox1.Controls.Add(Me.gccBtnYakujoIchiran)
        Me.GroupBox1.Controls.Add(Me.gccBtnCaptureAll)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS0020)
        Me.GroupBox1.Controls.Add(Me.gccCmbRiyousyaCd)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS1100)
        Me.GroupBox1.Controls.Add(Me.gccBtnDS1201)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS1200)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS9050)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS9040)
        Me.GroupBox1.Controls.Add(Me.gccBtnDS2301)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS1400)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS2400)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS2300)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS9030)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS2100)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS9020)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS2200)
        Me.GroupBox1.Controls.Add(Me.gccBtnFS9010)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(750, 215)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Formを直接開く"
        '
        'gccLblYakujousyoNoCaption
        '
        Me.gccLblYakujousyoNoCaption.AutoSize = True
        Me.gccLblYakujousyoNoCaption.Location = New System.Drawing.Point(540, 92)
        Me.gccLblYakujousyoNoCaption.Name = "gccLblYakujousyoNoCaption"
        Me.gccLblYakujousyoNoCaption.Size = New System.Drawing.Size(58, 16)
        Me.gccLblYakujousyoNoCaption.TabIndex = 1008
        Me.gccLblYakujousyoNoCaption.Text = "薬情書No"
        '
        'gccCmbYakujosyoNo
        '
        Me.gccCmbYakujosyoNo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccCmbYakujosyoNo.ListHeaderPane.Height = 23
        Me.gccCmbYakujosyoNo.Location = New System.Drawing.Point(617, 86)
        Me.gccCmbYakujosyoNo.Name = "gccCmbYakujosyoNo"
        Me.gccCmbYakujosyoNo.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton4})
        Me.gccCmbYakujosyoNo.Size = New System.Drawing.Size(108, 30)
        Me.gccCmbYakujosyoNo.TabIndex = 1007
        '
        'DropDownButton4
        '
        Me.DropDownButton4.Name = "DropDownButton4"
        '
        'gccBtnRS2300
        '
        Me.gccBtnRS2300.Location = New System.Drawing.Point(207, 181)
        Me.gccBtnRS2300.Name = "gccBtnRS2300"
        Me.gccBtnRS2300.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnRS2300.TabIndex = 1004
        Me.gccBtnRS2300.Text = "RS2300(&E)"
        Me.gccBtnRS2300.UseVisualStyleBackColor = True
        '
        'gccBtnRS2100
        '
        Me.gccBtnRS2100.Location = New System.Drawing.Point(111, 181)
        Me.gccBtnRS2100.Name = "gccBtnRS2100"
        Me.gccBtnRS2100.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnRS2100.TabIndex = 1005
        Me.gccBtnRS2100.Text = "RS2100(&W)"
        Me.gccBtnRS2100.UseVisualStyleBackColor = True
        '
        'gccBtnRS1100
        '
        Me.gccBtnRS1100.Location = New System.Drawing.Point(19, 181)
        Me.gccBtnRS1100.Name = "gccBtnRS1100"
        Me.gccBtnRS1100.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnRS1100.TabIndex = 1006
        Me.gccBtnRS1100.Text = "RS1100(&Q)"
        Me.gccBtnRS1100.UseVisualStyleBackColor = True
        '
        'gccLblTaisyoDateCaption
        '
        Me.gccLblTaisyoDateCaption.AutoSize = True
        Me.gccLblTaisyoDateCaption.Location = New System.Drawing.Point(544, 23)
        Me.gccLblTaisyoDateCaption.Name = "gccLblTaisyoDateCaption"
        Me.gccLblTaisyoDateCaption.Size = New System.Drawing.Size(68, 16)
        Me.gccLblTaisyoDateCaption.TabIndex = 1003
        Me.gccLblTaisyoDateCaption.Text = "対象年月日"
        '
        'gccLblRiyousyaCdCaption
        '
        Me.gccLblRiyousyaCdCaption.AutoSize = True
        Me.gccLblRiyousyaCdCaption.Location = New System.Drawing.Point(540, 56)
        Me.gccLblRiyousyaCdCaption.Name = "gccLblRiyousyaCdCaption"
        Me.gccLblRiyousyaCdCaption.Size = New System.Drawing.Size(71, 16)
        Me.gccLblRiyousyaCdCaption.TabIndex = 1003
        Me.gccLblRiyousyaCdCaption.Text = "利用者コード"
        '
        'gccBtnYakujoIchiran
        '
        Me.gccBtnYakujoIchiran.Location = New System.Drawing.Point(343, 23)
        Me.gccBtnYakujoIchiran.Name = "gccBtnYakujoIchiran"
        Me.gccBtnYakujoIchiran.Size = New System.Drawing.Size(123, 23)
        Me.gccBtnYakujoIchiran.TabIndex = 100
        Me.gccBtnYakujoIchiran.Text = "薬情書一覧画面(&Y)"
        Me.gccBtnYakujoIchiran.UseVisualStyleBackColor = True
        '
        'gccBtnCaptureAll
        '
        Me.gccBtnCaptureAll.Location = New System.Drawing.Point(617, 186)
        Me.gccBtnCaptureAll.Name = "gccBtnCaptureAll"
        Me.gccBtnCaptureAll.Size = New System.Drawing.Size(108, 23)
        Me.gccBtnCaptureAll.TabIndex = 100
        Me.gccBtnCaptureAll.Text = "全画面キャプチャ"
        Me.gccBtnCaptureAll.UseVisualStyleBackColor = True
        '
        'gccBtnFS0020
        '
        Me.gccBtnFS0020.Location = New System.Drawing.Point(19, 23)
        Me.gccBtnFS0020.Name = "gccBtnFS0020"
        Me.gccBtnFS0020.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS0020.TabIndex = 100
        Me.gccBtnFS0020.Text = "FS0020"
        Me.gccBtnFS0020.UseVisualStyleBackColor = True
        '
        'gccCmbRiyousyaCd
        '
        Me.gccCmbRiyousyaCd.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccCmbRiyousyaCd.ListHeaderPane.Height = 23
        Me.gccCmbRiyousyaCd.Location = New System.Drawing.Point(617, 50)
        Me.gccCmbRiyousyaCd.Name = "gccCmbRiyousyaCd"
        Me.gccCmbRiyousyaCd.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3})
        Me.gccCmbRiyousyaCd.Size = New System.Drawing.Size(108, 30)
        Me.gccCmbRiyousyaCd.TabIndex = 9
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        '
        'gccBtnDS1201
        '
        Me.gccBtnDS1201.Location = New System.Drawing.Point(207, 64)
        Me.gccBtnDS1201.Name = "gccBtnDS1201"
        Me.gccBtnDS1201.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnDS1201.TabIndex = 130
        Me.gccBtnDS1201.Text = "DS1201(&3)"
        Me.gccBtnDS1201.UseVisualStyleBackColor = True
        '
        'gccBtnFS9050
        '
        Me.gccBtnFS9050.Location = New System.Drawing.Point(386, 141)
        Me.gccBtnFS9050.Name = "gccBtnFS9050"
        Me.gccBtnFS9050.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS9050.TabIndex = 950
        Me.gccBtnFS9050.Text = "FS9050"
        Me.gccBtnFS9050.UseVisualStyleBackColor = True
        '
        'gccBtnDS2301
        '
        Me.gccBtnDS2301.Location = New System.Drawing.Point(295, 103)
        Me.gccBtnDS2301.Name = "gccBtnDS2301"
        Me.gccBtnDS2301.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnDS2301.TabIndex = 230
        Me.gccBtnDS2301.Text = "DS2301(&8)"
        Me.gccBtnDS2301.UseVisualStyleBackColor = True
        '
        'gccBtnFS1400
        '
        Me.gccBtnFS1400.Location = New System.Drawing.Point(295, 64)
        Me.gccBtnFS1400.Name = "gccBtnFS1400"
        Me.gccBtnFS1400.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS1400.TabIndex = 230
        Me.gccBtnFS1400.Text = "FS1400(&4)"
        Me.gccBtnFS1400.UseVisualStyleBackColor = True
        '
        'gccBtnFS2400
        '
        Me.gccBtnFS2400.Location = New System.Drawing.Point(386, 103)
        Me.gccBtnFS2400.Name = "gccBtnFS2400"
        Me.gccBtnFS2400.Size = New System.Drawing.Size(80, 23)
        Me.gccBtnFS2400.TabIndex = 230
        Me.gccBtnFS2400.Text = "FS2400(&9)"
        Me.gccBtnFS2400.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(34, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(249, 15)
        Me.Label3.TabIndex = 10042
        Me.Label3.Text = "※現状、連続して開くとエラーが出ます"
        '
        'FrmDebugShow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(784, 261)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmDebugShow"
        Me.Text = "Form直接表示(デバッグ用)"
        CType(Me.gccDteTaisyoDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.gccCmbYakujosyoNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbRiyousyaCd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents gccBtnFS1100 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFS1200 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFS2100 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFS2200 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFS2300 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFS9010 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFS9020 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFS9030 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFS9040 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gccBtnDS1201 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFS0020 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gccBtnFS9050 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnDS2301 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccDteTaisyoDate As GrapeCity.Win.Editors.GcDate
    Friend WithEvents DropDownButton2 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents gccCmbRiyousyaCd As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton3 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents gccLblRiyousyaCdCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblTaisyoDateCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccBtnRS2300 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnRS2100 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnRS1100 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnCaptureAll As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccLblYakujousyoNoCaption As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccCmbYakujosyoNo As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton4 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents gccBtnFS2400 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnFS1400 As GrapeCity.Win.Buttons.GcButton
    Friend WithEvents gccBtnYakujoIchiran As GrapeCity.Win.Buttons.GcButton
End Class
