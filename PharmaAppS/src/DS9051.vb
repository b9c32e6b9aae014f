' Links a pharmacy to this facility and chooses which of the facility's users belong to that link,
' then posts the result to the web API. In add mode the user picks a prefecture and types a name,
' searches, and picks a pharmacy from the list; that loads the pharmacy's linked users and the
' facility's candidate users. In edit mode the pharmacy is fixed and both lists load when the form
' loads. Both lists fill two DataTables with the same rows, one table per grid, and each
' BindingSource hides rows whose Flg is True, so each user shows in only one grid. The add and
' remove buttons flip Flg on both twin rows, and save turns the visible linked rows into one post
' record.
Option Explicit On

Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibClient.ClientModules
Imports PharmaLibGlobal
Imports PharmaLibUtility
Imports System.Threading.Tasks

''' <summary>
''' 関連薬局入力(DS9051)クラス
''' </summary>
''' <remarks></remarks>
Public Class DS9051
	Inherits System.Windows.Forms.Form

#Region "メンバー定数"
	''' <summary>選択された都道府県から該当薬局一覧を取得するAPIのURL</summary>
	Private Const m_strCstApiUrlGetSelYakkyokuInf As String = "AC9050/GetSelYakkyokuIchiran?Tdate={0}&SCode={1}&TCode={2}&YName={3}"
	''' <summary>指定された機関の関連対象者を取得するAPIのURL</summary>
	Private Const m_strCstApiUrlGetYakkyokuRiyousyaIchiran As String = "AC9050/GetYakkyokuRiyousyaIchiran?Tdate={0}&SCode={1}&ICode={2}"
	''' <summary>指定された機関の対象者のすべて(ただし自身の所属する機関のもの)を取得するAPIのURL</summary>
	Private Const m_strCstApiUrlGetRiyousya As String = "AC9010/GetRiyousyaDaichoInfo?Tdate={0}&SCode={1}&BPict=True"
	''' <summary>画面データ登録を行うAPIのURL</summary>
	Private Const m_strCstApiUrlPostKanrenYakkyokuInf As String = "AC9050/PostKanrenYakkyokuInf"
#End Region
#Region "メンバー変数"
	''' <summary>
	''' 検索された薬局一覧
	''' </summary>
	Dim m_stuLstStuYakkyokuInf As SortableBindingList(Of StuYakkyokuInfData)
	''' <summary>
	''' 選択された都道府県のコード
	''' </summary>
	Dim m_strSelTodofukenCD As String
	''' <summary>
	''' 選択された薬局検索時に入力された薬局名
	''' </summary>
	Dim m_strYakName As String
	''' <summary>
	''' Dictionary化したコントロール
	''' </summary>
	Dim m_dctControl As Dictionary(Of String, Object)
	''' <summary>送信するデータ</summary>
	Dim m_clsArrPostMasterData() As ClsInISKanrenMstData = Nothing
	''' <summary>編集かどうか</summary>
	Dim m_bEditModeFlg As Boolean
    ''' <summary>関連している利用者たち</summary>
	Dim m_stuLstSelRiyousyaIchiranData As List(Of StuRiyousyaIchiranData)
    ''' <summary>関連利用者の候補</summary>
    Dim m_stuLstAllRiyousyaIchiranData As List(Of StuRiyousyaIchiranData)
#End Region
#Region "プロパティ"
	''' <summary>更新フラグ</summary>
	''' <remarks></remarks>
	Private Property IsModified() As Boolean = False
	''' <summary>保存フラグ</summary>
	''' <remarks></remarks>
	Public Property IsSaved() As Boolean = False
#End Region
#Region "***追加グリッドの制御用データテーブル"
	''' 設定済みグリッドに対応するデータテーブル
	Private m_dtbSelRiyousyaForDisp As DataTable
	''' 未設定グリッドに対応するデータテーブル
	Private m_dtbAllRiyousyaForDisp As DataTable
	''' 設定済みグリッドに対応するバインディングソース
	Private m_bdsSelRiyousya As BindingSource
	''' 未設定グリッドに対応するバインディングソース
	Private m_bdsAllRiyousya As BindingSource
