''' <summary>利用者（入居者）情報ヘッダ：顔写真・居室・カナ・氏名・生年月日・年齢・性別を表示</summary>
Public Class UscRiyousyaInfo
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents picFace As PictureBox
    Friend WithEvents lblRoomNm As Label
    Friend WithEvents lblRiyouKana As Label
    Friend WithEvents lblRiyouNm As Label
    Friend WithEvents lblBirthDate As Label
    Friend WithEvents lblAge As Label
    Friend WithEvents lblGender As Label

#Region "Public Method"

    ''' <summary>コンストラクタ：表示欄を配置する</summary>
    Public Sub New()
        Me.SuspendLayout()
        ' The face picture fills the left column; Zoom keeps its aspect ratio inside the 64×79
        ' box, and the labels start at x = 74.
        picFace = New PictureBox With {.Name = "picFace", .Bounds = New Rectangle(4, 4, 64, 79),
                                       .SizeMode = PictureBoxSizeMode.Zoom, .BorderStyle = BorderStyle.FixedSingle}
        ' The labels form stacked rows 299 px wide. The bottom row splits that width into birth
        ' date 160, age 70 and gender 69, which again sum to 299.
        lblRoomNm = NewLabel("lblRoomNm", New Rectangle(74, 4, 299, 18), 9.0!)
        lblRiyouKana = NewLabel("lblRiyouKana", New Rectangle(74, 22, 299, 18), 9.0!)
        lblRiyouNm = NewLabel("lblRiyouNm", New Rectangle(74, 40, 299, 24), 14.25!)
        lblBirthDate = NewLabel("lblBirthDate", New Rectangle(74, 65, 160, 18), 9.0!)
        lblAge = NewLabel("lblAge", New Rectangle(234, 65, 70, 18), 9.0!)
        lblGender = NewLabel("lblGender", New Rectangle(304, 65, 69, 18), 9.0!)
        Me.Controls.AddRange(New Control() {picFace, lblRoomNm, lblRiyouKana, lblRiyouNm, lblBirthDate, lblAge, lblGender})
        ' The control is 377 × 87: the right edge of the labels (373) and the bottom of the
        ' picture (83), plus a 4 px margin.
        Me.Size = New Size(377, 87)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>利用者情報を表示する</summary>
    Public Sub SetRiyousyaInfo(ByVal stuInfo As StuDispRiyousyaInfo)
        ' Every field is assigned, so nothing from a previously shown person remains. A Nothing
        ' imgFace clears the picture.
        lblRoomNm.Text = stuInfo.strRoomNm
        lblRiyouKana.Text = stuInfo.strRiyouKana
        lblRiyouNm.Text = stuInfo.strRiyouNm
        lblBirthDate.Text = stuInfo.strBirthDate
        ' The age is computed only together with the birth date, so without one it stays blank.
        lblAge.Text = If(String.IsNullOrEmpty(stuInfo.strBirthDate), "", stuInfo.nAge & "歳")
        lblGender.Text = stuInfo.strGender
        picFace.Image = stuInfo.imgFace
    End Sub

    ''' <summary>対象日時点の利用者情報をWebAPIから取得して表示する</summary>
    Public Async Function LoadRiyousyaInfoAsync(ByVal strTaisyoDate As String, ByVal strRiyousyaCD As String) As Task
        ' The labels change only after the awaited fetch finishes. If the fetch throws, the
        ' exception reaches the caller and the display keeps its old contents.
        SetRiyousyaInfo(Await GetRiyousyaInfoAsync(strTaisyoDate, strRiyousyaCD))
    End Function

#End Region

#Region "Private method"

    Private Function NewLabel(ByVal strName As String, ByVal rect As Rectangle, ByVal sngFontSize As Single) As Label
        ' Each label uses the control's own font family at the given size. AutoSize is off and
        ' AutoEllipsis is on, so long names are cut with an ellipsis inside the fixed bounds.
        Return New Label With {.Name = strName, .Bounds = rect, .AutoSize = False, .Text = "",
                               .TextAlign = ContentAlignment.MiddleLeft, .AutoEllipsis = True,
                               .Font = New Font(Me.Font.FontFamily, sngFontSize)}
    End Function

#End Region

End Class
