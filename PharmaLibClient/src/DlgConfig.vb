''' <summary>
''' Settings dialog whose Load handler shows only the options enabled by feature flags and visible
''' controls, then rebuilds the tab set; OK and Cancel set DialogResult and close, so the caller
''' reads the outcome after ShowDialog.
''' </summary>
Public Class DlgConfig

    Private Sub AddExceptionInfo(ByVal ex As Exception)
    End Sub

#Region "イベント"

    Private Sub DlgConfig_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' 出力項目に施設コードを含めるチェックボックスの表示・非表示
        chkCsvExport_IncludeShisetsuCd.Visible = ClientDefines.c_stuFeatures.CsvExport_IncludeShisetsuCd

        ' CSV出力ボックスの表示有無
        Dim blnCsvExport As Boolean = False
        For Each ctl As Control In Me.flpCsvExport.Controls
            ' Or-accumulation means one visible child keeps the CSV group shown; an empty panel
            ' hides it.
            blnCsvExport = blnCsvExport Or ctl.Visible
        Next
        Me.grpCsvExport.Visible = blnCsvExport

        ' タブページの表示有無
        Me.tabConfig.TabPages.Clear()
        For Each ctl As Windows.Forms.GroupBox In Me.flpFileExport.Controls
            If ctl.Visible Then
                ' Clear removed every page, so this is the only page restored; Exit For stops it
                ' being added twice.
                Me.tabConfig.TabPages.Add(Me.tpgFileExport)
                Exit For
            End If
        Next
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

End Class
