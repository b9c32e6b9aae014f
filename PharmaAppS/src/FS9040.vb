Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientModules
Imports PharmaLibGlobal

''' <summary>
''' バイタル測定項目一覧(FS9040)。項目の編集は DS9041 で行う(DS9041 は編集モードのみ)。
''' </summary>
Public Class FS9040

    ''' <summary>{0} 本日(yyyyMMdd)、{1} 施設コード。Etc は "1" 通常項目 / "2" 自由項目</summary>
    Private Const m_strCstApiUrlGetVitalKomoku As String = "AC9040/GetVitalKomoku?Tdate={0}&SCode={1}"

    ''' <summary>
    ''' バイタル測定項目を取得して一覧に表示する
    ''' </summary>
    Private Sub LoadIchiran()
        ' Each call replaces the grid's DataSource with the items for today's date and the
        ' logged-in facility code.
        dgvIchiran.DataSource = ClsWebApiOfT(Of StuVitaiJiyuKmk).GetLstData(
            CreateApiUrl(m_strCstApiUrlGetVitalKomoku, Date.Now.ToString("yyyyMMdd"), c_strKikanCode))
    End Sub

    Private Sub FS9040_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadIchiran()
        Catch ex As Exception
            OutputException(Me, ex)
        End Try
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try
            ' A current row is required, because its bound item supplies every value the dialog
            ' opens with.
            If dgvIchiran.CurrentRow Is Nothing Then
                CustomMsgBox(My.Resources.CM_W_TargetRecordNotSelected)
                Exit Sub
            End If
            ' Etc "2" opens the dialog in Jiyu mode and any other value, "1" included, in Normal
            ' mode. The remaining arguments are taken field by field from this item.
            Dim stuKmk As StuVitaiJiyuKmk = CType(dgvIchiran.CurrentRow.DataBoundItem, StuVitaiJiyuKmk)
            ' Single の値は Decimal を経て渡す（37.4 がそのまま Double になると 37.4000015… で、DS9041 は何も変えなくても変更ありとみなす）
            Using dlg As New DS9041(If(stuKmk.Etc = "2", DS9041.EnmKmkMode.Jiyu, DS9041.EnmKmkMode.Normal),
                                  CStr(stuKmk.No), stuKmk.Key, stuKmk.Name, stuKmk.Unit, stuKmk.Syosuten,
                                  CDec(stuKmk.MinVal), CDec(stuKmk.MaxVal), CDec(stuKmk.NormalMinVal), CDec(stuKmk.NormalMaxVal),
                                  stuKmk.RequiredFlg, stuKmk.Biko)
                ' The dialog is disposed at the end of the Using block, after IsSaved has been
                ' read.
                c_frmParent.SetDialog(Me, dlg)
                ' The grid is reloaded only after a save, so a cancelled dialog keeps the current
                ' rows and the selection.
                If dlg.IsSaved Then LoadIchiran()
            End Using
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
