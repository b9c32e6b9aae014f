''' <summary>読込中表示フォーム（枠なし）</summary>
''' <remarks>表示中は IsLoading が True になり、FrmParent は閉じる操作を受け付けない</remarks>
Public Class FrmLoading
    Inherits System.Windows.Forms.Form

    ''' <summary>表示中の読込中フォーム</summary>
    Private Shared m_frmLoading As FrmLoading = Nothing

    ''' <summary>読込中か</summary>
    Public Shared ReadOnly Property IsLoading As Boolean
        Get
            Return m_frmLoading IsNot Nothing
        End Get
    End Property

    ''' <summary>コンストラクタ</summary>
    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.Manual
        Me.ShowInTaskbar = False
        Me.BackColor = Color.White
        Me.Size = New Size(240, 80)
        Me.Controls.Add(New Label With {.Name = "lblLoading", .Text = "読み込み中...", .Dock = DockStyle.Fill,
                                        .TextAlign = ContentAlignment.MiddleCenter, .BorderStyle = BorderStyle.FixedSingle,
                                        .Font = New Font(Me.Font.FontFamily, 14.25!)})
    End Sub

    ''' <summary>読込中表示：呼出元フォームの中央に表示する（表示中なら何もしない）</summary>
    Public Shared Sub ShowLoading(ByVal frmOwner As Form)
        If m_frmLoading IsNot Nothing Then Exit Sub

        m_frmLoading = New FrmLoading
        ' A screen shown inside FrmParent is not top level, so the owner is its top-level form.
        Dim frmTop As Form = If(TryCast(frmOwner.TopLevelControl, Form), frmOwner)
        Dim rctOwner As Rectangle = frmOwner.RectangleToScreen(frmOwner.ClientRectangle)
        m_frmLoading.Location = New Point(rctOwner.Left + (rctOwner.Width - m_frmLoading.Width) \ 2,
                                          rctOwner.Top + (rctOwner.Height - m_frmLoading.Height) \ 2)
        m_frmLoading.Show(frmTop)
        ' The caller usually works on the UI thread next, so paint now.
        m_frmLoading.Refresh()
    End Sub

    ''' <summary>読込中表示を閉じる（表示していなければ何もしない）</summary>
    Public Shared Sub HideLoading()
        If m_frmLoading Is Nothing Then Exit Sub

        m_frmLoading.Close()
        m_frmLoading.Dispose()
        m_frmLoading = Nothing
    End Sub

End Class
