' Places GrapeCity labels and buttons into a GcTableLayoutContainer and keeps its own
' column-by-row grid of them so they can be found, cleared or hidden later. Row numbers passed to
' its methods count data rows only: the first nHeaderRowLen table rows are skipped when adding to
' the container but not in the grid. The Add methods build a control with fixed font and layout
' settings and hand it to AddControl, the only place the grid is filled. The grid is sized once in
' the constructor from the table's current column and row counts, so rows added to the table later
' have no slot.
Imports GrapeCity.Win
Imports GrapeCity.Win.Containers

Public Class ClsIchiranManager
    ''' <summary>
    ''' Indexed (column, data row), the same order as the container's Controls.Add arguments.
    ''' </summary>
    Private m_arrCtl As Control(,)
    Private m_gccTbl As GcTableLayoutContainer
    ''' <summary>
    ''' Number of leading table rows treated as headers; 0 keeps table rows and grid rows aligned.
    ''' </summary>
    Private m_nHeaderRowLen As Integer
    Private Const m_strCstFontName As String = "MS UI Gothic"
    Private Const m_dCstLblFontSize As Single = 10.0F
    Private Const m_dCstBtnFontSize As Single = 11.0F

    Public Sub New(gccTbl As GcTableLayoutContainer, Optional nHeaderRowLen As Integer = 1)
        m_gccTbl = gccTbl
        m_nHeaderRowLen = nHeaderRowLen
        ' Upper bounds are inclusive: with 5 columns, 11 rows and one header row this gives 5 by
        ' 10 slots, grid row 0 being table row 1.
        m_arrCtl = New Control(m_gccTbl.ColumnCount - 1, m_gccTbl.RowCount - nHeaderRowLen - 1) {}
    End Sub

    ''' <summary>
    ''' If Controls.Add throws InvalidOperationException the grid slot is left as it was; other
    ''' exceptions, such as an index outside the grid on the assignment, propagate.
    ''' </summary>
    Public Sub AddControl(ctl As Control, nCol As Integer, nRow As Integer)
        Try
            m_gccTbl.Controls.Add(ctl, nCol, nRow + m_nHeaderRowLen)
            m_arrCtl(nCol, nRow) = ctl
        Catch ioEx As InvalidOperationException
            '何もせん
        End Try
    End Sub

    ''' <summary>
    ''' The label's Name is strBaseName as given; nothing is appended for the cell position.
    ''' </summary>
    Public Function AddGcLabel(strBaseName As String, nCol As Integer, nRow As Integer, Optional enmAlignType As EnmAlignType = EnmAlignType.CenterMiddle, Optional strText As String = "", Optional dFontSize As Single = m_dCstLblFontSize) As Buttons.GcLabel
        Dim objLabel As Buttons.GcLabel
        objLabel = MakeGcLabel(strBaseName, enmAlignType, strText, dFontSize)
        AddControl(objLabel, nCol, nRow)
        Return objLabel
    End Function

    Private Function MakeGcLabel(strName As String, Optional enmAlignType As EnmAlignType = EnmAlignType.CenterMiddle, Optional strText As String = "", Optional dFontSize As Single = m_dCstLblFontSize) As Buttons.GcLabel
        Dim objLabel As New Buttons.GcLabel With {.Name = strName}
        objLabel.Text = strText
        objLabel.Font = New Font(m_strCstFontName, dFontSize, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        objLabel.WrapMode = GrapeCity.Win.Common.TextWrapMode.ShrinkAndEllipsis
        objLabel.BackColor = Color.Transparent
        objLabel.EllipsisMode = GrapeCity.Win.Common.EllipsisMode.Ellipsis
        objLabel.AutoShrink = False
        objLabel.Margin = New Padding(0)

        ' AutoSize lets the label take its text's size, so the anchor chosen below places it
        ' within the cell rather than stretching it.
        objLabel.AutoSize = True

        objLabel.Anchor = AnchorStyles.None
        objLabel.Dock = DockStyle.None
        objLabel.TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
        objLabel.TextVAlign = GrapeCity.Win.Common.TextVAlign.Top

        ' Only Anchor depends on enmAlignType; text alignment stays left-top in every case.
        With objLabel
            .Dock = DockStyle.None
            .TextHAlign = GrapeCity.Win.Common.TextHAlign.Left
            .TextVAlign = GrapeCity.Win.Common.TextVAlign.Top

            ' In a table cell, Anchor None centers the control, Left or Right pins it to that side
            ' while centered vertically, and Left Or Top puts it in the top-left corner.
            Select Case enmAlignType
                Case EnmAlignType.LeftTop
                    .Anchor = AnchorStyles.Left Or AnchorStyles.Top
                Case EnmAlignType.LeftMiddle
                    .Anchor = AnchorStyles.Left
                Case EnmAlignType.CenterMiddle
                    .Anchor = AnchorStyles.None
                Case EnmAlignType.RightMiddle
                    .Anchor = AnchorStyles.Right
            End Select
        End With
        Return objLabel
    End Function

    Public Function AddGcButton(strBaseName As String, nCol As Integer, nRow As Integer, Optional strText As String = "") As Buttons.GcButton
        Dim objBtn As Buttons.GcButton
        objBtn = MakeGcButton(strBaseName, strText)
        AddControl(objBtn, nCol, nRow)
        Return objBtn
    End Function

    ''' <summary>
    ''' Public, so a button can be built without being placed in the grid.
    ''' </summary>
    Public Function MakeGcButton(strName As String, Optional strText As String = "") As Buttons.GcButton
        Dim objBtn As New Buttons.GcButton With {.Name = strName}
        objBtn.Text = strText
        objBtn.Font = New Font(m_strCstFontName, m_dCstBtnFontSize, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        objBtn.UseVisualStyleBackColor = True
        objBtn.DisabledForeColor = SystemColors.GrayText
        objBtn.FlatStyle = GrapeCity.Win.Common.FlatStyleEx.Gcxp
        objBtn.Margin = New Padding(3)

        objBtn.AutoSize = True

        objBtn.Anchor = AnchorStyles.None
        objBtn.Dock = DockStyle.None
        objBtn.TextAlign = ContentAlignment.MiddleCenter
        objBtn.TextAppearance = New Buttons.RotationTextAppearance(GrapeCity.Win.Common.TextEffect.None, _
                                                                   Buttons.TextAdjustment.Far, _
                                                                   Buttons.TextAdjustment.Near, _
                                                                   0)
        Return objBtn
    End Function

    ''' <summary>
    ''' Compares by reference, scanning row by row, and returns the grid position (data row, not
    ''' table row) of the first slot holding ctl; a control never added gives Nothing.
    ''' </summary>
    Public Function GetCellPosition(ctl As Control) As CellPosition
        For nRowIdx As Integer = 0 To m_arrCtl.GetLength(1) - 1
            For nColIdx As Integer = 0 To m_arrCtl.GetLength(0) - 1
                If ctl Is m_arrCtl(nColIdx, nRowIdx) Then
                    Return New CellPosition(nColIdx, nRowIdx)
                End If
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads the grid directly, so a slot never filled gives Nothing and an index outside the grid
    ''' throws.
    ''' </summary>
    Public Function GetControl(nCol As Integer, nRow As Integer) As Control
        Return m_arrCtl(nCol, nRow)
    End Function

    ''' <summary>
    ''' nColEnd of -1 means the last column; the column range is inclusive at both ends and applies
    ''' to every data row.
    ''' </summary>
    Public Sub ClearLabelsText(Optional nColStart As Integer = 0, Optional nColEnd As Integer = -1)
        If nColEnd = -1 Then
            nColEnd = m_arrCtl.GetLength(0) - 1
        End If

        For nRowIdx As Integer = 0 To m_arrCtl.GetLength(1) - 1
            For nColIdx As Integer = nColStart To nColEnd
                Dim ctl As Control = m_arrCtl(nColIdx, nRowIdx)
                ' Empty slots fail both TypeOf tests and are skipped, and other control types are
                ' left untouched.
                If TypeOf (ctl) Is Label Then
                    CType(ctl, Label).Text = ""
                ElseIf TypeOf (ctl) Is Buttons.GcLabel Then
                    CType(ctl, Buttons.GcLabel).Text = ""
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Only Visible is set; hidden buttons keep their slot and text, and no method in this class
    ''' sets Visible back to True.
    ''' </summary>
    Public Sub HideButtons(Optional nColStart As Integer = 0, Optional nColEnd As Integer = -1)
        If nColEnd = -1 Then
            nColEnd = m_arrCtl.GetLength(0) - 1
        End If
        For nRowIdx As Integer = 0 To m_arrCtl.GetLength(1) - 1
            For nColIdx As Integer = nColStart To nColEnd
                Dim ctl As Control = m_arrCtl(nColIdx, nRowIdx)
                If TypeOf (ctl) Is Button Then
                    CType(ctl, Button).Visible = False
                ElseIf TypeOf (ctl) Is Buttons.GcButton Then
                    CType(ctl, Buttons.GcButton).Visible = False
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Used only to pick an Anchor in MakeGcLabel; CenterMiddle is the default in both label
    ''' methods.
    ''' </summary>
    Public Enum EnmAlignType
        LeftTop
        LeftMiddle
        RightMiddle
        CenterMiddle
    End Enum

End Class
