<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UscPeriodFilter
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために Dispose をオーバーライドします。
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
        Dim gcRadioButtonItem1 As GrapeCity.Win.Containers.RadioButtonItem = New GrapeCity.Win.Containers.RadioButtonItem()
        Dim gcRadioButtonItem2 As GrapeCity.Win.Containers.RadioButtonItem = New GrapeCity.Win.Containers.RadioButtonItem()
        Dim gcRadioButtonItem3 As GrapeCity.Win.Containers.RadioButtonItem = New GrapeCity.Win.Containers.RadioButtonItem()
        Me.gccRgpPeriod = New GrapeCity.Win.Containers.GcRadioGroupBox()
        CType(Me.gccRgpPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccRgpPeriod
        '
        Me.gccRgpPeriod.BackColor = System.Drawing.Color.Transparent
        gcRadioButtonItem1.Checked = True
        gcRadioButtonItem1.Location = New System.Drawing.Point(118, 0)
        gcRadioButtonItem1.Name = "gccRdoPeriodMonth"
        gcRadioButtonItem1.Text = "１ヶ月間"
        Me.gccRgpPeriod.CheckedItem = gcRadioButtonItem1
        Me.gccRgpPeriod.DisabledForeColor = System.Drawing.Color.Empty
        Me.gccRgpPeriod.FlatStyle = GrapeCity.Win.Common.FlatStyleEx.Flat
        gcRadioButtonItem2.Location = New System.Drawing.Point(0, 0)
        gcRadioButtonItem2.Name = "gccRdoPeriodDay"
        gcRadioButtonItem2.Text = "１日間"
        gcRadioButtonItem3.Location = New System.Drawing.Point(59, 0)
        gcRadioButtonItem3.Name = "gccRdoPeriodWeek"
        gcRadioButtonItem3.Text = "１週間"
        Me.gccRgpPeriod.Items.AddRange(New GrapeCity.Win.Containers.RadioButtonItem() {gcRadioButtonItem2, gcRadioButtonItem3, gcRadioButtonItem1})
        Me.gccRgpPeriod.LayoutSettings.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.gccRgpPeriod.Location = New System.Drawing.Point(3, 3)
        Me.gccRgpPeriod.Name = "gccRgpPeriod"
        Me.gccRgpPeriod.Size = New System.Drawing.Size(247, 43)
        Me.gccRgpPeriod.TabIndex = 10041
        Me.gccRgpPeriod.Text = "対象範囲"
        '
        'UscPeriodFilter
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.gccRgpPeriod)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "UscPeriodFilter"
        Me.Size = New System.Drawing.Size(254, 50)
        CType(Me.gccRgpPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gccRgpPeriod As GrapeCity.Win.Containers.GcRadioGroupBox

End Class
