<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DS9041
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
        Me.pnlInput = New System.Windows.Forms.Panel()
        Me.cmbSyosuten = New System.Windows.Forms.ComboBox()
        Me.GccChkRequired = New GrapeCity.Win.Buttons.GcCheckBox()
        Me.lblRequired = New System.Windows.Forms.Label()
        Me.gccNumNMinVal = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccNumNMaxVal = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton5 = New GrapeCity.Win.Editors.DropDownButton()
        Me.lblNMaxVal = New System.Windows.Forms.Label()
        Me.lblNMinVal = New System.Windows.Forms.Label()
        Me.gccTbxBiko = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccLblBikoCnt = New GrapeCity.Win.Buttons.GcLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gccTbxName = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccTbxUnit = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.gccNumMinVal = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.gccNumMaxVal = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton4 = New GrapeCity.Win.Editors.DropDownButton()
        Me.lblMaxVal = New System.Windows.Forms.Label()
        Me.lblMinVal = New System.Windows.Forms.Label()
        Me.lblSyosuten = New System.Windows.Forms.Label()
        Me.lblUnit = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.tbxNo = New System.Windows.Forms.TextBox()
        Me.lblRoomCD = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.pnlInput.SuspendLayout()
        CType(Me.gccNumNMinVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumNMaxVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxBiko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccTbxUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumMinVal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccNumMaxVal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlInput
        '
        Me.pnlInput.BackColor = System.Drawing.Color.Transparent
        Me.pnlInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlInput.Controls.Add(Me.cmbSyosuten)
        Me.pnlInput.Controls.Add(Me.GccChkRequired)
        Me.pnlInput.Controls.Add(Me.lblRequired)
        Me.pnlInput.Controls.Add(Me.gccNumNMinVal)
        Me.pnlInput.Controls.Add(Me.gccNumNMaxVal)
        Me.pnlInput.Controls.Add(Me.lblNMaxVal)
        Me.pnlInput.Controls.Add(Me.lblNMinVal)
        Me.pnlInput.Controls.Add(Me.gccTbxBiko)
        Me.pnlInput.Controls.Add(Me.gccLblBikoCnt)
        Me.pnlInput.Controls.Add(Me.Label2)
        Me.pnlInput.Controls.Add(Me.gccTbxName)
        Me.pnlInput.Controls.Add(Me.gccTbxUnit)
        Me.pnlInput.Controls.Add(Me.gccNumMinVal)
        Me.pnlInput.Controls.Add(Me.gccNumMaxVal)
        Me.pnlInput.Controls.Add(Me.lblMaxVal)
        Me.pnlInput.Controls.Add(Me.lblMinVal)
        Me.pnlInput.Controls.Add(Me.lblSyosuten)
        Me.pnlInput.Controls.Add(Me.lblUnit)
        Me.pnlInput.Controls.Add(Me.lblName)
        Me.pnlInput.Controls.Add(Me.tbxNo)
        Me.pnlInput.Controls.Add(Me.lblRoomCD)
        Me.pnlInput.Location = New System.Drawing.Point(12, 17)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(728, 387)
        Me.pnlInput.TabIndex = 1
        '
        'cmbSyosuten
        '
        Me.cmbSyosuten.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyosuten.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSyosuten.FormattingEnabled = True
        Me.cmbSyosuten.Items.AddRange(New Object() {"0", "1", "2"})
        Me.cmbSyosuten.Location = New System.Drawing.Point(114, 171)
        Me.cmbSyosuten.Name = "cmbSyosuten"
        Me.cmbSyosuten.Size = New System.Drawing.Size(57, 29)
        Me.cmbSyosuten.TabIndex = 1289
        '
        'GccChkRequired
        '
        Me.GccChkRequired.AutoSize = True
        Me.GccChkRequired.CheckMarkSize = New System.Drawing.Size(15, 15)
        Me.GccChkRequired.Location = New System.Drawing.Point(114, 142)
        Me.GccChkRequired.Name = "GccChkRequired"
        Me.GccChkRequired.Size = New System.Drawing.Size(16, 18)
        Me.GccChkRequired.TabIndex = 40
        Me.GccChkRequired.UseVisualStyleBackColor = True
        '
        'lblRequired
        '
        Me.lblRequired.AutoSize = True
        Me.lblRequired.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRequired.Location = New System.Drawing.Point(22, 140)
        Me.lblRequired.Name = "lblRequired"
        Me.lblRequired.Size = New System.Drawing.Size(85, 19)
        Me.lblRequired.TabIndex = 1288
        Me.lblRequired.Text = "測定必須"
        '
        'gccNumNMinVal
        '
        Me.gccNumNMinVal.Fields.DecimalPart.MaxDigits = 2
        Me.gccNumNMinVal.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gccNumNMinVal.Fields.IntegerPart.MinDigits = 1
        Me.gccNumNMinVal.Fields.SignPrefix.NegativePattern = ""
        Me.gccNumNMinVal.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNMinVal.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumNMinVal.Location = New System.Drawing.Point(114, 257)
        Me.gccNumNMinVal.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumNMinVal.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gccNumNMinVal.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumNMinVal.Name = "gccNumNMinVal"
        Me.gccNumNMinVal.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccNumNMinVal.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3})
        Me.gccNumNMinVal.Size = New System.Drawing.Size(101, 28)
        Me.gccNumNMinVal.Spin.Wrap = False
        Me.gccNumNMinVal.TabIndex = 80
        Me.gccNumNMinVal.Value = Nothing
        Me.gccNumNMinVal.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        '
        'gccNumNMaxVal
        '
        Me.gccNumNMaxVal.Fields.DecimalPart.MaxDigits = 2
        Me.gccNumNMaxVal.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gccNumNMaxVal.Fields.IntegerPart.MinDigits = 1
        Me.gccNumNMaxVal.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumNMaxVal.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumNMaxVal.Location = New System.Drawing.Point(321, 257)
        Me.gccNumNMaxVal.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumNMaxVal.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gccNumNMaxVal.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumNMaxVal.Name = "gccNumNMaxVal"
        Me.gccNumNMaxVal.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccNumNMaxVal.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton5})
        Me.gccNumNMaxVal.Size = New System.Drawing.Size(101, 28)
        Me.gccNumNMaxVal.Spin.Wrap = False
        Me.gccNumNMaxVal.TabIndex = 90
        Me.gccNumNMaxVal.Value = Nothing
        Me.gccNumNMaxVal.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton5
        '
        Me.DropDownButton5.Name = "DropDownButton5"
        '
        'lblNMaxVal
        '
        Me.lblNMaxVal.AutoSize = True
        Me.lblNMaxVal.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNMaxVal.Location = New System.Drawing.Point(242, 248)
        Me.lblNMaxVal.Name = "lblNMaxVal"
        Me.lblNMaxVal.Size = New System.Drawing.Size(66, 38)
        Me.lblNMaxVal.TabIndex = 1284
        Me.lblNMaxVal.Text = "正常" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "上限値"
        '
        'lblNMinVal
        '
        Me.lblNMinVal.AutoSize = True
        Me.lblNMinVal.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNMinVal.Location = New System.Drawing.Point(22, 248)
        Me.lblNMinVal.Name = "lblNMinVal"
        Me.lblNMinVal.Size = New System.Drawing.Size(66, 38)
        Me.lblNMinVal.TabIndex = 1285
        Me.lblNMinVal.Text = "正常" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "下限値"
        '
        'gccTbxBiko
        '
        Me.gccTbxBiko.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxBiko.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.gccTbxBiko.Location = New System.Drawing.Point(114, 299)
        Me.gccTbxBiko.MaxLength = 100
        Me.gccTbxBiko.Multiline = True
        Me.gccTbxBiko.Name = "gccTbxBiko"
        Me.gccTbxBiko.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxBiko.ScrollBarMode = GrapeCity.Win.Editors.ScrollBarMode.Automatic
        Me.gccTbxBiko.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gccTbxBiko.Size = New System.Drawing.Size(590, 56)
        Me.gccTbxBiko.TabIndex = 100
        '
        'gccLblBikoCnt
        '
        Me.gccLblBikoCnt.AutoSize = True
        Me.gccLblBikoCnt.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.gccLblBikoCnt.Location = New System.Drawing.Point(594, 358)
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
        Me.Label2.Location = New System.Drawing.Point(22, 299)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 19)
        Me.Label2.TabIndex = 1281
        Me.Label2.Text = "備考"
        '
        'gccTbxName
        '
        Me.gccTbxName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxName.Location = New System.Drawing.Point(114, 57)
        Me.gccTbxName.MaxLength = 9
        Me.gccTbxName.Name = "gccTbxName"
        Me.gccTbxName.ReadOnly = True
        Me.gccTbxName.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccTbxName.Size = New System.Drawing.Size(216, 28)
        Me.gccTbxName.TabIndex = 20
        '
        'gccTbxUnit
        '
        Me.gccTbxUnit.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccTbxUnit.Location = New System.Drawing.Point(114, 98)
        Me.gccTbxUnit.MaxLength = 5
        Me.gccTbxUnit.MaxLengthUnit = GrapeCity.Win.Editors.LengthUnit.Byte
        Me.gccTbxUnit.Name = "gccTbxUnit"
        Me.gccTbxUnit.ReadOnly = True
        Me.gccTbxUnit.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.GcShortcut1.SetShortcuts(Me.gccTbxUnit, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.gccTbxUnit}, New String() {"ShortcutClear"}))
        Me.gccTbxUnit.Size = New System.Drawing.Size(80, 28)
        Me.gccTbxUnit.TabIndex = 30
        '
        'gccNumMinVal
        '
        Me.gccNumMinVal.Fields.DecimalPart.MaxDigits = 2
        Me.gccNumMinVal.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gccNumMinVal.Fields.IntegerPart.MinDigits = 1
        Me.gccNumMinVal.Fields.SignPrefix.NegativePattern = ""
        Me.gccNumMinVal.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumMinVal.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumMinVal.Location = New System.Drawing.Point(114, 215)
        Me.gccNumMinVal.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumMinVal.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gccNumMinVal.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumMinVal.Name = "gccNumMinVal"
        Me.gccNumMinVal.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccNumMinVal.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.gccNumMinVal.Size = New System.Drawing.Size(101, 28)
        Me.gccNumMinVal.Spin.Wrap = False
        Me.gccNumMinVal.TabIndex = 60
        Me.gccNumMinVal.Value = Nothing
        Me.gccNumMinVal.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'gccNumMaxVal
        '
        Me.gccNumMaxVal.Fields.DecimalPart.MaxDigits = 2
        Me.gccNumMaxVal.Fields.IntegerPart.GroupSizes = New Integer(0) {}
        Me.gccNumMaxVal.Fields.IntegerPart.MinDigits = 1
        Me.gccNumMaxVal.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccNumMaxVal.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.gccNumMaxVal.Location = New System.Drawing.Point(321, 215)
        Me.gccNumMaxVal.Margin = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.gccNumMaxVal.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.gccNumMaxVal.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.gccNumMaxVal.Name = "gccNumMaxVal"
        Me.gccNumMaxVal.ReadOnlyBackColor = System.Drawing.SystemColors.Control
        Me.gccNumMaxVal.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton4})
        Me.gccNumMaxVal.Size = New System.Drawing.Size(101, 28)
        Me.gccNumMaxVal.Spin.Wrap = False
        Me.gccNumMaxVal.TabIndex = 70
        Me.gccNumMaxVal.Value = Nothing
        Me.gccNumMaxVal.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton4
        '
        Me.DropDownButton4.Name = "DropDownButton4"
        '
        'lblMaxVal
        '
        Me.lblMaxVal.AutoSize = True
        Me.lblMaxVal.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMaxVal.Location = New System.Drawing.Point(242, 218)
        Me.lblMaxVal.Name = "lblMaxVal"
        Me.lblMaxVal.Size = New System.Drawing.Size(66, 19)
        Me.lblMaxVal.TabIndex = 4
        Me.lblMaxVal.Text = "最大値"
        '
        'lblMinVal
        '
        Me.lblMinVal.AutoSize = True
        Me.lblMinVal.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMinVal.Location = New System.Drawing.Point(22, 218)
        Me.lblMinVal.Name = "lblMinVal"
        Me.lblMinVal.Size = New System.Drawing.Size(66, 19)
        Me.lblMinVal.TabIndex = 4
        Me.lblMinVal.Text = "最小値"
        '
        'lblSyosuten
        '
        Me.lblSyosuten.AutoSize = True
        Me.lblSyosuten.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyosuten.Location = New System.Drawing.Point(22, 176)
        Me.lblSyosuten.Name = "lblSyosuten"
        Me.lblSyosuten.Size = New System.Drawing.Size(66, 19)
        Me.lblSyosuten.TabIndex = 4
        Me.lblSyosuten.Text = "小数桁"
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUnit.Location = New System.Drawing.Point(22, 103)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(47, 19)
        Me.lblUnit.TabIndex = 4
        Me.lblUnit.Text = "単位"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.Location = New System.Drawing.Point(22, 62)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(66, 19)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "項目名"
        '
        'tbxNo
        '
        Me.tbxNo.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxNo.Location = New System.Drawing.Point(114, 16)
        Me.tbxNo.MaxLength = 1
        Me.tbxNo.Name = "tbxNo"
        Me.tbxNo.ReadOnly = True
        Me.tbxNo.Size = New System.Drawing.Size(80, 28)
        Me.tbxNo.TabIndex = 10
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
        Me.btnSave.Image = Global.PharmaAppS.My.Resources.Resources.BtnIcon_Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(644, 410)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 40)
        Me.btnSave.TabIndex = 110
        Me.btnSave.Text = " 保  存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBack.Image = Global.PharmaAppS.My.Resources.Resources.BtnIcon_ToBack
        Me.btnBack.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBack.Location = New System.Drawing.Point(12, 410)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(96, 40)
        Me.btnBack.TabIndex = 120
        Me.btnBack.Text = "閉じる"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'DS9041
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(754, 459)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.pnlInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DS9041"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DS9041"
        Me.pnlInput.ResumeLayout(False)
        Me.pnlInput.PerformLayout()
        CType(Me.gccNumNMinVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumNMaxVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxBiko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccTbxUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumMinVal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccNumMaxVal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlInput As System.Windows.Forms.Panel
    Friend WithEvents lblSyosuten As System.Windows.Forms.Label
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents tbxNo As System.Windows.Forms.TextBox
    Friend WithEvents lblRoomCD As System.Windows.Forms.Label
    Public WithEvents btnSave As System.Windows.Forms.Button
    Public WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblMaxVal As System.Windows.Forms.Label
    Friend WithEvents lblMinVal As System.Windows.Forms.Label
    Friend WithEvents gccNumMinVal As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents gccNumMaxVal As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton4 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents gccTbxName As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccTbxUnit As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccTbxBiko As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents gccLblBikoCnt As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gccNumNMinVal As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton3 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents gccNumNMaxVal As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton5 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents lblNMaxVal As System.Windows.Forms.Label
    Friend WithEvents lblNMinVal As System.Windows.Forms.Label
    Friend WithEvents GccChkRequired As GrapeCity.Win.Buttons.GcCheckBox
    Friend WithEvents lblRequired As System.Windows.Forms.Label
    Friend WithEvents cmbSyosuten As System.Windows.Forms.ComboBox
End Class