#End Region
#Region "メソッド"
	''' <summary>
	''' コンストラクタ
	''' </summary>
	''' <remarks></remarks>
	Public Sub New(ByVal strNo As String)
		Try
			' この呼び出しは、Windows フォーム デザイナーで必要です。
			InitializeComponent()
			Me.tbxNo.Text = strNo
			' InitializeComponent() 呼び出しの後で初期化を追加します。
			SetLoadDataToControl("", gccTbxIryouKName, m_dctControl, EnmControlPropetyType.Text)
			SetLoadDataToControl("", gccTbxIryouKTel, m_dctControl, EnmControlPropetyType.Text)
			SetLoadDataToControl("", GccTbxIryouKAddress, m_dctControl, EnmControlPropetyType.Text)
			SetLoadDataToControl("", gccTbxBiko, m_dctControl, EnmControlPropetyType.Text)

			' 追加モード
			Me.Text = "新規追加"
			' In add mode, DS9051_Load fills the prefecture box and leaves the grids empty until a
			' pharmacy is chosen with btnSentaku.
			m_bEditModeFlg = False
			' The tables are built here, before any pharmacy is chosen, so MakePostData and the
			' grid buttons find the four columns even when no rows exist yet.
			MakeDataTable()

			''追加グリッドに対応するバインディングソース
			m_bdsAllRiyousya = New BindingSource
			m_bdsSelRiyousya = New BindingSource
		Catch ex As Exception
			' The exception is annotated for this form and rethrown, so whoever creates the form
			' sees the failure.
			AddCtorExceptionInfo(ex, Me)
			Throw
		End Try
	End Sub

	''' <summary>
	''' Edit-mode constructor: the pharmacy code and details come from the caller, and DS9051_Load
	''' then locks pharmacy selection and loads the pharmacy's linked users.
	''' </summary>
	Public Sub New(ByVal strNo As String,
				   ByVal strIryouKCD As String,
				   ByVal strIryouKName As String,
				   ByVal strIryouKTel As String,
				   ByVal strIryouKAddress As String,
				   ByVal strBiko As String)
		Try
			' この呼び出しは、Windows フォーム デザイナーで必要です。
			InitializeComponent()
			Me.tbxNo.Text = strNo
			' InitializeComponent() 呼び出しの後で初期化を追加します。
			Me.Text = "編集"
			' The code box is set directly rather than through SetLoadDataToControl, so only the
			' name, phone, address and remarks are registered in m_dctControl.
			gccTbxCode.Text = strIryouKCD
			SetLoadDataToControl(strIryouKName, gccTbxIryouKName, m_dctControl, EnmControlPropetyType.Text)
			SetLoadDataToControl(strIryouKTel, gccTbxIryouKTel, m_dctControl, EnmControlPropetyType.Text)
			SetLoadDataToControl(strIryouKAddress, GccTbxIryouKAddress, m_dctControl, EnmControlPropetyType.Text)
			SetLoadDataToControl(strBiko, gccTbxBiko, m_dctControl, EnmControlPropetyType.Text)
			m_bEditModeFlg = True
			MakeDataTable()

			''追加グリッドに対応するバインディングソース
			m_bdsAllRiyousya = New BindingSource
			m_bdsSelRiyousya = New BindingSource
		Catch ex As Exception
			AddCtorExceptionInfo(ex, Me)
			Throw
		End Try
	End Sub
	''' <summary>
	''' 送信するデータの作成
	''' </summary>
	''' <remarks></remarks>
	Private Sub MakePostData()
		Try
			'送信データ作成
			ReDim Preserve m_clsArrPostMasterData(0)
			m_clsArrPostMasterData(0) = New ClsInISKanrenMstData
			m_clsArrPostMasterData(0).nSecNo = 1	''枝番は１で固定
			m_clsArrPostMasterData(0).strSistuCD = c_strKikanCode
			m_clsArrPostMasterData(0).strIryouKCD = gccTbxCode.Text
			'備考
			m_clsArrPostMasterData(0).strBiko = gccTbxBiko.Text

			'関連対象者
			For Each row As DataRow In m_dtbSelRiyousyaForDisp.Rows
				' Only rows visible in the linked grid (Flg=False) are sent; hidden rows are users
				' moved back to the candidate side. A separator is written only once the field
				' already has text, so linked codes A001 and A002 give "A001|A002". With no linked
				' rows, nothing is appended.
				If row("Flg") = False Then
					If m_clsArrPostMasterData(0).strArrRiyouCD <> "" Then
						m_clsArrPostMasterData(0).strArrRiyouCD &= "|"
					End If
					m_clsArrPostMasterData(0).strArrRiyouCD &= row("Code")
				End If
			Next

			'登録者
			m_clsArrPostMasterData(0).strRegisterOPCD = c_stuOperator.strOPCD

		Catch ex As Exception
			' The failure is wrapped with a context message; PostDataAsync catches it and wraps it
			' again.
			Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "保存用データ作成"), ex)
		End Try

	End Sub

	''' <summary>
	''' データの入力値を確認します。値がNGの場合はエラーメッセージを出します。
	''' </summary>
	''' <returns>チェック結果。True:OK False:NG</returns>
	''' <remarks></remarks>
	Private Function CheckPostData() As Boolean
		''薬局が選択されているか
		If gccTbxCode.Text = "" Then
			' An empty code means no pharmacy was chosen in add mode, so save stops here, before
			' the confirmation dialog.
			CustomMsgBox(My.Resources.Resources.CM_W_ItemNotSelected, "薬局")
			Return False
		End If

		Return True
	End Function

	''' <summary>
	''' 選択薬局に関連する利用者一覧を取得
	''' </summary>
	''' <remarks></remarks>
	Private Sub GetYakkyokuRiyousya()
		' The date is today's in yyyyMMdd form, so the linked-user list is as of the current day.
		Dim strTdate As String = Date.Now.ToString("yyyyMMdd")
		Dim stuLstRiyousyaIchiran As List(Of StuRiyousyaIchiranData) = ClsWebApiOfT(Of StuRiyousyaIchiranData).GetLstData(CreateApiUrl(m_strCstApiUrlGetYakkyokuRiyousyaIchiran, strTdate, c_strKikanCode, gccTbxCode.Text))

		' A Nothing result keeps the previous list. MakeGridDatatable iterates this list, so it
		' must have been filled at least once before the grids are built.
		If stuLstRiyousyaIchiran IsNot Nothing Then
			m_stuLstSelRiyousyaIchiranData = New List(Of StuRiyousyaIchiranData)(stuLstRiyousyaIchiran)
		End If
	End Sub
    ''' <summary>
    ''' 利用者候補一覧を取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetAllRiyousya()
        Dim strTdate As String = Date.Now.ToString("yyyyMMdd")
        ' Fetches the facility's candidate users as of today; the URL template uses only the date
        ' and the facility code.
        Dim stuLstRiyousyaIchiran As List(Of StuRiyousyaIchiranData) = ClsWebApiOfT(Of StuRiyousyaIchiranData).GetLstData(CreateApiUrl(m_strCstApiUrlGetRiyousya, strTdate, c_strKikanCode, gccTbxCode.Text))

        If stuLstRiyousyaIchiran IsNot Nothing Then
            m_stuLstAllRiyousyaIchiranData = New List(Of StuRiyousyaIchiranData)(stuLstRiyousyaIchiran)

        End If
    End Sub
    ''' <summary>
    ''' データテーブルのカラムを作成するサブルーチン
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeDataTable()
        m_dtbAllRiyousyaForDisp = New DataTable
        m_dtbSelRiyousyaForDisp = New DataTable
        m_dtbAllRiyousyaForDisp.Columns.Add("Checked", System.Type.GetType("System.Boolean"))
        m_dtbAllRiyousyaForDisp.Columns.Add("Code", System.Type.GetType("System.String"))
        m_dtbAllRiyousyaForDisp.Columns.Add("Name", System.Type.GetType("System.String"))
        m_dtbAllRiyousyaForDisp.Columns.Add("Flg", System.Type.GetType("System.Boolean"))
        ' Copy gives the linked-side table the same four columns: Checked for the grid check box,
        ' Code, Name, and Flg, which hides a row in its own grid.
        m_dtbSelRiyousyaForDisp = m_dtbAllRiyousyaForDisp.Copy
    End Sub
    ''' <summary>
    ''' グリッド表示用データテーブルを作成するサブルーチン
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakeGridDatatable()

        '未配置の分
        m_dtbAllRiyousyaForDisp.Rows.Clear()
        ' Every candidate gets one row in each table: shown on the candidate side (Flg=False) and
        ' hidden on the linked side (Flg=True).
        For Each stuRiyu As StuRiyousyaIchiranData In m_stuLstAllRiyousyaIchiranData
            'プロパティのNameはSetAndAddしてからでないと値が入らない
            With m_dtbAllRiyousyaForDisp.Rows.Add()
                .Item("Code") = stuRiyu.RiyouCD
                .Item("Name") = stuRiyu.RiyouNm
                .Item("Flg") = False
                .Item("Checked") = False
                ' AcceptChanges leaves each row Unchanged, so CheckYakkyokuRiyousyaModified
                ' reports only the moves the user makes after loading.
                .AcceptChanges()
            End With
        Next

        '配置済みの分
        m_dtbSelRiyousyaForDisp.Rows.Clear()
        For Each stuRiyu As StuRiyousyaIchiranData In m_stuLstAllRiyousyaIchiranData
            'プロパティのNameはSetAndAddしてからでないと値が入らない
            With m_dtbSelRiyousyaForDisp.Rows.Add()
                .Item("Code") = stuRiyu.RiyouCD
                .Item("Name") = stuRiyu.RiyouNm
                .Item("Flg") = True
                .Item("Checked") = False
                .AcceptChanges()
            End With
        Next

        ' Each already-linked user is flipped: hidden in the candidate table and shown in the
        ' linked table. A linked user whose code is not in the candidate list has no row in either
        ' table and is not shown. Example: candidates A, B and C with A linked leave B and C in
        ' the candidate grid and A in the linked grid.
        For Each row As StuRiyousyaIchiranData In m_stuLstSelRiyousyaIchiranData
            For Each drAll As DataRow In m_dtbAllRiyousyaForDisp.Select("Code='" & row.RiyouCD & "'")
                drAll("Flg") = True
                drAll.AcceptChanges()
            Next
            For Each drSel As DataRow In m_dtbSelRiyousyaForDisp.Select("Code='" & row.RiyouCD & "'")
                drSel("Flg") = False
                drSel.AcceptChanges()
            Next

        Next

        'グリッドに反映
        dgvAllRiyousya.AutoGenerateColumns = False
        m_bdsAllRiyousya.DataSource = m_dtbAllRiyousyaForDisp
        ' Both grids use the same filter, so in either table Flg=True means the row is hidden in
        ' that grid.
        m_bdsAllRiyousya.Filter = "Flg=False"
        dgvAllRiyousya.DataSource = m_bdsAllRiyousya
        dgvSelRiyousya.AutoGenerateColumns = False
        m_bdsSelRiyousya.DataSource = m_dtbSelRiyousyaForDisp
        m_bdsSelRiyousya.Filter = "Flg=False"
        dgvSelRiyousya.DataSource = m_bdsSelRiyousya

    End Sub
	''' <summary>
	''' 関連する利用者が変更された場合True
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function CheckYakkyokuRiyousyaModified() As Boolean
		' Only the linked-side table is checked. The add, remove, clear and add-all buttons write
		' Flg there without AcceptChanges, so any move marks a row Modified. A row stays Modified
		' even after it is moved back, so adding and then removing the same user still counts as a
		' change.
		For Each row As DataRow In m_dtbSelRiyousyaForDisp.Rows
			Select Case row.RowState
				Case DataRowState.Modified
					Return True
			End Select
		Next
		Return False
	End Function
	''' <summary>
	''' 例外発生時にフォーム内データを設定する
	''' </summary>
	''' <param name="ex"></param>
	''' <remarks></remarks>
	Private Sub AddExceptionInfo(ByVal ex As Exception)
	End Sub
