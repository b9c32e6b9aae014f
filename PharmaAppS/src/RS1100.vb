Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' 服薬時点（入居者一覧）FS1100の帳票：一覧の行（ClsRiyousyaFukuyaku）を明細のテキストボックスに並べる
''' </summary>
Public Class RS1100
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>明細の項目（データフィールド, 幅インチ）：No・居室・氏名・薬情書部数・服薬時点21列</summary>
    Private Shared ReadOnly m_objArrDetailField As Tuple(Of String, Single)() = {
        Tuple.Create("DispNo", 0.3F), Tuple.Create("RoomNm", 0.6F), Tuple.Create("RiyouNm", 1.2F), Tuple.Create("YakujoCnt", 0.4F),
        Tuple.Create("DispFJiten起床時", 0.25F),
        Tuple.Create("DispFJiten朝食_前", 0.25F), Tuple.Create("DispFJiten朝食_直前", 0.25F), Tuple.Create("DispFJiten朝食_間", 0.25F),
        Tuple.Create("DispFJiten朝食_直後", 0.25F), Tuple.Create("DispFJiten朝食_後", 0.25F), Tuple.Create("DispFJiten朝食_他", 0.25F),
        Tuple.Create("DispFJiten昼食_前", 0.25F), Tuple.Create("DispFJiten昼食_直前", 0.25F), Tuple.Create("DispFJiten昼食_間", 0.25F),
        Tuple.Create("DispFJiten昼食_直後", 0.25F), Tuple.Create("DispFJiten昼食_後", 0.25F), Tuple.Create("DispFJiten昼食_他", 0.25F),
        Tuple.Create("DispFJiten夕食_前", 0.25F), Tuple.Create("DispFJiten夕食_直前", 0.25F), Tuple.Create("DispFJiten夕食_間", 0.25F),
        Tuple.Create("DispFJiten夕食_直後", 0.25F), Tuple.Create("DispFJiten夕食_後", 0.25F), Tuple.Create("DispFJiten夕食_他", 0.25F),
        Tuple.Create("DispFJiten寝る前", 0.25F), Tuple.Create("DispFJitenその他", 0.25F)}

    ''' <param name="strTaisyoDate">対象年月日（yyyyMMdd）</param>
    ''' <param name="lstRows">一覧の行</param>
    Public Sub New(ByVal strTaisyoDate As String, ByVal lstRows As List(Of ClsRiyousyaFukuyaku))
        ' The report is named after its form pairing so it can be identified at run time.
        Me.Name = "RS1100"

        ' The header and detail sections are looked up by name, so the report must already contain
        ' sections called "PageHeader" and "Detail".
        Dim headerBand As Section = Me.Sections("PageHeader")
        headerBand.Height = 0.4F
        ' The title joins a fixed caption with the target date converted from yyyyMMdd to a
        ' Japanese-era date.
        headerBand.Controls.Add(New Label With {.Name = "lblTitle", .Width = 6.0F, .Height = 0.4F,
                                                .Text = "服薬時点（入居者一覧）　" & PharmaLibUtility.ConvertModule.GetWarekiFromStr(strTaisyoDate)})

        Dim detailBand As Detail = Me.Sections("Detail")
        detailBand.Height = 0.3F
        ' sngLeft holds the running left edge in inches, so each box starts where the previous one
        ' ended. The first four widths add up to 0.3 + 0.6 + 1.2 + 0.4 = 2.5 inches. The 21 time
        ' columns at 0.25 each add 5.25, for a row 7.75 inches wide.
        Dim sngLeft As Single = 0
        For Each objField In m_objArrDetailField
            ' Each DataField must match a property name of ClsRiyousyaFukuyaku, or that box prints
            ' empty. The control name is "txt" plus the field name.
            detailBand.Controls.Add(New TextBox With {.Name = "txt" & objField.Item1, .DataField = objField.Item1,
                                                      .Left = sngLeft, .Top = 0, .Width = objField.Item2, .Height = 0.3F})
            sngLeft += objField.Item2
        Next

        ' Borders are generated after the loop, so the detail band already holds every text box
        ' when they are drawn.
        PharmaLibClient.ClsReportManager.GenerateReportDetailBorders(Me, Color.Black, LineStyle.Solid)

        ' The data source is bound last, after the layout is complete.
        Me.DataSource = lstRows
    End Sub

End Class
