<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FS9040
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.dgvIchiran = New System.Windows.Forms.DataGridView()
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colKey = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSyosuten = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMinVal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMaxVal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNormalMinVal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNormalMaxVal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRequiredFlg = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colBiko = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        CType(Me.dgvIchiran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1000, 40)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "バイタル測定項目"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvIchiran
        '
        Me.dgvIchiran.AllowUserToAddRows = False
        Me.dgvIchiran.AllowUserToDeleteRows = False
        Me.dgvIchiran.AutoGenerateColumns = False
        Me.dgvIchiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNo, Me.colKey, Me.colName, Me.colUnit, Me.colSyosuten, Me.colMinVal, Me.colMaxVal, Me.colNormalMinVal, Me.colNormalMaxVal, Me.colRequiredFlg, Me.colBiko})
        Me.dgvIchiran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvIchiran.MultiSelect = False
        Me.dgvIchiran.Name = "dgvIchiran"
        Me.dgvIchiran.ReadOnly = True
        Me.dgvIchiran.RowHeadersVisible = False
        Me.dgvIchiran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvIchiran.TabIndex = 1
        '
        'colNo
        '
        Me.colNo.DataPropertyName = "No"
        Me.colNo.HeaderText = "No."
        Me.colNo.Name = "colNo"
        Me.colNo.Width = 40
        '
        'colKey
        '
        Me.colKey.DataPropertyName = "Key"
        Me.colKey.HeaderText = "項目コード"
        Me.colKey.Name = "colKey"
        Me.colKey.Width = 80
        '
        'colName
        '
        Me.colName.DataPropertyName = "Name"
        Me.colName.HeaderText = "項目名"
        Me.colName.Name = "colName"
        Me.colName.Width = 140
        '
        'colUnit
        '
        Me.colUnit.DataPropertyName = "Unit"
        Me.colUnit.HeaderText = "単位"
        Me.colUnit.Name = "colUnit"
        Me.colUnit.Width = 60
        '
        'colSyosuten
        '
        Me.colSyosuten.DataPropertyName = "Syosuten"
        Me.colSyosuten.HeaderText = "小数桁"
        Me.colSyosuten.Name = "colSyosuten"
        Me.colSyosuten.Width = 60
        '
        'colMinVal
        '
        Me.colMinVal.DataPropertyName = "MinVal"
        Me.colMinVal.HeaderText = "最小値"
        Me.colMinVal.Name = "colMinVal"
        Me.colMinVal.Width = 70
        '
        'colMaxVal
        '
        Me.colMaxVal.DataPropertyName = "MaxVal"
        Me.colMaxVal.HeaderText = "最大値"
        Me.colMaxVal.Name = "colMaxVal"
        Me.colMaxVal.Width = 70
        '
        'colNormalMinVal
        '
        Me.colNormalMinVal.DataPropertyName = "NormalMinVal"
        Me.colNormalMinVal.HeaderText = "正常下限値"
        Me.colNormalMinVal.Name = "colNormalMinVal"
        Me.colNormalMinVal.Width = 80
        '
        'colNormalMaxVal
        '
        Me.colNormalMaxVal.DataPropertyName = "NormalMaxVal"
        Me.colNormalMaxVal.HeaderText = "正常上限値"
        Me.colNormalMaxVal.Name = "colNormalMaxVal"
        Me.colNormalMaxVal.Width = 80
        '
        'colRequiredFlg
        '
        Me.colRequiredFlg.DataPropertyName = "RequiredFlg"
        Me.colRequiredFlg.HeaderText = "測定必須"
        Me.colRequiredFlg.Name = "colRequiredFlg"
        Me.colRequiredFlg.Width = 70
        '
        'colBiko
        '
        Me.colBiko.DataPropertyName = "Biko"
        Me.colBiko.HeaderText = "備考"
        Me.colBiko.Name = "colBiko"
        Me.colBiko.Width = 200
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnEdit, Me.btnBack})
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(1000, 50)
        Me.pnlButtons.TabIndex = 2
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(130, 10)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(110, 30)
        Me.btnEdit.TabIndex = 0
        Me.btnEdit.Text = "編集"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnBack.Location = New System.Drawing.Point(880, 10)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(110, 30)
        Me.btnBack.TabIndex = 1
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'FS9040
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.dgvIchiran)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "FS9040"
        Me.Text = "バイタル測定項目"
        CType(Me.dgvIchiran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents dgvIchiran As System.Windows.Forms.DataGridView
    Friend WithEvents colNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKey As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSyosuten As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMinVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMaxVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNormalMinVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNormalMaxVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRequiredFlg As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colBiko As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
End Class
