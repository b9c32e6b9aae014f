<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCalendar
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
        Dim notestyle1 As GrapeCity.Win.Calendar.NoteStyle = New GrapeCity.Win.Calendar.NoteStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCalendar))
        Me.gccCalendar = New GrapeCity.Win.Calendar.GcCalendar()
        Me.pnlOkCancel = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.tblCalendar = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSelectedDate = New System.Windows.Forms.Label()
        CType(Me.gccCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOkCancel.SuspendLayout()
        Me.tblCalendar.SuspendLayout()
        Me.SuspendLayout()
        '
        'gccCalendar
        '
        Me.gccCalendar.Cursor = System.Windows.Forms.Cursors.Default
        Me.gccCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gccCalendar.FocusDate = New GrapeCity.Win.Calendar.DateTimeEx(New Date(2018, 1, 1, 0, 0, 0, 0))
        Me.gccCalendar.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gccCalendar.HeaderFormat = "ggg e年 M月"
        Me.gccCalendar.HeaderHeight = 40
        Me.gccCalendar.HeaderStyle = New GrapeCity.Win.Calendar.Style(System.Drawing.SystemColors.Control, New GrapeCity.Win.Common.Bevel(System.Drawing.SystemColors.Control, 1, 25, -25), System.Drawing.SystemColors.ControlDark, System.Windows.Forms.BorderStyle.None, New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), GrapeCity.Win.Common.TextEffect.None, System.Drawing.SystemColors.ControlText, System.Drawing.Color.Empty, GrapeCity.Win.Calendar.AlignHorizontal.Center, GrapeCity.Win.Calendar.AlignVertical.Center)
        Me.gccCalendar.ItemStyle = New GrapeCity.Win.Calendar.Style(System.Drawing.SystemColors.Window, New GrapeCity.Win.Common.Bevel(System.Drawing.SystemColors.Control, 0, 25, -25), System.Drawing.SystemColors.WindowFrame, System.Windows.Forms.BorderStyle.None, Nothing, GrapeCity.Win.Common.TextEffect.None, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, GrapeCity.Win.Calendar.AlignHorizontal.Center, GrapeCity.Win.Calendar.AlignVertical.Top)
        Me.gccCalendar.LegendStyle = New GrapeCity.Win.Calendar.Style(System.Drawing.SystemColors.Window, New GrapeCity.Win.Common.Bevel(System.Drawing.SystemColors.Control, 0, 25, -25), System.Drawing.SystemColors.WindowFrame, System.Windows.Forms.BorderStyle.None, Nothing, GrapeCity.Win.Common.TextEffect.None, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, GrapeCity.Win.Calendar.AlignHorizontal.Center, GrapeCity.Win.Calendar.AlignVertical.Center)
        Me.gccCalendar.Lines = New GrapeCity.Win.Calendar.Grid(New GrapeCity.Win.Calendar.Line(GrapeCity.Win.Calendar.LineStyle.Single, System.Drawing.SystemColors.GrayText), New GrapeCity.Win.Calendar.Line(GrapeCity.Win.Calendar.LineStyle.Single, System.Drawing.SystemColors.GrayText), New GrapeCity.Win.Calendar.Line(GrapeCity.Win.Calendar.LineStyle.Single, System.Drawing.SystemColors.GrayText), New GrapeCity.Win.Calendar.Line(GrapeCity.Win.Calendar.LineStyle.Single, System.Drawing.SystemColors.GrayText), New GrapeCity.Win.Calendar.Line(GrapeCity.Win.Calendar.LineStyle.ThickLine, System.Drawing.SystemColors.GrayText), New GrapeCity.Win.Calendar.Line(GrapeCity.Win.Calendar.LineStyle.Double, System.Drawing.SystemColors.GrayText), New GrapeCity.Win.Calendar.Line(GrapeCity.Win.Calendar.LineStyle.Double, System.Drawing.SystemColors.GrayText), GrapeCity.Win.Calendar.VerticalFlags.Both)
        Me.gccCalendar.Location = New System.Drawing.Point(3, 3)
        Me.gccCalendar.Name = "gccCalendar"
        notestyle1.Name = "notestyle1"
        Me.gccCalendar.NoteStyles.Add(notestyle1)
        Me.gccCalendar.SelectedDate = New GrapeCity.Win.Calendar.DateTimeEx(New Date(2018, 1, 1, 0, 0, 0, 0))
        Me.gccCalendar.ShowToday = True
        Me.gccCalendar.Size = New System.Drawing.Size(328, 305)
        Me.gccCalendar.TabIndex = 100
        Me.gccCalendar.TitleStyle = New GrapeCity.Win.Calendar.Style(System.Drawing.SystemColors.Window, New GrapeCity.Win.Common.Bevel(System.Drawing.SystemColors.Control, 0, 25, -25), System.Drawing.SystemColors.WindowText, System.Windows.Forms.BorderStyle.None, Nothing, GrapeCity.Win.Common.TextEffect.Relief, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, GrapeCity.Win.Calendar.AlignHorizontal.Center, GrapeCity.Win.Calendar.AlignVertical.Center)
        Me.gccCalendar.TodayImage = CType(resources.GetObject("gccCalendar.TodayImage"), System.Drawing.Image)
        Me.gccCalendar.UseHeaderFormat = True
        Me.gccCalendar.Weekdays = New GrapeCity.Win.Calendar.WeekdaysStyle(New GrapeCity.Win.Calendar.DayOfWeekStyle("日", GrapeCity.Win.Calendar.ReflectTitle.[DateTime], New GrapeCity.Win.Calendar.SubStyle(System.Drawing.SystemColors.Window, System.Drawing.Color.Red, System.Drawing.Color.Empty, True, False), GrapeCity.Win.Calendar.WeekFlags.All), New GrapeCity.Win.Calendar.DayOfWeekStyle("月", GrapeCity.Win.Calendar.ReflectTitle.None, New GrapeCity.Win.Calendar.SubStyle(System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, False, False), GrapeCity.Win.Calendar.WeekFlags.None), New GrapeCity.Win.Calendar.DayOfWeekStyle("火", GrapeCity.Win.Calendar.ReflectTitle.None, New GrapeCity.Win.Calendar.SubStyle(System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, False, False), GrapeCity.Win.Calendar.WeekFlags.None), New GrapeCity.Win.Calendar.DayOfWeekStyle("水", GrapeCity.Win.Calendar.ReflectTitle.None, New GrapeCity.Win.Calendar.SubStyle(System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, False, False), GrapeCity.Win.Calendar.WeekFlags.None), New GrapeCity.Win.Calendar.DayOfWeekStyle("木", GrapeCity.Win.Calendar.ReflectTitle.None, New GrapeCity.Win.Calendar.SubStyle(System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, False, False), GrapeCity.Win.Calendar.WeekFlags.None), New GrapeCity.Win.Calendar.DayOfWeekStyle("金", GrapeCity.Win.Calendar.ReflectTitle.None, New GrapeCity.Win.Calendar.SubStyle(System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, False, False), GrapeCity.Win.Calendar.WeekFlags.None), New GrapeCity.Win.Calendar.DayOfWeekStyle("土", GrapeCity.Win.Calendar.ReflectTitle.[DateTime], New GrapeCity.Win.Calendar.SubStyle(System.Drawing.SystemColors.Window, System.Drawing.Color.Blue, System.Drawing.Color.Empty, True, False), GrapeCity.Win.Calendar.WeekFlags.All))
        '
        'pnlOkCancel
        '
        Me.pnlOkCancel.Controls.Add(Me.btnCancel)
        Me.pnlOkCancel.Controls.Add(Me.btnOk)
        Me.pnlOkCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOkCancel.Location = New System.Drawing.Point(3, 334)
        Me.pnlOkCancel.Name = "pnlOkCancel"
        Me.pnlOkCancel.Size = New System.Drawing.Size(328, 24)
        Me.pnlOkCancel.TabIndex = 132
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(251, 1)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 120
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(171, 1)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 110
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'tblCalendar
        '
        Me.tblCalendar.ColumnCount = 1
        Me.tblCalendar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblCalendar.Controls.Add(Me.gccCalendar, 0, 0)
        Me.tblCalendar.Controls.Add(Me.pnlOkCancel, 0, 2)
        Me.tblCalendar.Controls.Add(Me.lblSelectedDate, 0, 1)
        Me.tblCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblCalendar.Location = New System.Drawing.Point(0, 0)
        Me.tblCalendar.Name = "tblCalendar"
        Me.tblCalendar.RowCount = 3
        Me.tblCalendar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblCalendar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tblCalendar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblCalendar.Size = New System.Drawing.Size(334, 361)
        Me.tblCalendar.TabIndex = 133
        '
        'lblSelectedDate
        '
        Me.lblSelectedDate.AutoSize = True
        Me.lblSelectedDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSelectedDate.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelectedDate.Location = New System.Drawing.Point(3, 311)
        Me.lblSelectedDate.Margin = New System.Windows.Forms.Padding(3, 0, 13, 0)
        Me.lblSelectedDate.Name = "lblSelectedDate"
        Me.lblSelectedDate.Size = New System.Drawing.Size(318, 20)
        Me.lblSelectedDate.TabIndex = 133
        Me.lblSelectedDate.Text = "選択日： 平成xx年xx月"
        Me.lblSelectedDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DlgCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(334, 361)
        Me.Controls.Add(Me.tblCalendar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgCalendar"
        Me.Text = "日付の選択"
        CType(Me.gccCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOkCancel.ResumeLayout(False)
        Me.tblCalendar.ResumeLayout(False)
        Me.tblCalendar.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlOkCancel As Panel
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnOk As Button
    Friend WithEvents tblCalendar As TableLayoutPanel
    Friend WithEvents lblSelectedDate As Label
    Friend WithEvents gccCalendar As GrapeCity.Win.Calendar.GcCalendar
End Class
