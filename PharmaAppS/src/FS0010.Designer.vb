<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FS0010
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.tbxOpeId = New System.Windows.Forms.TextBox()
        Me.tbxOpePass = New System.Windows.Forms.TextBox()
        Me.lblOpePass = New System.Windows.Forms.Label()
        Me.lblOpeId = New System.Windows.Forms.Label()
        Me.btnCommit = New System.Windows.Forms.Button()
        Me.btnClr = New System.Windows.Forms.Button()
        Me.lblAuId = New System.Windows.Forms.Label()
        Me.tbxAuId = New System.Windows.Forms.TextBox()
        Me.gccResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.lblSubTitle = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkAcountIDSave = New System.Windows.Forms.CheckBox()
        Me.lblProductVer = New System.Windows.Forms.Label()
        Me.lblCaptionProductVer = New System.Windows.Forms.Label()
        CType(Me.gccResize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(154, 15)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(214, 24)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "ファーマボード 施設版"
        '
        'tbxOpeId
        '
        Me.tbxOpeId.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxOpeId.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tbxOpeId.Location = New System.Drawing.Point(168, 133)
        Me.tbxOpeId.MaxLength = 8
        Me.tbxOpeId.Name = "tbxOpeId"
        Me.tbxOpeId.Size = New System.Drawing.Size(248, 23)
        Me.tbxOpeId.TabIndex = 20
        '
        'tbxOpePass
        '
        Me.tbxOpePass.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxOpePass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tbxOpePass.Location = New System.Drawing.Point(168, 170)
        Me.tbxOpePass.MaxLength = 10
        Me.tbxOpePass.Name = "tbxOpePass"
        Me.tbxOpePass.Size = New System.Drawing.Size(248, 23)
        Me.tbxOpePass.TabIndex = 30
        Me.tbxOpePass.UseSystemPasswordChar = True
        '
        'lblOpePass
        '
        Me.lblOpePass.AutoSize = True
        Me.lblOpePass.BackColor = System.Drawing.Color.Transparent
        Me.lblOpePass.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOpePass.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOpePass.Location = New System.Drawing.Point(63, 174)
        Me.lblOpePass.MinimumSize = New System.Drawing.Size(85, 15)
        Me.lblOpePass.Name = "lblOpePass"
        Me.lblOpePass.Size = New System.Drawing.Size(85, 15)
        Me.lblOpePass.TabIndex = 137
        Me.lblOpePass.Text = "パスワード"
        Me.lblOpePass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOpeId
        '
        Me.lblOpeId.AutoSize = True
        Me.lblOpeId.BackColor = System.Drawing.Color.Transparent
        Me.lblOpeId.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblOpeId.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOpeId.Location = New System.Drawing.Point(63, 137)
        Me.lblOpeId.Name = "lblOpeId"
        Me.lblOpeId.Size = New System.Drawing.Size(69, 15)
        Me.lblOpeId.TabIndex = 136
        Me.lblOpeId.Text = "ユーザーID"
        '
        'btnCommit
        '
        Me.btnCommit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCommit.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCommit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCommit.Location = New System.Drawing.Point(65, 215)
        Me.btnCommit.Name = "btnCommit"
        Me.btnCommit.Size = New System.Drawing.Size(100, 30)
        Me.btnCommit.TabIndex = 100
        Me.btnCommit.Text = "O K"
        Me.btnCommit.UseVisualStyleBackColor = True
        '
        'btnClr
        '
        Me.btnClr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClr.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClr.Location = New System.Drawing.Point(193, 215)
        Me.btnClr.Name = "btnClr"
        Me.btnClr.Size = New System.Drawing.Size(100, 30)
        Me.btnClr.TabIndex = 110
        Me.btnClr.Text = "クリア"
        Me.btnClr.UseVisualStyleBackColor = True
        '
        'lblAuId
        '
        Me.lblAuId.AutoSize = True
        Me.lblAuId.BackColor = System.Drawing.Color.Transparent
        Me.lblAuId.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblAuId.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAuId.Location = New System.Drawing.Point(63, 90)
        Me.lblAuId.Name = "lblAuId"
        Me.lblAuId.Size = New System.Drawing.Size(92, 15)
        Me.lblAuId.TabIndex = 140
        Me.lblAuId.Text = "施設アカウント"
        '
        'tbxAuId
        '
        Me.tbxAuId.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbxAuId.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tbxAuId.Location = New System.Drawing.Point(168, 86)
        Me.tbxAuId.MaxLength = 40
        Me.tbxAuId.Name = "tbxAuId"
        Me.tbxAuId.Size = New System.Drawing.Size(248, 23)
        Me.tbxAuId.TabIndex = 10
        '
        'gccResize
        '
        Me.gccResize.MinimumFactor = 0.5R
        Me.gccResize.Target = Me
        '
        'btnQuit
        '
        Me.btnQuit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuit.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnQuit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuit.Location = New System.Drawing.Point(316, 215)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(100, 30)
        Me.btnQuit.TabIndex = 141
        Me.btnQuit.Text = "終了"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'lblSubTitle
        '
        Me.lblSubTitle.AutoSize = True
        Me.lblSubTitle.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSubTitle.Location = New System.Drawing.Point(217, 50)
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Size = New System.Drawing.Size(66, 19)
        Me.lblSubTitle.TabIndex = 142
        Me.lblSubTitle.Text = "ログイン"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Icon_System
        Me.PictureBox1.Location = New System.Drawing.Point(65, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(73, 67)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 143
        Me.PictureBox1.TabStop = False
        '
        'chkAcountIDSave
        '
        Me.chkAcountIDSave.AutoSize = True
        Me.chkAcountIDSave.Location = New System.Drawing.Point(275, 111)
        Me.chkAcountIDSave.Name = "chkAcountIDSave"
        Me.chkAcountIDSave.Size = New System.Drawing.Size(144, 16)
        Me.chkAcountIDSave.TabIndex = 11
        Me.chkAcountIDSave.Text = "施設アカウントを保持する"
        Me.chkAcountIDSave.UseVisualStyleBackColor = True
        '
        'lblProductVer
        '
        Me.lblProductVer.AutoSize = True
        Me.lblProductVer.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblProductVer.Location = New System.Drawing.Point(404, 27)
        Me.lblProductVer.Name = "lblProductVer"
        Me.lblProductVer.Size = New System.Drawing.Size(53, 12)
        Me.lblProductVer.TabIndex = 145
        Me.lblProductVer.Text = "xx.xx.xx"
        '
        'lblCaptionProductVer
        '
        Me.lblCaptionProductVer.AutoSize = True
        Me.lblCaptionProductVer.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionProductVer.Location = New System.Drawing.Point(370, 27)
        Me.lblCaptionProductVer.Name = "lblCaptionProductVer"
        Me.lblCaptionProductVer.Size = New System.Drawing.Size(33, 12)
        Me.lblCaptionProductVer.TabIndex = 146
        Me.lblCaptionProductVer.Text = "Ver："
        '
        'FS0010
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(479, 264)
        Me.Controls.Add(Me.lblProductVer)
        Me.Controls.Add(Me.lblCaptionProductVer)
        Me.Controls.Add(Me.chkAcountIDSave)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblSubTitle)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.tbxAuId)
        Me.Controls.Add(Me.lblAuId)
        Me.Controls.Add(Me.btnCommit)
        Me.Controls.Add(Me.btnClr)
        Me.Controls.Add(Me.tbxOpeId)
        Me.Controls.Add(Me.tbxOpePass)
        Me.Controls.Add(Me.lblOpePass)
        Me.Controls.Add(Me.lblOpeId)
        Me.Controls.Add(Me.lblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(495, 302)
        Me.Name = "FS0010"
        Me.Text = "ログイン"
        CType(Me.gccResize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents tbxOpeId As System.Windows.Forms.TextBox
    Friend WithEvents tbxOpePass As System.Windows.Forms.TextBox
    Friend WithEvents lblOpePass As System.Windows.Forms.Label
    Friend WithEvents lblOpeId As System.Windows.Forms.Label
    Friend WithEvents btnCommit As System.Windows.Forms.Button
    Friend WithEvents btnClr As System.Windows.Forms.Button
    Friend WithEvents lblAuId As System.Windows.Forms.Label
    Friend WithEvents tbxAuId As System.Windows.Forms.TextBox
    Friend WithEvents gccResize As GrapeCity.Win.Components.GcResize
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSubTitle As System.Windows.Forms.Label
    Friend WithEvents chkAcountIDSave As System.Windows.Forms.CheckBox
    Friend WithEvents lblProductVer As System.Windows.Forms.Label
    Friend WithEvents lblCaptionProductVer As System.Windows.Forms.Label
End Class
