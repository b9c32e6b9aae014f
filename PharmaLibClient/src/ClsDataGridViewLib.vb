''' <summary>
''' 一覧グリッド用共通処理
''' </summary>
Public Class ClsDataGridViewLib

    ''' <summary>
    ''' 表示中の検証バルーン（GcBalloonTipNotify）を消す
    ''' </summary>
    ''' <remarks>ウィンドウの移動・非アクティブ化でバルーンが元の位置に残らないようにする</remarks>
    Public Shared Sub HideGcBalloonTip()
        GrapeCity.Win.Editors.GcBalloonTipNotify.HideAll()
    End Sub

End Class
