''' <summary>
''' 連絡事項一覧（FS1400）の帳票：表示中のタブの一覧と同じ列を、明細のテキストボックスに並べる
''' </summary>
Public Class RS1400
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' 一覧の表示列（DataPropertyName）をデータフィールドにし、行をデータソースにする
    ''' </summary>
    Public Sub New(ByVal dgvIchiran As DataGridView, ByVal ienRows As IEnumerable)
        ' Only a detail band is built. Each row of the source becomes one 0.3-inch line.
        Dim detailBand As GrapeCity.ActiveReports.SectionReportModel.Detail = Me.Sections("Detail")
        detailBand.Height = 0.3F

        ' 列幅は画面の 96dpi からインチへ
        Dim sngLeft As Single = 0
        ' Hidden columns are skipped, and DisplayIndex orders the boxes as the user sees them on
        ' screen, even after columns have been dragged.
        For Each col As DataGridViewColumn In dgvIchiran.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex)
            ' The box is bound through DataPropertyName, so a column without one gets a box that
            ' prints nothing.
            Dim txt As New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "txt" & col.Name, .DataField = col.DataPropertyName}
            txt.Left = sngLeft
            txt.Top = 0
            ' Screen pixels are divided by 96 to give inches. A 192-pixel column becomes 2 inches.
            txt.Width = col.Width / 96.0F
            txt.Height = 0.3F
            detailBand.Controls.Add(txt)
            ' The next box starts at the right edge of this one.
            sngLeft += txt.Width
        Next

        ' Borders are drawn after all the boxes have been added to the band.
        PharmaLibClient.ClsReportManager.GenerateReportDetailBorders(Me, Color.Black, GrapeCity.ActiveReports.SectionReportModel.LineStyle.Solid)

        ' The same rows the grid shows are used, passed in by the caller.
        Me.DataSource = ienRows
    End Sub
End Class