#End Region

#Region "イベントハンドラ"
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DS9051_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Shows the remaining-character count for the remarks from the start, not only after
            ' the first edit.
            UpdateLblWordCnt(gccTbxBiko, gccLblBikoCnt)

            ' Edit mode fixes the pharmacy: the selection button and the search panel are disabled
            ' and the warning label is shown.
            If m_bEditModeFlg = True Then
                btnSentaku.Enabled = False
                pnlIchiran.Enabled = False
                lblWarning.Visible = True
                gccTbxBiko.Focus()
            Else
                ' Add mode only needs the prefecture list here; the grids stay empty until
                ' btnSentaku_Click loads them.
                MakeTodufukenCbx.SetCbx(CbxSrcTodoufuken)
                lblWarning.Visible = False
            End If

            If m_bEditModeFlg = True Then
                ' Order matters: both lists must be loaded before MakeGridDatatable reads them.
                GetYakkyokuRiyousya()
                GetAllRiyousya()
                MakeGridDatatable()
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
    

	''' <summary>
	''' フォームの表示処理後
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub DS9051_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

	End Sub
	''' <summary>
	''' 前画面へ遷移(保存されていない場合は確認のダイアログを出す)
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
		Try
			' Or (not OrElse) evaluates both checks. Either text edits or moved users trigger the
			' discard confirmation, and declining keeps the form open.
			If CheckInputUpdate(Me, m_dctControl) Or CheckYakkyokuRiyousyaModified() Then
				If AskMsgBox(My.Resources.Resources.CM_C_BeDisposed) = False Then
					Exit Sub
				End If
			End If
			Me.Close()
		Catch ex As Exception
			AddExceptionInfo(ex)
			OutputException(Me, ex)
			Me.Close()
		End Try
	End Sub
	''' <summary>
	''' 入力残り文字数の表示
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub gccTbxBiko_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gccTbxBiko.TextChanged
		Try
			UpdateLblWordCnt(gccTbxBiko, gccLblBikoCnt)
		Catch ex As Exception
			AddExceptionInfo(ex)
			OutputException(Me, ex)
			Me.Close()
		End Try
	End Sub
	Private Sub gccTbxSrcIryouKName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles gccTbxSrcIryouKName.LostFocus
		Try
			' The pharmacy search reads this field, not the text box, so it uses the name the box
			' held when it last lost focus.
			m_strYakName = gccTbxSrcIryouKName.Text
		Catch ex As Exception
			AddExceptionInfo(ex)
			OutputException(Me, ex)
			Me.Close()
		End Try
	End Sub

	''' <summary>
	''' 選択ボタン用
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub btnSentaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSentaku.Click
		Try
			Dim stuYakkyokuInfo As StuYakkyokuInfData = Nothing
			' SelectedValue is Nothing when no pharmacy is listed or selected.
			If lstYakkyoku.SelectedValue Is Nothing Then
				CustomMsgBox(My.Resources.Resources.CM_W_ItemNotSelected, "薬局")
				Exit Sub
			ElseIf CheckYakkyokuRiyousyaModified() Then
				If AskMsgBox(My.Resources.Resources.CM_C_BeDisposed) = False Then
					Exit Sub
				End If
			End If


			' The ValueMember and DisplayMember set in LoadAndDispAsync make SelectedValue the
			' pharmacy code and Text its name.
			gccTbxCode.Text = CStr(lstYakkyoku.SelectedValue)
			gccTbxIryouKName.Text = lstYakkyoku.Text
			'薬局情報を表示する
			For Each stuYakkyokuInfo In m_stuLstStuYakkyokuInf
				' Address and phone come from the search result list, matched on code. If no entry
				' matches, they keep their previous values.
				If stuYakkyokuInfo.IryouKCD = lstYakkyoku.SelectedValue Then
					GccTbxIryouKAddress.Text = stuYakkyokuInfo.IryouKAdd
					gccTbxIryouKTel.Text = stuYakkyokuInfo.IryouKTel
					Exit For
				End If
			Next

            ' Loads linked users, then candidates, then rebuilds both tables, which also resets
            ' every Checked and Flg value.
            GetYakkyokuRiyousya()
            GetAllRiyousya()
            MakeGridDatatable()
		Catch ex As Exception
			AddExceptionInfo(ex)
			OutputException(Me, ex)
			Me.Close()
		End Try
	End Sub
	Private Sub CbxSrcTodoufuken_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbxSrcTodoufuken.SelectionChangeCommitted
		Try
			' Stored for the next pharmacy search; only selections the user commits update it.
			m_strSelTodofukenCD = CStr(CbxSrcTodoufuken.SelectedValue)
		Catch ex As Exception
			AddExceptionInfo(ex)
			OutputException(Me, ex)
			Me.Close()
		End Try
    End Sub
    ''' <summary>
    ''' 追加ボタン用
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAddSel_Click(sender As Object, e As EventArgs) Handles btnAddSel.Click

        Try
            'チェックオブジェクトがなされているかを判定して、未実装ならば処理を中断
            If (dgvAllRiyousya.CurrentRow Is Nothing) Or Not CheckDataGridViewRowChecked(m_dtbAllRiyousyaForDisp) Then
                CustomMsgBox(My.Resources.Resources.CM_W_TargetRecordNotSelected)
                Exit Sub
            End If

            ' Walks the whole table, not just the rows shown, so a row checked and then hidden by
            ' the name search still moves. Each checked row is hidden and unchecked, and its twin
            ' with the same code is shown on the linked side.
            For Each row As DataRow In m_dtbAllRiyousyaForDisp.Rows
                If row.Item("Checked") Then
                    row.Item("Flg") = True
                    row.Item("Checked") = False
                    Dim drSels() As DataRow = m_dtbSelRiyousyaForDisp.Select("Code='" & row.Item("Code") & "'")
                    For Each drSel As DataRow In drSels
                        drSel.Item("Flg") = False
                    Next
                End If
            Next

            'グリッドに反映
            dgvAllRiyousya.DataSource = m_bdsAllRiyousya
            dgvSelRiyousya.DataSource = m_bdsSelRiyousya

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try

    End Sub
    ''' <summary>
    ''' 削除ボタン用
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDelSel_Click(sender As Object, e As EventArgs) Handles btnDelSel.Click
        Try
            'チェックオブジェクトがなされているかを判定して、未実装ならば処理を中断
            If (dgvSelRiyousya.CurrentRow Is Nothing) Or Not CheckDataGridViewRowChecked(m_dtbSelRiyousyaForDisp) Then
                CustomMsgBox(My.Resources.Resources.CM_W_TargetRecordNotSelected)
                Exit Sub
            End If

            ' Mirror of btnAddSel_Click: checked linked rows are hidden and unchecked, and their
            ' candidate twins are shown again.
            For Each row As DataRow In m_dtbSelRiyousyaForDisp.Rows
                If row.Item("Checked") Then
                    row.Item("Flg") = True
                    row.Item("Checked") = False
                    Dim drAlls() As DataRow = m_dtbAllRiyousyaForDisp.Select("Code='" & row.Item("Code") & "'")
                    For Each drAll As DataRow In drAlls
                        drAll.Item("Flg") = False
                    Next

                End If
            Next

            'グリッドに反映
            dgvAllRiyousya.DataSource = m_bdsAllRiyousya
            dgvSelRiyousya.DataSource = m_bdsSelRiyousya

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' 全削除ボタン用
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAllDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllDel.Click
        Try
            ' Every linked-side row is hidden, including ones already hidden, and each code's
            ' candidate row is shown. The candidate grid then lists every user, subject to any
            ' active name filter.
            For Each row As DataRow In m_dtbSelRiyousyaForDisp.Rows
                row.Item("Flg") = True
                row.Item("Checked") = False
                Dim drAlls() As DataRow = m_dtbAllRiyousyaForDisp.Select("Code='" & row.Item("Code") & "'")
                For Each drAll As DataRow In drAlls
                    drAll.Item("Flg") = False
                Next
            Next

            'グリッドに反映
            dgvAllRiyousya.DataSource = m_bdsAllRiyousya
            dgvSelRiyousya.DataSource = m_bdsSelRiyousya

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
	''' <summary>
	''' データ送信処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Async Function PostDataAsync() As System.Threading.Tasks.Task
		Try
			ShowLoading(Me)
			' MakePostData runs before Task.Run, on the UI thread, because it reads the text boxes
			' and the linked table; only the web post runs on the thread pool.
			MakePostData()
			'非同期で送信処理を実行
			Await Task.Run(
			Sub()
				ClsWebApi.PostArrData(CreateApiUrl(m_strCstApiUrlPostKanrenYakkyokuInf), m_clsArrPostMasterData)
			End Sub)
			' IsSaved is set only after the post returns without error. On failure the Catch hides
			' the loading indicator and rethrows the exception wrapped.
			HideLoading(Me)
			'保存済み
			Me.IsSaved = True
		Catch ex As Exception
			HideLoading(Me)
			Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "バイタル測定項目送信"), ex)
		End Try
	End Function

