<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FS9050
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
        Me.colIryouKCD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIryouKNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIryouKTel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIryouKAdd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBiko = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnNew = New System.Windows.Forms.Button()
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
        Me.lblTitle.Text = "関連薬局"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvIchiran
        '
        Me.dgvIchiran.AllowUserToAddRows = False
        Me.dgvIchiran.AllowUserToDeleteRows = False
        Me.dgvIchiran.AutoGenerateColumns = False
        Me.dgvIchiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNo, Me.colIryouKCD, Me.colIryouKNm, Me.colIryouKTel, Me.colIryouKAdd, Me.colBiko})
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
        'colIryouKCD
        '
        Me.colIryouKCD.DataPropertyName = "IryouKCD"
        Me.colIryouKCD.HeaderText = "薬局コード"
        Me.colIryouKCD.Name = "colIryouKCD"
        Me.colIryouKCD.Width = 100
        '
        'colIryouKNm
        '
        Me.colIryouKNm.DataPropertyName = "IryouKNm"
        Me.colIryouKNm.HeaderText = "薬局名"
        Me.colIryouKNm.Name = "colIryouKNm"
        Me.colIryouKNm.Width = 200
        '
        'colIryouKTel
        '
        Me.colIryouKTel.DataPropertyName = "IryouKTel"
        Me.colIryouKTel.HeaderText = "電話番号"
        Me.colIryouKTel.Name = "colIryouKTel"
        Me.colIryouKTel.Width = 110
        '
        'colIryouKAdd
        '
        Me.colIryouKAdd.DataPropertyName = "IryouKAdd"
        Me.colIryouKAdd.HeaderText = "住所"
        Me.colIryouKAdd.Name = "colIryouKAdd"
        Me.colIryouKAdd.Width = 250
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
        Me.pnlButtons.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnNew, Me.btnEdit, Me.btnBack})
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(1000, 50)
        Me.pnlButtons.TabIndex = 2
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(10, 10)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(110, 30)
        Me.btnNew.TabIndex = 0
        Me.btnNew.Text = "新規追加"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(130, 10)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(110, 30)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "編集"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnBack.Location = New System.Drawing.Point(880, 10)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(110, 30)
        Me.btnBack.TabIndex = 2
        Me.btnBack.Text = "戻る"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'FS9050
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.dgvIchiran)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "FS9050"
        Me.Text = "関連薬局"
        CType(Me.dgvIchiran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents dgvIchiran As System.Windows.Forms.DataGridView
    Friend WithEvents colNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIryouKCD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIryouKNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIryouKTel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIryouKAdd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBiko As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
End Class
