Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientModules
Imports PharmaLibGlobal

''' <summary>
''' 利用者台帳一覧(FS9010)。利用者の追加・編集は DS9011 で行う。
''' </summary>
Public Class FS9010

    ''' <summary>{0} 本日(yyyyMMdd)、{1} 施設コード</summary>
    Private Const m_strCstApiUrlGetRiyousya As String = "AC9010/GetRiyousyaDaichoInfo?Tdate={0}&SCode={1}&BPict=True"

    ''' <summary>
    ''' 利用者台帳を取得して一覧に表示する
    ''' </summary>
    Private Sub LoadIchiran()
        ' Replaces the grid's whole DataSource with the ledger for the logged-in facility code,
        ' dated today in yyyyMMdd form, so each call shows the server's current rows.
        dgvIchiran.DataSource = ClsWebApiOfT(Of StuRiyousyaDaichoInfoData).GetLstData(
            CreateApiUrl(m_strCstApiUrlGetRiyousya, Date.Now.ToString("yyyyMMdd"), c_strKikanCode))
    End Sub

    ''' <summary>
    ''' ダイアログを開き、保存されたら一覧を読み直す
    ''' </summary>
    Private Sub ShowDialogAndReload(ByVal dlg As DS9011)
        ' The Using block disposes the dialog once SetDialog returns, whether or not it was saved.
        Using dlg
            c_frmParent.SetDialog(Me, dlg)
            ' The grid is read again only when the dialog reports a save, so closing without
            ' saving leaves the rows and the current row as they were.
            If dlg.IsSaved Then LoadIchiran()
        End Using
    End Sub

    Private Sub FS9010_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadIchiran()
        Catch ex As Exception
            OutputException(Me, ex)
        End Try
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try
            ' A dialog built without a row opens as a new entry.
            ShowDialogAndReload(New DS9011())
        Catch ex As Exception
            OutputException(Me, ex)
        End Try
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try
            ' Without a current row there is nothing to pass to the dialog, so the user is warned
            ' and nothing opens.
            If dgvIchiran.CurrentRow Is Nothing Then
                CustomMsgBox(My.Resources.CM_W_TargetRecordNotSelected)
                Exit Sub
            End If
            ' DataBoundItem can be cast because LoadIchiran binds a list of
            ' StuRiyousyaDaichoInfoData to the grid.
            ShowDialogAndReload(New DS9011(CType(dgvIchiran.CurrentRow.DataBoundItem, StuRiyousyaDaichoInfoData)))
        Catch ex As Exception
            OutputException(Me, ex)
        End Try
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            c_frmParent.BackToPrevious()
        Catch ex As Exception
            OutputException(Me, ex)
        End Try
    End Sub

End Class