#End Region
	''' <summary>
	''' 保存ボタン処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Async Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
		Try
			' Validation runs before the confirmation dialog. Declining reports the cancellation
			' and keeps the form open.
			If CheckPostData() = False Then Exit Sub
			If AskMsgBox(My.Resources.Resources.CM_C_Save) = False Then
				CustomMsgBox(My.Resources.Resources.CM_I_Canceled)
				Exit Sub
			End If
			'保存処理
			Await PostDataAsync()
			CustomMsgBox(My.Resources.Resources.CM_I_Saved)
			Me.Close()
		Catch ex As Exception
			AddExceptionInfo(ex)
			OutputException(Me, ex)
			Me.Close()
		End Try
	End Sub
	''' <summary>
	''' ロード処理
	''' </summary>
	''' <remarks></remarks>
	Private Async Function LoadAndDispAsync() As Task
		Try
			Dim strUrl As String
			ShowLoading(Me)
			' The query runs on the thread pool with today's date, the facility code, the
			' prefecture stored by CbxSrcTodoufuken_SelectionChangeCommitted and the name captured
			' on focus loss. A Nothing result keeps the previous list.
			Await Task.Run(
			Sub()
				'薬局一覧の取得
				Dim strTdate As String = Date.Now.ToString("yyyyMMdd")

				strUrl = CreateApiUrl(m_strCstApiUrlGetSelYakkyokuInf, strTdate, c_strKikanCode, m_strSelTodofukenCD, m_strYakName)

				Dim stuLstYakkyokuInf As List(Of StuYakkyokuInfData) = ClsWebApiOfT(Of StuYakkyokuInfData).GetLstData(strUrl)
				If stuLstYakkyokuInf IsNot Nothing Then
					m_stuLstStuYakkyokuInf = New SortableBindingList(Of StuYakkyokuInfData)(stuLstYakkyokuInf)
				End If
			End Sub)

			'薬局一覧を表示する
			lstYakkyoku.DataSource = m_stuLstStuYakkyokuInf
			' Binding happens after the await, back on the UI thread. The display and value
			' members are what btnSentaku_Click reads as the name and the code.
			lstYakkyoku.DisplayMember = "IryouKNm"
			lstYakkyoku.ValueMember = "IryouKCD"

			HideLoading(Me)
		Catch ex As Exception
			HideLoading(Me)
			Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "薬局情報の取得＆表示"), ex)
		End Try
	End Function

	Private Async Sub btnSearch_ClickAsync(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
		Try
			' Exceptions from the search arrive already wrapped by LoadAndDispAsync and are
			' reported here before the form closes.
			Await LoadAndDispAsync()
		Catch ex As Exception
			AddExceptionInfo(ex)
			OutputException(Me, ex)
			Me.Close()
		End Try
	End Sub

    ''' <summary>
    ''' 検索ボタン用
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSearchRiyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchRiyo.Click
        Try
            If gccTbxSrcName.Text <> "" Then
                ' Quotes are doubled and * % [ ] bracketed for the filter expression, so "山" gives
                ' "Name Like '%山%' AND Flg=False". Flg=False keeps linked users out of the search
                ' result.
                m_bdsAllRiyousya.Filter = "Name Like '%" & EscapeLikeValue(gccTbxSrcName.Text).Replace("'", "''") & "%'" & " AND Flg=False"
            Else
                ' An empty search box restores the base filter, so every unlinked candidate shows
                ' again.
                m_bdsAllRiyousya.Filter = "Flg=False"
            End If
            dgvAllRiyousya.DataSource = m_bdsAllRiyousya
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub


    ''' <summary>
    ''' 全追加ボタン用
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAllSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllSel.Click
        Try
            '一覧画面上のすべてのユーザーを配置済みの一覧に移動する
            Dim drSels() As DataRow

            ' Sized from the grid's current rows, which reflect the name filter, so only the rows
            ' shown are added. With zero rows the array is empty and nothing moves.
            Dim strTmp(dgvAllRiyousya.Rows.Count - 1) As String
            Dim i As Integer

            For Each row As DataGridViewRow In dgvAllRiyousya.Rows
                ' The code is read from the first cell, so the grid's first column must be bound
                ' to Code.
                Dim oneCode As String = CStr(row.Cells(0).Value)
                strTmp(i) = oneCode
                'NeedCheckレコード
                drSels = m_dtbSelRiyousyaForDisp.Select("Code='" & oneCode & "'")
                For Each drSel As DataRow In drSels
                    drSel.Item("Flg") = False
                Next
                i += 1
            Next

            ' Candidate rows are hidden in a second pass over the saved codes, so no row drops out
            ' of the filtered grid while its rows are being enumerated. Example: with A and B
            ' shown, the first pass shows both on the linked side and this pass hides both on the
            ' candidate side.
            For Each oneCode As String In strTmp
                '未設定レコードを設定済みに変更する
                'NeedCheckレコード
                Dim drAlls() As DataRow = m_dtbAllRiyousyaForDisp.Select("Code='" & oneCode & "'")
                For Each drAll As DataRow In drAlls
                    drAll.Item("Flg") = True
                Next
            Next

            'グリッドに反映
            dgvAllRiyousya.DataSource = m_bdsAllRiyousya
            dgvSelRiyousya.DataSource = m_bdsSelRiyousya

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            Me.Close()
        End Try
    End Sub
End Class
