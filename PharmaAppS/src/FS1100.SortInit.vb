' Fills the form's sort combo box with sort keys paired with their on-screen labels, then selects
' the first entry. LoadAndInit is the entry point: it runs this setup and turns any exception into
' a new one whose message comes from a resource format, keeping the original failure as its inner
' exception.
Imports PharmaLibUtility

Partial Public Class FS1100
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so handlers in the class can attach to these buttons with Handles
    ''' clauses.
    ''' </summary>
    Public WithEvents btnBack As System.Windows.Forms.Button
    Public WithEvents btnCalender As System.Windows.Forms.Button
    Public WithEvents btnPrint As System.Windows.Forms.Button
    Public WithEvents btnContactIchiran As System.Windows.Forms.Button
    Public WithEvents btnFukuyakuInput As System.Windows.Forms.Button

    ''' <summary>
    ''' ソートコンボボックスの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitCmbSort()
        ''ソート用コンボボックスのバインド
        Dim pDic As New Dictionary(Of EnmSortKey, String) From {
            {EnmSortKey.登録順, "登録順"},
            {EnmSortKey.居室名, "居室名"},
            {EnmSortKey.入居者名, "入居者名"},
            {EnmSortKey.薬情書部数, "薬情書部数"},
            {EnmSortKey.内服_起床時, "起床時"},
            {EnmSortKey.内服_朝食_前, "朝食：前"},
            {EnmSortKey.内服_朝食_直前, "朝食：直前"},
            {EnmSortKey.内服_朝食_間, "朝食：間"},
            {EnmSortKey.内服_朝食_直後, "朝食：直後"},
            {EnmSortKey.内服_朝食_後, "朝食：後"},
            {EnmSortKey.内服_朝食_他, "朝食：他"},
            {EnmSortKey.内服_昼食_前, "昼食：前"},
            {EnmSortKey.内服_昼食_直前, "昼食：直前"},
            {EnmSortKey.内服_昼食_間, "昼食：間"},
            {EnmSortKey.内服_昼食_直後, "昼食：直後"},
            {EnmSortKey.内服_昼食_後, "昼食：後"},
            {EnmSortKey.内服_昼食_他, "昼食：他"},
            {EnmSortKey.内服_夕食_前, "夕食：前"},
            {EnmSortKey.内服_夕食_直前, "夕食：直前"},
            {EnmSortKey.内服_夕食_間, "夕食：間"},
            {EnmSortKey.内服_夕食_直後, "夕食：直後"},
            {EnmSortKey.内服_夕食_後, "夕食：後"},
            {EnmSortKey.内服_夕食_他, "夕食：他"},
            {EnmSortKey.内服_寝る前, "寝る前"},
            {EnmSortKey.内服_その他, "その他"},
            {EnmSortKey.対応メモ, "対応メモ"},
            {EnmSortKey.施設内連絡事項, "施設内連絡事項"},
            {EnmSortKey.連絡事項StoY, "連絡事項：施設"},
            {EnmSortKey.連絡事項YtoS, "連絡事項：薬局"}
            }
        cmbSort.BindWithCurrentItemKeep(pDic, Nothing)
        ' Runs after binding, so the selection applies to the newly bound items and resets any
        ' earlier choice to the first one.
        cmbSort.SelectedIndex = 0
    End Sub


#Region "FS1100用 Community"
    ''' <summary>
    ''' データの表示部分の初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadAndInit()

        Try

            ' Any setup call placed inside this Try gets the same exception wrapping.
            InitCmbSort()

        Catch ex As Exception
            ' The message names the failed step through the CM_X_Exception format, and ex stays
            ' available as InnerException.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "データの取得・初期化"), ex)
        End Try

    End Sub
#End Region

End Class
