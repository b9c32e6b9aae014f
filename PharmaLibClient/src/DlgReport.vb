''' <summary>
''' Shows a supplied ActiveReports section report, loaded into the viewer after designer
''' initialization.
''' </summary>
Public Class DlgReport

    Sub New(ByVal objSectionReport As GrapeCity.ActiveReports.SectionReport)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Viewer1.LoadDocument(objSectionReport)
    End Sub


    Private Sub DlgReportView_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
