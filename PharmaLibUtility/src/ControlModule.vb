''' <summary>
''' Form helpers: a liveness check (not Nothing and not disposed) and a resize that sets a new width
''' and scales the height by the original height-to-width ratio.
''' </summary>
Public Module ControlModule
    ''' <summary>
    ''' フォームの存在有無を確認する
    ''' </summary>
    Public Function IsExistForm(frm As Form) As Boolean
        If frm IsNot Nothing AndAlso Not frm.IsDisposed Then Return True
        Return False
    End Function

    ''' <summary>
    ''' フォームのリサイズ（縦横比維持）を行う
    ''' </summary>
    Public Sub ResizeFormByWidthKeepRatio(frm As Form, nWidth As Integer)
        ' The ratio is taken before Width changes, so an 800x600 form resized to 400 becomes
        ' 400x300.
        Dim objRatio As Single = frm.Height / frm.Width
        frm.Width = nWidth
        frm.Height = frm.Width * objRatio
    End Sub

End Module
