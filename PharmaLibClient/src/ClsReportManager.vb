''' <summary>
''' Adds vertical rule lines to an ActiveReports section report, one line per control, at that
''' control's left edge and spanning its height. GenerateReportBorders does the geometry, and the
''' two GenerateReportDetailBorders overloads feed it either a given control list or every control
''' already in the "Detail" section, then add the resulting lines to that section. Line names
''' include a Shared counter that rises for every line, so names from separate calls in one process
''' do not repeat.
''' </summary>
Public Class ClsReportManager
    ''' <summary>
    ''' Rises once per generated line and is never reset in this class.
    ''' </summary>
    Private Shared m_nGenerateCnt As Integer = 0

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Detailバンドの外枠罫線オブジェクトを生成する。
    ''' </summary>
    Public Shared Sub GenerateReportDetailBorders(srp As GrapeCity.ActiveReports.SectionReport, _
                                                  ctlLst As List(Of GrapeCity.ActiveReports.SectionReportModel.ARControl), _
                                                  clr As System.Drawing.Color, _
                                                  objLineStyle As GrapeCity.ActiveReports.SectionReportModel.LineStyle)
        ' The section is looked up by the name "Detail", and the lines are added there whatever
        ' section the controls in ctlLst come from.
        Dim detailBand As GrapeCity.ActiveReports.SectionReportModel.Detail = srp.Sections("Detail")
        Dim lineArr As GrapeCity.ActiveReports.SectionReportModel.Line() = GenerateReportBorders("shpDetailLine", ctlLst, clr, objLineStyle)
        detailBand.Controls.AddRange(lineArr)
    End Sub

    ''' <summary>
    ''' Detailバンドの外枠罫線オブジェクトを生成する。
    ''' </summary>
    Public Shared Sub GenerateReportDetailBorders(srp As GrapeCity.ActiveReports.SectionReport, _
                                                  clr As System.Drawing.Color, _
                                                  objLineStyle As GrapeCity.ActiveReports.SectionReportModel.LineStyle)
        Dim detailBand As GrapeCity.ActiveReports.SectionReportModel.Detail = srp.Sections("Detail")
        Dim lstControl As New List(Of GrapeCity.ActiveReports.SectionReportModel.ARControl)
        ' Copies the controls first, so the lines added afterwards get no lines of their own and
        ' the collection is not changed while being enumerated.
        For Each ctl In detailBand.Controls
            lstControl.Add(ctl)
        Next

        Dim lineArr As GrapeCity.ActiveReports.SectionReportModel.Line() = GenerateReportBorders("shpDetailLine", lstControl, clr, objLineStyle)
        detailBand.Controls.AddRange(lineArr)
    End Sub

    ''' <summary>
    ''' 罫線オブジェクトを生成する。
    ''' </summary>
    Public Shared Function GenerateReportBorders(strNamePrefix As String, _
                                                 ctlLst As List(Of GrapeCity.ActiveReports.SectionReportModel.ARControl), _
                                                 clr As System.Drawing.Color, _
                                                         objLineStyle As GrapeCity.ActiveReports.SectionReportModel.LineStyle) As GrapeCity.ActiveReports.SectionReportModel.Line()
        Dim lineLst As New List(Of GrapeCity.ActiveReports.SectionReportModel.Line)

        For nIdx As Integer = 0 To ctlLst.Count - 1
            Dim ctl As GrapeCity.ActiveReports.SectionReportModel.ARControl = ctlLst.Item(nIdx)

            m_nGenerateCnt += 1
            ' Example: prefix shpDetailLine, counter now 7 and list index 2 give
            ' shpDetailLine_7_L_2.
            Dim strOjName As String = strNamePrefix & "_" & m_nGenerateCnt & "_L_" & nIdx
            Dim lineObj As New GrapeCity.ActiveReports.SectionReportModel.Line With {.Name = strOjName, _
                                                                                     .AnchorBottom = True, _
                                                                                     .LineWeight = 1.0F, _
                                                                                     .LineColor = clr, _
                                                                                     .LineStyle = objLineStyle}
            lineObj.Left = ctl.Left
            lineObj.Top = ctl.Top
            ' Width 0 with X1 equal to X2 makes a vertical line along the control's left edge,
            ' from its top to its bottom.
            lineObj.Width = 0
            lineObj.Height = ctl.Height
            lineObj.X1 = ctl.Left
            lineObj.X2 = ctl.Left
            lineObj.Y1 = ctl.Top
            lineObj.Y2 = ctl.Top + ctl.Height
            lineLst.Add(lineObj)
        Next

        ' An empty list gives an empty array and leaves the counter unchanged.
        Return lineLst.ToArray
    End Function

End Class
