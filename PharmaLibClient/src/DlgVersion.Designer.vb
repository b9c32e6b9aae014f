<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgVersion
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
        Me.lblCopyWrite = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GcRParent = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.lblProductVer = New System.Windows.Forms.Label()
        Me.lblCaptionProductVer = New System.Windows.Forms.Label()
        Me.grpProductVerDetail = New System.Windows.Forms.GroupBox()
        Me.lblLibClientVer = New System.Windows.Forms.Label()
        Me.lblCaptionLibClientVer = New System.Windows.Forms.Label()
        Me.lblCaptionApiVer = New System.Windows.Forms.Label()
        Me.lblCaptionLibUtilVer = New System.Windows.Forms.Label()
        Me.lblCaptionLibGlobalVer = New System.Windows.Forms.Label()
        Me.lblLibUtilVer = New System.Windows.Forms.Label()
        Me.lblApiVer = New System.Windows.Forms.Label()
        Me.lblLibGlobalVer = New System.Windows.Forms.Label()
        Me.lblVer = New System.Windows.Forms.Label()
        Me.lblCaptionVer = New System.Windows.Forms.Label()
        Me.grpServerVer = New System.Windows.Forms.GroupBox()
        CType(Me.GcRParent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProductVerDetail.SuspendLayout()
        Me.grpServerVer.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCopyWrite
        '
        Me.lblCopyWrite.AutoSize = True
        Me.lblCopyWrite.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCopyWrite.Location = New System.Drawing.Point(193, 221)
        Me.lblCopyWrite.Name = "lblCopyWrite"
        Me.lblCopyWrite.Size = New System.Drawing.Size(231, 15)
        Me.lblCopyWrite.TabIndex = 168
        Me.lblCopyWrite.Text = "Copyright © RalriBex Corp.  2018"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(0, 5)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(434, 24)
        Me.lblTitle.TabIndex = 165
        Me.lblTitle.Text = "ファーマボード"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OK_Button.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(169, 242)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(108, 33)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'GcRParent
        '
        Me.GcRParent.Target = Me
        '
        'lblProductVer
        '
        Me.lblProductVer.AutoSize = True
        Me.lblProductVer.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblProductVer.Location = New System.Drawing.Point(287, 36)
        Me.lblProductVer.Name = "lblProductVer"
        Me.lblProductVer.Size = New System.Drawing.Size(86, 21)
        Me.lblProductVer.TabIndex = 171
        Me.lblProductVer.Text = "xx.xx.xx"
        '
        'lblCaptionProductVer
        '
        Me.lblCaptionProductVer.AutoSize = True
        Me.lblCaptionProductVer.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionProductVer.Location = New System.Drawing.Point(228, 36)
        Me.lblCaptionProductVer.Name = "lblCaptionProductVer"
        Me.lblCaptionProductVer.Size = New System.Drawing.Size(56, 21)
        Me.lblCaptionProductVer.TabIndex = 172
        Me.lblCaptionProductVer.Text = "Ver："
        '
        'grpProductVerDetail
        '
        Me.grpProductVerDetail.Controls.Add(Me.lblLibClientVer)
        Me.grpProductVerDetail.Controls.Add(Me.lblCaptionLibClientVer)
        Me.grpProductVerDetail.Controls.Add(Me.lblCaptionLibUtilVer)
        Me.grpProductVerDetail.Controls.Add(Me.lblCaptionLibGlobalVer)
        Me.grpProductVerDetail.Controls.Add(Me.lblLibUtilVer)
        Me.grpProductVerDetail.Controls.Add(Me.lblLibGlobalVer)
        Me.grpProductVerDetail.Controls.Add(Me.lblVer)
        Me.grpProductVerDetail.Controls.Add(Me.lblCaptionVer)
        Me.grpProductVerDetail.Location = New System.Drawing.Point(65, 61)
        Me.grpProductVerDetail.Name = "grpProductVerDetail"
        Me.grpProductVerDetail.Size = New System.Drawing.Size(306, 118)
        Me.grpProductVerDetail.TabIndex = 173
        Me.grpProductVerDetail.TabStop = False
        Me.grpProductVerDetail.Text = "詳細"
        '
        'lblLibClientVer
        '
        Me.lblLibClientVer.AutoSize = True
        Me.lblLibClientVer.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLibClientVer.Location = New System.Drawing.Point(206, 40)
        Me.lblLibClientVer.Name = "lblLibClientVer"
        Me.lblLibClientVer.Size = New System.Drawing.Size(58, 15)
        Me.lblLibClientVer.TabIndex = 180
        Me.lblLibClientVer.Text = "Version:"
        '
        'lblCaptionLibClientVer
        '
        Me.lblCaptionLibClientVer.AutoSize = True
        Me.lblCaptionLibClientVer.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionLibClientVer.Location = New System.Drawing.Point(41, 40)
        Me.lblCaptionLibClientVer.Name = "lblCaptionLibClientVer"
        Me.lblCaptionLibClientVer.Size = New System.Drawing.Size(125, 15)
        Me.lblCaptionLibClientVer.TabIndex = 179
        Me.lblCaptionLibClientVer.Text = "PharmaLibClient.dll"
        '
        'lblCaptionApiVer
        '
        Me.lblCaptionApiVer.AutoSize = True
        Me.lblCaptionApiVer.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionApiVer.Location = New System.Drawing.Point(41, 15)
        Me.lblCaptionApiVer.Name = "lblCaptionApiVer"
        Me.lblCaptionApiVer.Size = New System.Drawing.Size(55, 15)
        Me.lblCaptionApiVer.TabIndex = 171
        Me.lblCaptionApiVer.Text = "WebAPI"
        '
        'lblCaptionLibUtilVer
        '
        Me.lblCaptionLibUtilVer.AutoSize = True
        Me.lblCaptionLibUtilVer.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionLibUtilVer.Location = New System.Drawing.Point(41, 93)
        Me.lblCaptionLibUtilVer.Name = "lblCaptionLibUtilVer"
        Me.lblCaptionLibUtilVer.Size = New System.Drawing.Size(124, 15)
        Me.lblCaptionLibUtilVer.TabIndex = 172
        Me.lblCaptionLibUtilVer.Text = "PharmaLibUtility.dll"
        '
        'lblCaptionLibGlobalVer
        '
        Me.lblCaptionLibGlobalVer.AutoSize = True
        Me.lblCaptionLibGlobalVer.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionLibGlobalVer.Location = New System.Drawing.Point(41, 67)
        Me.lblCaptionLibGlobalVer.Name = "lblCaptionLibGlobalVer"
        Me.lblCaptionLibGlobalVer.Size = New System.Drawing.Size(126, 15)
        Me.lblCaptionLibGlobalVer.TabIndex = 173
        Me.lblCaptionLibGlobalVer.Text = "PharmaLibGlobal.dll"
        '
        'lblLibUtilVer
        '
        Me.lblLibUtilVer.AutoSize = True
        Me.lblLibUtilVer.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLibUtilVer.Location = New System.Drawing.Point(207, 93)
        Me.lblLibUtilVer.Name = "lblLibUtilVer"
        Me.lblLibUtilVer.Size = New System.Drawing.Size(58, 15)
        Me.lblLibUtilVer.TabIndex = 175
        Me.lblLibUtilVer.Text = "Version:"
        '
        'lblApiVer
        '
        Me.lblApiVer.AutoSize = True
        Me.lblApiVer.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblApiVer.Location = New System.Drawing.Point(207, 15)
        Me.lblApiVer.Name = "lblApiVer"
        Me.lblApiVer.Size = New System.Drawing.Size(58, 15)
        Me.lblApiVer.TabIndex = 174
        Me.lblApiVer.Text = "Version:"
        '
        'lblLibGlobalVer
        '
        Me.lblLibGlobalVer.AutoSize = True
        Me.lblLibGlobalVer.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLibGlobalVer.Location = New System.Drawing.Point(207, 67)
        Me.lblLibGlobalVer.Name = "lblLibGlobalVer"
        Me.lblLibGlobalVer.Size = New System.Drawing.Size(58, 15)
        Me.lblLibGlobalVer.TabIndex = 176
        Me.lblLibGlobalVer.Text = "Version:"
        '
        'lblVer
        '
        Me.lblVer.AutoSize = True
        Me.lblVer.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVer.Location = New System.Drawing.Point(206, 15)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(58, 15)
        Me.lblVer.TabIndex = 177
        Me.lblVer.Text = "Version:"
        '
        'lblCaptionVer
        '
        Me.lblCaptionVer.AutoSize = True
        Me.lblCaptionVer.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCaptionVer.Location = New System.Drawing.Point(41, 15)
        Me.lblCaptionVer.Name = "lblCaptionVer"
        Me.lblCaptionVer.Size = New System.Drawing.Size(77, 15)
        Me.lblCaptionVer.TabIndex = 178
        Me.lblCaptionVer.Text = "PharmaApp"
        '
        'grpServerVer
        '
        Me.grpServerVer.Controls.Add(Me.lblApiVer)
        Me.grpServerVer.Controls.Add(Me.lblCaptionApiVer)
        Me.grpServerVer.Location = New System.Drawing.Point(65, 183)
        Me.grpServerVer.Name = "grpServerVer"
        Me.grpServerVer.Size = New System.Drawing.Size(306, 35)
        Me.grpServerVer.TabIndex = 175
        Me.grpServerVer.TabStop = False
        Me.grpServerVer.Text = "サーバー"
        '
        'DlgVersion
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(434, 282)
        Me.Controls.Add(Me.grpServerVer)
        Me.Controls.Add(Me.grpProductVerDetail)
        Me.Controls.Add(Me.lblProductVer)
        Me.Controls.Add(Me.lblCaptionProductVer)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.lblCopyWrite)
        Me.Controls.Add(Me.lblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgVersion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン情報"
        CType(Me.GcRParent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProductVerDetail.ResumeLayout(False)
        Me.grpProductVerDetail.PerformLayout()
        Me.grpServerVer.ResumeLayout(False)
        Me.grpServerVer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCopyWrite As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents GcRParent As GrapeCity.Win.Components.GcResize
    Friend WithEvents lblProductVer As Label
    Friend WithEvents lblCaptionProductVer As Label
    Friend WithEvents grpProductVerDetail As GroupBox
    Friend WithEvents lblLibClientVer As Label
    Friend WithEvents lblCaptionLibClientVer As Label
    Friend WithEvents lblCaptionApiVer As Label
    Friend WithEvents lblCaptionLibUtilVer As Label
    Friend WithEvents lblCaptionLibGlobalVer As Label
    Friend WithEvents lblLibUtilVer As Label
    Friend WithEvents lblApiVer As Label
    Friend WithEvents lblLibGlobalVer As Label
    Friend WithEvents lblVer As Label
    Friend WithEvents lblCaptionVer As Label
    Friend WithEvents grpServerVer As GroupBox
End Class
