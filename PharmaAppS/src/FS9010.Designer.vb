<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FS9010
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
        Me.colRiyouCD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRiyouNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRiyouKana = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRoomNm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBirthDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaikyo = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.lblTitle.Text = "利用者台帳"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvIchiran
        '
        Me.dgvIchiran.AllowUserToAddRows = False
        Me.dgvIchiran.AllowUserToDeleteRows = False
        Me.dgvIchiran.AutoGenerateColumns = False
        Me.dgvIchiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRiyouCD, Me.colRiyouNm, Me.colRiyouKana, Me.colRoomNm, Me.colBirthDate, Me.colTaikyo, Me.colBiko})
        Me.dgvIchiran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvIchiran.MultiSelect = False
        Me.dgvIchiran.Name = "dgvIchiran"
        Me.dgvIchiran.ReadOnly = True
        Me.dgvIchiran.RowHeadersVisible = False
        Me.dgvIchiran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvIchiran.TabIndex = 1
        '
        'colRiyouCD
        '
        Me.colRiyouCD.DataPropertyName = "RiyouCD"
        Me.colRiyouCD.HeaderText = "利用者コード"
        Me.colRiyouCD.Name = "colRiyouCD"
        Me.colRiyouCD.Width = 90
        '
        'colRiyouNm
        '
        Me.colRiyouNm.DataPropertyName = "RiyouNm"
        Me.colRiyouNm.HeaderText = "氏名"
        Me.colRiyouNm.Name = "colRiyouNm"
        Me.colRiyouNm.Width = 160
        '
        'colRiyouKana
        '
        Me.colRiyouKana.DataPropertyName = "RiyouKana"
        Me.colRiyouKana.HeaderText = "氏名カナ"
        Me.colRiyouKana.Name = "colRiyouKana"
        Me.colRiyouKana.Width = 160
        '
        'colRoomNm
        '
        Me.colRoomNm.DataPropertyName = "RoomNm"
        Me.colRoomNm.HeaderText = "居室"
        Me.colRoomNm.Name = "colRoomNm"
        Me.colRoomNm.Width = 100
        '
        'colBirthDate
        '
        Me.colBirthDate.DataPropertyName = "BirthDate"
        Me.colBirthDate.HeaderText = "生年月日"
        Me.colBirthDate.Name = "colBirthDate"
        Me.colBirthDate.Width = 90
        '
        'colTaikyo
        '
        Me.colTaikyo.DataPropertyName = "Taikyo"
        Me.colTaikyo.HeaderText = "退去"
        Me.colTaikyo.Name = "colTaikyo"
        Me.colTaikyo.Width = 50
        '
        'colBiko
        '
        Me.colBiko.DataPropertyName = "Biko"
        Me.colBiko.HeaderText = "備考"
        Me.colBiko.Name = "colBiko"
        Me.colBiko.Width = 250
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
        'FS9010
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.dgvIchiran)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "FS9010"
        Me.Text = "利用者台帳"
        CType(Me.dgvIchiran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents dgvIchiran As System.Windows.Forms.DataGridView
    Friend WithEvents colRiyouCD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRiyouNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRiyouKana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRoomNm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBirthDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaikyo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBiko As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
End Class
