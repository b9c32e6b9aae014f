''' <summary>
''' GcResize 用リサイズポリシー：結合ヘッダグリッドの列幅・行高・ヘッダ高・セルスタイルのフォントを拡縮する
''' </summary>
''' <remarks>GcResize はコントロールの位置・大きさ・フォントだけを拡縮するため、グリッド内部はここで合わせる</remarks>
Public Class CtmMergeHeaderDataGridViewResizePolicy

    ''' <summary>
    ''' 拡縮：GcResize が倍率 dFactorNow から dFactorNew に変える時、コントロールごとに呼ぶ
    ''' </summary>
    ''' <param name="ctl">対象コントロール（結合ヘッダグリッド以外は何もしない）</param>
    ''' <param name="dFactorNow">現在の倍率</param>
    ''' <param name="dFactorNew">新しい倍率</param>
    Public Sub ResizeControl(ByVal ctl As Control, ByVal dFactorNow As Double, ByVal dFactorNew As Double)
        Dim dgv As CtmMergeHeaderDataGridView = TryCast(ctl, CtmMergeHeaderDataGridView)
        ' Other controls, a current factor of zero or less (it is the divisor below) and an
        ' unchanged factor all leave the grid untouched.
        If dgv Is Nothing OrElse dFactorNow <= 0 OrElse dFactorNow = dFactorNew Then Exit Sub

        ' Sizes already reflect dFactorNow, so only the relative step is applied; for example 1.0
        ' to 1.25 gives 1.25, and 1.25 back to 1.0 gives 0.8.
        Dim dRate As Double = dFactorNew / dFactorNow

        ' CInt rounds to the nearest integer, and the header never goes below 4; for example 30 ×
        ' 0.8 = 24.
        dgv.ColumnHeadersHeight = Math.Max(4, CInt(dgv.ColumnHeadersHeight * dRate))
        ' Scaling the template sizes rows added later, and the loop below scales the rows that
        ' already exist; each is kept at or above its own minimum.
        dgv.RowTemplate.Height = Math.Max(dgv.RowTemplate.MinimumHeight, CInt(dgv.RowTemplate.Height * dRate))
        For Each row As DataGridViewRow In dgv.Rows
            row.Height = Math.Max(row.MinimumHeight, CInt(row.Height * dRate))
        Next
        For Each col As DataGridViewColumn In dgv.Columns
            col.Width = Math.Max(col.MinimumWidth, CInt(col.Width * dRate))
        Next

        ' Merge headers often share the grid's header style object, so each style is scaled once.
        Dim lstStyle As New List(Of DataGridViewCellStyle)
        For Each objStyle In {dgv.DefaultCellStyle, dgv.ColumnHeadersDefaultCellStyle}.
                             Concat(dgv.Columns.Cast(Of DataGridViewColumn).Where(Function(col) col.HasDefaultCellStyle).Select(Function(col) col.DefaultCellStyle)).
                             Concat(dgv.MergeHeaders.Select(Function(mh) mh.CellStyle))
            ' Styles are matched by reference (Is), so a style shared by several sources is scaled
            ' only once; styles with no Font of their own are skipped.
            If objStyle Is Nothing OrElse objStyle.Font Is Nothing OrElse lstStyle.Any(Function(s) s Is objStyle) Then Continue For
            lstStyle.Add(objStyle)
            ' The new Font keeps the family, style, unit and charset, and only the size changes,
            ' with a floor of 1.
            objStyle.Font = New Font(objStyle.Font.FontFamily, CSng(Math.Max(1.0R, objStyle.Font.Size * dRate)), objStyle.Font.Style, objStyle.Font.Unit, objStyle.Font.GdiCharSet)
        Next
    End Sub

End Class
