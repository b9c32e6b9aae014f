' Filters the resident list held in m_ienAllPage with the kana filter control, orders it by the
' key chosen in cmbSort, and redraws the current page of dgvIchiran. MakeAndDispNowPage takes the
' page from MakeNowPageFromAllPage, binds it, recolors the cells and sets the two buttons from the
' row count. FilterAndSort chains deferred LINQ steps over the list. SortFukuyaku handles the
' medication-time keys with its own comparer and a kana tiebreak.
Option Infer On

Imports PharmaLibClient
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient.UscKanaFilter
Imports PharmaLibGlobal
Imports PharmaLibGlobal.UserTypes
Imports PharmaLibGlobal.ModGlobalConstants
Imports PharmaLibGlobal.ModGlobalFunctions
Imports PharmaLibGlobal.EnmProps

Partial Public Class FS1100
    Inherits System.Windows.Forms.Form

#Region "メンバ宣言"

#End Region

#Region "メソッド"

    Private Sub MakeAndDispNowPage()
        ' ResumeLayout sits in Finally so the grid leaves suspended layout even when binding, page
        ' building or coloring throws.
        Try
            dgvIchiran.SuspendLayout()

            '現在ページ分のデータを取得
            Dim lst = MakeNowPageFromAllPage()

            BindDgvWithCurrentCellKeep(dgvIchiran, lst)

            '一覧のセルを再度着色する
            ChangeIchiranCellStyle()

            'ボタンのEnableを制御
            If lst.Count = 0 Then
                ' An empty page disables both buttons and any row enables them, so their state
                ' follows the page just bound on every call.
                btnFukuyakuInput.Enabled = False
                btnContactIchiran.Enabled = False
            Else
                btnFukuyakuInput.Enabled = True
                btnContactIchiran.Enabled = True
            End If
        Finally
            dgvIchiran.ResumeLayout()
        End Try

    End Sub

    ''' <summary>
    ''' DBから取得したすべてのデータをフィルタしてソートする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FilterAndSort() As IEnumerable(Of ClsRiyousyaFukuyaku)

        ' The field's reference is copied into a local, and each filter and sort step wraps the
        ' previous enumerable, so m_ienAllPage itself is never reassigned here.
        Dim ienAllPage = m_ienAllPage

        '--- フィルタ ------------------

        'かな
        ienAllPage = uscKanaFilter1.Filter(ienAllPage, Function(obj, enmKana) Compare(obj.RiyouKana, enmKana))

        '--- ソート -------------------

        Dim enmSelectedKey As EnmSortKey = CType(cmbSort.SelectedItem.Key, EnmSortKey)

        ' A key matched by no Case returns the kana-filtered sequence in its existing order.
        Select Case enmSelectedKey

            ' RiyouCD is compared as a String with the default comparer, so codes are not compared
            ' as numbers.
            Case EnmSortKey.登録順 : ienAllPage = ienAllPage.OrderBy(Of String)(Function(obj) obj.RiyouCD)

            Case EnmSortKey.居室名 : ienAllPage = ienAllPage.OrderBy(Of String)(Function(obj) obj.RoomNm) _
                                                            .ThenBy(Of String)(Function(obj) obj.RiyouKana)

            ' Rows with the same kana fall back to RiyouCD, which keeps their relative order fixed
            ' between redraws.
            Case EnmSortKey.入居者名 : ienAllPage = ienAllPage.OrderBy(Of String)(Function(obj) obj.RiyouKana) _
                                                              .ThenBy(Of String)(Function(obj) obj.RiyouCD)

            Case EnmSortKey.薬情書部数 'これは特殊な並び替え
                ' Comparison of the YakujoCnt strings is handed to ClsNumberEmptyComparer, and
                ' descending order puts the greatest value under that comparer first. Rows it
                ' treats as equal fall back to ascending kana.
                Dim nComp As IComparer(Of String) = New ClsNumberEmptyComparer
                ienAllPage = ienAllPage.OrderByDescending(Of String)(Function(obj) obj.YakujoCnt, nComp) _
                                       .ThenBy(Of String)(Function(obj) obj.RiyouKana) 'サブキーは入居者名

            Case EnmSortKey.内服_起床時 _
               , EnmSortKey.内服_朝食_前 _
               , EnmSortKey.内服_朝食_直前 _
               , EnmSortKey.内服_朝食_間 _
               , EnmSortKey.内服_朝食_直後 _
               , EnmSortKey.内服_朝食_後 _
               , EnmSortKey.内服_朝食_他 _
               , EnmSortKey.内服_昼食_前 _
               , EnmSortKey.内服_昼食_直前 _
               , EnmSortKey.内服_昼食_間 _
               , EnmSortKey.内服_昼食_直後 _
               , EnmSortKey.内服_昼食_後 _
               , EnmSortKey.内服_昼食_他 _
               , EnmSortKey.内服_夕食_前 _
               , EnmSortKey.内服_夕食_直前 _
               , EnmSortKey.内服_夕食_間 _
               , EnmSortKey.内服_夕食_直後 _
               , EnmSortKey.内服_夕食_後 _
               , EnmSortKey.内服_夕食_他 _
               , EnmSortKey.内服_寝る前 _
               , EnmSortKey.内服_その他
                ' CStr on an enum yields its underlying number as text, for example a member with
                ' value 5 becomes "5". SortFukuyaku builds its Case values with CType to String in
                ' the same way, so the two match.
                ienAllPage = SortFukuyaku(ienAllPage, CStr(enmSelectedKey))

            Case EnmSortKey.対応メモ _
               , EnmSortKey.施設内連絡事項 _
               , EnmSortKey.連絡事項StoY _
               , EnmSortKey.連絡事項YtoS
                ' The selected key is passed as its numeric text, in the same form as for
                ' SortFukuyaku.
                ienAllPage = SortStringEmpty(ienAllPage, CStr(enmSelectedKey))

        End Select

        Return ienAllPage

    End Function

    ''' <summary>
    ''' Maps the numeric key text to the matching DispFJiten property, sorts ascending on it with
    ''' ClsFukuyakuComparer, and breaks ties by RiyouKana.
    ''' </summary>
    Private Function SortFukuyaku(ien As IEnumerable(Of ClsRiyousyaFukuyaku),
                                  strSortKey As String) As IOrderedEnumerable(Of ClsRiyousyaFukuyaku)

        Dim strComp As IComparer(Of String) = New ClsFukuyakuComparer
        Dim orderedEnum As IOrderedEnumerable(Of ClsRiyousyaFukuyaku) = Nothing

        ' strSortKey is expected to be one of the medication-time keys that FilterAndSort routes
        ' here. Each Case converts the enum member to its numeric text for the comparison.
        Select Case strSortKey
            Case CType(EnmSortKey.内服_起床時, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten起床時, strComp)
            Case CType(EnmSortKey.内服_朝食_前, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten朝食_前, strComp)
            Case CType(EnmSortKey.内服_朝食_直前, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten朝食_直前, strComp)
            Case CType(EnmSortKey.内服_朝食_間, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten朝食_間, strComp)
            Case CType(EnmSortKey.内服_朝食_直後, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten朝食_直後, strComp)
            Case CType(EnmSortKey.内服_朝食_後, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten朝食_後, strComp)
            Case CType(EnmSortKey.内服_朝食_他, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten朝食_他, strComp)

            Case CType(EnmSortKey.内服_昼食_前, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten昼食_前, strComp)
            Case CType(EnmSortKey.内服_昼食_直前, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten昼食_直前, strComp)
            Case CType(EnmSortKey.内服_昼食_間, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten昼食_間, strComp)
            Case CType(EnmSortKey.内服_昼食_直後, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten昼食_直後, strComp)
            Case CType(EnmSortKey.内服_昼食_後, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten昼食_後, strComp)
            Case CType(EnmSortKey.内服_昼食_他, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten昼食_他, strComp)

            Case CType(EnmSortKey.内服_夕食_前, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten夕食_前, strComp)
            Case CType(EnmSortKey.内服_夕食_直前, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten夕食_直前, strComp)
            Case CType(EnmSortKey.内服_夕食_間, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten夕食_間, strComp)
            Case CType(EnmSortKey.内服_夕食_直後, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten夕食_直後, strComp)
            Case CType(EnmSortKey.内服_夕食_後, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten夕食_後, strComp)
            Case CType(EnmSortKey.内服_夕食_他, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten夕食_他, strComp)

            Case CType(EnmSortKey.内服_寝る前, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJiten寝る前, strComp)

            Case CType(EnmSortKey.内服_その他, String)
                orderedEnum = ien.OrderBy(Of String)(Function(obj) obj.DispFJitenその他, strComp)
        End Select

        ' Sorting ThenBy on the ordered sequence keeps the medication-time order as the primary
        ' key. Rows with equal medication-time values end up in kana order.
        Return orderedEnum.ThenBy(Of String)(Function(obj) obj.RiyouKana)

    End Function

#End Region

End Class
