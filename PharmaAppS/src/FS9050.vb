Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientModules
Imports PharmaLibGlobal

''' <summary>
''' 関連薬局一覧(FS9050)。薬局の関連付けと利用者の選択は DS9051 で行う。
''' </summary>
Public Class FS9050

    ''' <summary>{0} 本日(yyyyMMdd)、{1} 施設コード</summary>
    Private Const m_strCstApiUrlGetYakkyokuInf As String = "AC9050/GetYakkyokuInfo?Tdate={0}&SCode={1}"

    ''' <summary>
    ''' 施設の関連薬局を取得して一覧に表示する
    ''' </summary>
    Private Sub LoadIchiran()
        ' Replaces the grid's DataSource with the pharmacies linked to the logged-in facility,
        ' queried with today's date in yyyyMMdd form.
        dgvIchiran.DataSource = ClsWebApiOfT(Of StuYakkyokuInfData).GetLstData(
            CreateApiUrl(m_strCstApiUrlGetYakkyokuInf, Date.Now.ToString("yyyyMMdd"), c_strKikanCode))
    End Sub

    ''' <summary>
    ''' ダイアログを開き、保存されたら一覧を読み直す
    ''' </summary>
    Private Sub ShowDialogAndReload(ByVal dlg As DS9051)
        ' The Using block disposes the dialog after SetDialog returns and IsSaved has been read.
        Using dlg
            c_frmParent.SetDialog(Me, dlg)
            ' The list is fetched again only after a save, so a cancelled dialog costs no API
            ' call.
            If dlg.IsSaved Then LoadIchiran()
        End Using
    End Sub

    Private Sub FS9050_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadIchiran()
        Catch ex As Exception
            OutputException(Me, ex)
        End Try
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try
            ' The new entry's number is the grid's row count plus one. With three rows shown, the
            ' dialog receives "4".
            ShowDialogAndReload(New DS9051(CStr(dgvIchiran.Rows.Count + 1)))
        Catch ex As Exception
            OutputException(Me, ex)
        End Try
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try
            ' Editing needs a current row, because its bound item supplies the values the dialog
            ' is filled with.
            If dgvIchiran.CurrentRow Is Nothing Then
                CustomMsgBox(My.Resources.CM_W_TargetRecordNotSelected)
                Exit Sub
            End If
            Dim stuYakkyoku As StuYakkyokuInfData = CType(dgvIchiran.CurrentRow.DataBoundItem, StuYakkyokuInfData)
            ' The number is passed as text, and the code, name, phone, address and note are passed
            ' as they are, so the dialog opens on this row.
            ShowDialogAndReload(New DS9051(CStr(stuYakkyoku.No), stuYakkyoku.IryouKCD, stuYakkyoku.IryouKNm,
                                           stuYakkyoku.IryouKTel, stuYakkyoku.IryouKAdd, stuYakkyoku.Biko))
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
