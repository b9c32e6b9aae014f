' A dialog for adding or editing one user-ledger record: name, kana, birth date, room, gender, a
' status check box, a face picture, remarks and the set of pharmacies the user is linked to. The
' chosen constructor fixes Add or Edit mode. Load then fetches rooms, fills the combo boxes and
' the controls (in Add mode after fetching a code from the web API), and loads two pharmacy lists
' into a pair of mirrored DataTables. The grid buttons move pharmacies between the two tables by
' flipping their Flg values. Save validates, asks for confirmation, builds a one-record array in
' MakePostData and posts it on a worker thread through PostDataAsync.
Option Explicit On
Imports PharmaLibUtility

Imports PharmaLibClient.ClientDefines
Imports PharmaLibClient.ClientModules
Imports PharmaLibClient.ClientFunctions
Imports PharmaLibClient.ClsWebApi
Imports System.Text
Imports Newtonsoft.Json
Imports PharmaLibClient
Imports PharmaLibGlobal
Imports PharmaLibUtility.ConvertFunctions
Imports PharmaLibUtility.CalcFunctions
Imports PharmaLibUtility.DbFunctions

Imports PharmaLibUtility.CheckFunctions
Imports PharmaLibUtility.ProcFunctions
Imports PharmaLibGlobal.MessageDefines

#Region "利用者台帳Dlg.クラス"
Public Class DS9011

#Region "定数宣言"
    ''' <summary>
    ''' Route templates whose {0}, {1}, {2} slots are filled by CreateApiUrl; the GET routes take
    ''' today's date as yyyyMMdd first and c_strKikanCode second, and the user code third where
    ''' present, while the POST route has no slots.
    ''' </summary>
    Private Const m_strCstApiUrlGetKyoshitsu As String = "AC9030/GetKyoshitsuInfo?Tdate={0}&SCode={1}&BPict=True"
    Private Const m_strCstApiUrlGetYakkyokuInf As String = "AC9050/GetYakkyokuInfo?Tdate={0}&SCode={1}"
    Private Const m_strCstApiUrlGetSyohoYakkyokuInf As String = "AC9010/GetSyohouYakkyokuIchiran?Tdate={0}&SCode={1}&RCode={2}"
    Private Const m_strCstApiUrlGetRiyousyaMaxCD As String = "AC9010/GetRiyousyaDaichoMaxCode?Tdate={0}&SCode={1}"
    Private Const m_strCstApiUrlPostRiyousya As String = "AC9010/PostRiyousyaDaichoInfo"

    ''' <summary>
    ''' Lower bound for the birth-date check in CheckPostData: a date whose gccDteBirthDay.Number is
    ''' below this constant is rejected with the invalid-input message.
    ''' </summary>
    Private Const m_nCstMinDate As Long = 18680908000000
#End Region

#Region "列挙型定義"
    ''' <summary>
    ''' Set only by the constructors; Load uses it to choose between generating a new code and
    ''' copying m_stuRiyousyaDaicho into the controls, and MakePostData turns it into bIsNew.
    ''' </summary>
    Public Enum EnmMode
        Add
        Edit
    End Enum

#End Region

#Region "メンバー変数"
    ''' <summary>
    ''' Raised as the last step of a successful Load, after the grids are bound; it is not raised
    ''' when Load closes the form early or hits an exception.
    ''' </summary>
    Public Event Loaded As EventHandler

    Private m_enmMode As EnmMode
    ''' <summary>
    ''' After MakePostData this array holds exactly one record, which PostDataAsync sends as the
    ''' request body.
    ''' </summary>
    Private m_clsArrPostMasterData() As ClsRiyousyaDaichoInfoData = Nothing
    ''' <summary>
    ''' Only set by the Edit constructor and only read by Load in Edit mode; it stays Nothing in Add
    ''' mode.
    ''' </summary>
    Private m_stuRiyousyaDaicho As StuRiyousyaDaichoInfoData = Nothing
    ''' <summary>
    ''' The same dictionary is handed to every SetLoadDataToControl call in Load and to
    ''' CheckInputUpdate in btnBack_Click, so the unsaved-changes check works from what Load
    ''' registered.
    ''' </summary>
    Private m_dctControl As Dictionary(Of String, Object)
    ''' <summary>
    ''' Every pharmacy returned by GetKanrenYakkyoku; MakeGridDatatable creates one row per entry in
    ''' each of the two display tables.
    ''' </summary>
    Private m_stuLstStuSUseYakkyoku As List(Of StuYakkyokuInfData)
    ''' <summary>
    ''' Pharmacies already linked to this user, from GetSyohoYakkyoku; MakeGridDatatable uses them
    ''' to decide which grid each pharmacy starts in.
    ''' </summary>
    Private m_stuLstStuRiyouYakkyoku As List(Of StuYakkyokuInfData)
    ''' <summary>
    ''' Both tables hold the same pharmacies with the same columns; a row is shown in its grid when
    ''' Flg is False. MakeGridDatatable and the move handlers set a pharmacy's Flg to opposite
    ''' values in the two tables, so it shows in one grid only.
    ''' </summary>
    Private m_dtbSUseYakkyokuForDisp As DataTable
    Private m_dtbRiyouYakkyokuForDisp As DataTable
    ''' <summary>
    ''' Both binding sources filter on Flg=False, so changing Flg in a table hides or shows that row
    ''' in its grid without rebuilding anything.
    ''' </summary>
    Private m_bdsSUseYakkyoku As BindingSource
    Private m_bdsYakkyokuInf As BindingSource
#End Region

#Region "プロパティ"

    Private Property IsModified As Boolean = False

    ''' <summary>
    ''' Becomes True only after PostDataAsync's post returns without an exception, so the caller can
    ''' read it after the dialog closes to decide whether to reload.
    ''' </summary>
    Public Property IsSaved As Boolean = False

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 利用者台帳ダイアログクラスの新しいインスタンスを生成する
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Try
            InitializeComponent()
            ' m_stuRiyousyaDaicho stays Nothing here; Load fetches a fresh code for Add mode
            ' instead of reading a record.
            m_enmMode = EnmMode.Add
            'UI初期化
            Me.Text = "新規追加"

        Catch objException As Exception

            ' The exception is recorded against this form and rethrown, so the code creating the
            ' dialog still sees the failure.
            AddCtorExceptionInfo(objException, Me)

            Throw

        End Try

    End Sub

    Sub New(stuRiyousyaDaicho As StuRiyousyaDaichoInfoData)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Try
            InitializeComponent()
            m_enmMode = EnmMode.Edit
            'UI初期化
            Me.Text = "編集"
            ' Only the reference is kept here; the record is read into the controls later, in
            ' Load.
            m_stuRiyousyaDaicho = stuRiyousyaDaicho


        Catch objException As Exception

            AddCtorExceptionInfo(objException, Me)

            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Builds the schema for both display tables: Checked backs the grid's tick box, Code, Name and
    ''' Add take IryouKCD, IryouKNm and IryouKAdd, and Flg controls whether the row is shown. It has
    ''' to run before MakeGridDatatable fills them.
    ''' </summary>
    Private Sub MakeDataTable()
        'Instantiate datatable for screen and add columns
        m_dtbSUseYakkyokuForDisp = New DataTable
        m_dtbRiyouYakkyokuForDisp = New DataTable
        m_dtbSUseYakkyokuForDisp.Columns.Add("Checked", Type.GetType("System.Boolean"))
        m_dtbSUseYakkyokuForDisp.Columns.Add("Code", Type.GetType("System.String"))
        m_dtbSUseYakkyokuForDisp.Columns.Add("Name", Type.GetType("System.String"))
        m_dtbSUseYakkyokuForDisp.Columns.Add("Add", Type.GetType("System.String"))
        m_dtbSUseYakkyokuForDisp.Columns.Add("Flg", Type.GetType("System.Boolean"))

        ' Copy clones the schema and the current rows; since the source is still empty, this
        ' yields an empty table with the same five columns and replaces the one created just
        ' above.
        m_dtbRiyouYakkyokuForDisp = m_dtbSUseYakkyokuForDisp.Copy
    End Sub

    ''' <summary>
    ''' Reads every related pharmacy for today and c_strKikanCode. The result is copied into a new
    ''' list, and if the call returns Nothing the field keeps its previous value.
    ''' </summary>
    Private Sub GetKanrenYakkyoku()
        'Get data from api
        Dim strGetDate As String = Date.Now.ToString("yyyyMMdd")
        Dim strUrl As String = CreateApiUrl(m_strCstApiUrlGetYakkyokuInf,
                                        {strGetDate,
                                         c_strKikanCode})
        'Add url parameters, and read from web api
        Dim clsListYakkyokuInfData As List(Of StuYakkyokuInfData) = ClsWebApiOfT(Of StuYakkyokuInfData).GetLstData(strUrl)
        If clsListYakkyokuInfData IsNot Nothing Then
            m_stuLstStuSUseYakkyoku = New List(Of StuYakkyokuInfData)(clsListYakkyokuInfData)
        End If

    End Sub

    ''' <summary>
    ''' Example: the related list holds A, B and C and the user is linked to B. The first two loops
    ''' give both tables rows A, B and C, with Flg False on the left and True on the right. The
    ''' third loop sets B to True on the left and False on the right. The left grid then shows A and
    ''' C and the right grid shows B. A linked code missing from the related list gets no row at
    ''' all.
    ''' </summary>
    Private Sub MakeGridDatatable()
        'start insert data to all row
        m_dtbSUseYakkyokuForDisp.Rows.Clear()
        For Each clsData As StuYakkyokuInfData In m_stuLstStuSUseYakkyoku
            Dim objRow As DataRow
            'Instantiate datarow from datatable
            objRow = m_dtbSUseYakkyokuForDisp.Rows.Add()
            With objRow

                .Item("Code") = clsData.IryouKCD
                .Item("Name") = clsData.IryouKNm
                .Item("Flg") = False
                .Item("Add") = clsData.IryouKAdd

                .Item("Checked") = False
                ' AcceptChanges leaves each row Unchanged, so CheckRiyoYakkyokuModified only
                ' reports edits made after loading.
                .AcceptChanges()
            End With
        Next

        'クラス変数m_dtbRiyouYakkyokuForDispの更新
        m_dtbRiyouYakkyokuForDisp.Rows.Clear()
        For Each data As StuYakkyokuInfData In m_stuLstStuSUseYakkyoku
            Dim objRow As DataRow
            objRow = m_dtbRiyouYakkyokuForDisp.Rows.Add()
            With objRow
                .Item("Code") = data.IryouKCD
                .Item("Name") = data.IryouKNm
                .Item("Flg") = True
                .Item("Add") = data.IryouKAdd
                .Item("Checked") = False
                .AcceptChanges()
            End With
        Next
        For Each stuData As StuYakkyokuInfData In m_stuLstStuRiyouYakkyoku
            ' Select takes a filter expression, so the code is wrapped in single quotes to compare
            ' it as a string against the Code column.
            Dim arrObjRow = m_dtbSUseYakkyokuForDisp.Select("Code='" & stuData.IryouKCD & "'")
            For Each objRow As DataRow In arrObjRow
                With objRow
                    .Item("Flg") = True
                    .AcceptChanges()
                End With
            Next
            arrObjRow = m_dtbRiyouYakkyokuForDisp.Select("Code='" & stuData.IryouKCD & "'")
            For Each objRow As DataRow In arrObjRow
                With objRow
                    .Item("Flg") = False
                    .AcceptChanges()
                End With
            Next
        Next
        ' With AutoGenerateColumns off, the grid keeps only the columns set up in the designer
        ' instead of adding one for each table column such as Flg.
        dgvSUseYakkyoku.AutoGenerateColumns = False
        m_bdsSUseYakkyoku.DataSource = m_dtbSUseYakkyokuForDisp

        m_bdsSUseYakkyoku.Filter = "Flg=False"
        dgvSUseYakkyoku.DataSource = m_bdsSUseYakkyoku

        dgvRiyouYakkyoku.AutoGenerateColumns = False
        m_bdsYakkyokuInf.DataSource = m_dtbRiyouYakkyokuForDisp

        m_bdsYakkyokuInf.Filter = "Flg=False"
        dgvRiyouYakkyoku.DataSource = m_bdsYakkyokuInf

    End Sub

    ''' <summary>
    ''' Uses tbxCode.Text as the user code, so it must run after Load has filled that box, either
    ''' with the generated code in Add mode or with the record's RiyouCD in Edit mode.
    ''' </summary>
    Private Sub GetSyohoYakkyoku()
        'Get data from api
        Dim strGetDate As String = Date.Now.ToString("yyyyMMdd")
        Dim strUrl As String = CreateApiUrl(m_strCstApiUrlGetSyohoYakkyokuInf,
                                              {strGetDate,
                                         c_strKikanCode, tbxCode.Text})

        'Add url parameters, and read from web api
        Dim clsSyohoYakkukuData As List(Of StuYakkyokuInfData) = ClsWebApiOfT(Of StuYakkyokuInfData).GetLstData(strUrl)
        If clsSyohoYakkukuData IsNot Nothing Then
            m_stuLstStuRiyouYakkyoku = New List(Of StuYakkyokuInfData)(clsSyohoYakkukuData)
        End If
    End Sub

    ''' <summary>
    ''' Allocates an array of exactly the file length (the Int32 cast limits the size) and fills it
    ''' with a single Read call.
    ''' </summary>
    Private Function GetByteFromFile(ByVal strFileName As String) As Byte()
        Dim objStream As New System.IO.FileStream(strFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

        ' Now read the file into a byte array.
        Dim arrImage(CType(objStream.Length - 1, Int32)) As Byte
        objStream.Read(arrImage, 0, arrImage.Length)
        objStream.Close()

        Return arrImage
    End Function

    ''' <summary>
    ''' Scales the longer side to nmaxSize and keeps the aspect ratio, using floating-point division
    ''' before CInt. For example, 600x400 with a maximum of 300 gives 300x200, and 400x800 gives
    ''' 150x300. A square image takes the Else branch and becomes 300x300, and images smaller than
    ''' the maximum are enlarged.
    ''' </summary>
    Private Sub CalculateThumbnailSize(ByVal nmaxSize As Integer, ByVal objSourceImage As Image, ByRef r_nThumbWidth As Integer, ByRef r_nThumbHeight As Integer)
        If objSourceImage.Width > objSourceImage.Height Then
            r_nThumbWidth = nmaxSize
            r_nThumbHeight = CInt(nmaxSize / objSourceImage.Width * objSourceImage.Height)
        Else
            r_nThumbHeight = nmaxSize
            r_nThumbWidth = CInt(nmaxSize / objSourceImage.Height * objSourceImage.Width)
        End If
    End Sub

    Public Function ConvStreamToBytes(ByRef r_objStream As IO.Stream) As Byte()
        ' Image.Save leaves the position at the end of the stream, so the stream is rewound before
        ' its full Length is read.
        r_objStream.Position = 0

        Dim objReader As New IO.BinaryReader(r_objStream)
        Dim arrData() As Byte = objReader.ReadBytes(CInt(r_objStream.Length))

        ' Closing the BinaryReader also closes the stream it wraps, so callers can't reuse the
        ' stream afterwards.
        objReader.Close()

        Return arrData
    End Function

    Private Function CheckPostData(ByRef r_strError As String) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Checks the fields top to bottom and stops at the first failure, showing a message and moving
    ''' focus to the field at fault. The four name and kana boxes must be non-empty. The birth date
    ''' is optional and only checked when it has a value.
    ''' </summary>
    Private Function CheckPostData() As Boolean

        Dim blnRet As Boolean

        'Check input data, if error occurred, show message and focus on error control

        If gccTbxFamilyName.Text = "" Then
            CustomMsgBox(My.Resources.CM_W_InputEmpty, "氏名（姓）")
            gccTbxFamilyName.Focus()
            Return False
        End If

        If gccTbxFirstName.Text = "" Then
            CustomMsgBox(My.Resources.CM_W_InputEmpty, "氏名（名）")
            gccTbxFirstName.Focus()
            Return False
        End If

        If gccTbxFamilyKana.Text = "" Then
            CustomMsgBox(My.Resources.CM_W_InputEmpty, "氏名カナ（姓）")
            gccTbxFamilyKana.Focus()
            Return False
        End If

        If gccTbxFirstKana.Text = "" Then
            CustomMsgBox(My.Resources.CM_W_InputEmpty, "氏名カナ（名）")
            gccTbxFirstKana.Focus()
            Return False
        End If

        If gccDteBirthDay.Value.HasValue Then
            ' lblAge is kept current by GdtBirthDay_ValueChanged. A negative age rejects a birth
            ' date later than today, and the IsNumeric guard skips the test when the label is
            ' blank or not a number.
            If IsNumeric(lblAge.Text) AndAlso CInt(lblAge.Text) < 0 Then
                CustomMsgBox(My.Resources.CM_W_InputInvalid, "生年月日")
                gccDteBirthDay.Select()
                Return False
            End If

            If gccDteBirthDay.Number < m_nCstMinDate Then
                CustomMsgBox(My.Resources.CM_W_InputInvalid, "生年月日")
                gccDteBirthDay.Select()
                Return False
            End If
        End If

        blnRet = True

        Return blnRet
    End Function

    ''' <summary>
    ''' Runs on the UI thread because it reads the controls. Any exception is wrapped with the step
    ''' name for the caller to report.
    ''' </summary>
    Private Sub MakePostData()

        'Create post data from controls
        Try
            Dim objMemoryStream As New System.IO.MemoryStream

            Dim arrByte() As Byte = Nothing

            'Convert face picture to byte array
            If PctFace.Image IsNot Nothing Then
                ' The picture is re-encoded as JPEG and later sent as Base64. With no picture,
                ' strPict keeps whatever default the new record object has.
                PctFace.Image.Save(objMemoryStream, System.Drawing.Imaging.ImageFormat.Jpeg)
                arrByte = ConvStreamToBytes(objMemoryStream)
            End If

            ' Sizing to index 0 leaves exactly one element, which is then overwritten with a fresh
            ' record, so nothing from an earlier save survives.
            ReDim Preserve m_clsArrPostMasterData(0)
            m_clsArrPostMasterData(0) = New ClsRiyousyaDaichoInfoData

            ' If InsertMode, IsNew = True else EditMode, IsNew = False
            m_clsArrPostMasterData(0).nSecNo = 1

            If m_enmMode = EnmMode.Add Then
                m_clsArrPostMasterData(0).bIsNew = True
            Else
                m_clsArrPostMasterData(0).bIsNew = False
            End If

            'Set value to Post class from control
            m_clsArrPostMasterData(0).strRekiCD = "1"
            m_clsArrPostMasterData(0).strSistuCD = c_strKikanCode
            m_clsArrPostMasterData(0).strRiyouCD = tbxCode.Text
            m_clsArrPostMasterData(0).strRiyouMyj = gccTbxFamilyName.Text
            m_clsArrPostMasterData(0).strRiyouNme = gccTbxFirstName.Text
            ' The kana parts are joined with one half-width space, for example ヤマダ and タロウ become
            ' "ヤマダ タロウ"; Load splits on that same space to refill the two boxes.
            m_clsArrPostMasterData(0).strRiyouKana = gccTbxFamilyKana.Text + Space(1) + gccTbxFirstKana.Text
            ' Room and gender go out as the combo boxes' ValueMember values, RoomCD and the
            ' "1"/"2" gender keys.
            m_clsArrPostMasterData(0).strRoomCD = cmbRoom.SelectedValue
            m_clsArrPostMasterData(0).strGenCD = cmbGender.SelectedValue
            m_clsArrPostMasterData(0).strTaikyo = ConvBooleanToNum(chkTaikyo.Checked)
            If gccDteBirthDay.Value IsNot Nothing Then
                ' The date is sent as yyyyMMdd whatever the machine's date order, e.g. 1940/05/03 becomes 19400503.
                m_clsArrPostMasterData(0).strBirthDate = RemvdateStringSep(gccDteBirthDay.Value)
            End If
            m_clsArrPostMasterData(0).strBloodType = ""
            If arrByte IsNot Nothing Then
                m_clsArrPostMasterData(0).strPict = System.Convert.ToBase64String(arrByte)
            End If
            ' Fixed validity start and end dates are always sent, whatever the mode.
            m_clsArrPostMasterData(0).strStDate = "00010101"
            m_clsArrPostMasterData(0).strEdDate = "99991231"
            m_clsArrPostMasterData(0).strBiko = gccTbxBiko.Text
            m_clsArrPostMasterData(0).strArrIryouKCD = ""

            'Join codes of the pharmacies in use
            For Each objRow As DataRow In m_dtbRiyouYakkyokuForDisp.Rows
                If objRow("Flg") = False Then
                    If m_clsArrPostMasterData(0).strArrIryouKCD <> "" Then
                        m_clsArrPostMasterData(0).strArrIryouKCD &= "|"
                    End If
                    m_clsArrPostMasterData(0).strArrIryouKCD &= objRow("Code")
                End If
            Next

            'Add to current operator info
            m_clsArrPostMasterData(0).strRegisterOPCD = c_stuOperator.strOPCD

        Catch objException As Exception
            Throw New Exception(String.Format(My.Resources.CM_X_Exception, "保存用データ作成"), objException)
        End Try

    End Sub

    ''' <summary>
    ''' Any edit to a row of this table, whether a move between grids or a tick in the Checked
    ''' column, leaves it Modified. The state stays Modified even if the value is later set back,
    ''' until AcceptChanges runs again.
    ''' </summary>
    Private Function CheckRiyoYakkyokuModified() As Boolean
        For Each objRow As DataRow In m_dtbRiyouYakkyokuForDisp.Rows
            If objRow.RowState = DataRowState.Modified Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' 例外を追加する
    ''' </summary>
    ''' <param name="ex">追加する例外</param>
    Private Sub AddExceptionInfo(ex As System.Exception)

    End Sub

#End Region

#Region "イベントハンドラ"

    ''' <summary>
    ''' Focus is set in Shown rather than Load, because Focus has no effect until the control is
    ''' visible.
    ''' </summary>
    Private Sub DS9011_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            gccTbxFamilyName.Focus()
        Catch objException As Exception

            ' Every handler here deals with an exception the same way: it records it, writes it to
            ' the operation log through OutputException, and closes the dialog.
            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the age on every change and blanks it when the date is cleared; CheckPostData
    ''' reads this label, so the validation follows the current date.
    ''' </summary>
    Private Sub GdtBirthDay_ValueChanged(sender As Object, e As EventArgs) Handles gccDteBirthDay.ValueChanged
        Try
            '生年月日が入力されていない時
            If gccDteBirthDay.Value Is Nothing Then
                lblAge.Text = ""
            Else
                '年齢を取得して表示
                lblAge.Text = GetAge(gccDteBirthDay.Value, Now)
            End If

        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            ' Or evaluates both checks. Confirmation is asked when either the controls differ from
            ' what Load registered or a pharmacy row has been edited, and answering no keeps the
            ' dialog open.
            If (CheckInputUpdate(Me, m_dctControl) Or CheckRiyoYakkyokuModified) Then
                'データ未保存確認メッセージ表示
                If AskMsgBox(My.Resources.CM_C_BeDisposed) = False Then
                    Return
                End If

            End If

            Me.Close()

        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Loads a chosen JPEG, scales it to fit 300 pixels with CalculateThumbnailSize, re-encodes it
    ''' as JPEG and shows the result. Cancelling the file dialog leaves the current picture as it
    ''' is.
    ''' </summary>
    Private Sub btnImportPic_Click(sender As Object, e As EventArgs) Handles btnImportPic.Click
        Dim objOpenFileDialog As New System.Windows.Forms.OpenFileDialog
        Dim objImageConverter As New System.Drawing.ImageConverter
        Dim arrImage() As Byte = Nothing
        Dim objMemoryStream As New System.IO.MemoryStream
        Dim objImage As Image

        Try

            'ダイアログ.初期化
            objOpenFileDialog.FileName = ""
            objOpenFileDialog.InitialDirectory =
                    System.Environment.GetFolderPath(
                        System.Environment.SpecialFolder.MyPictures)
            objOpenFileDialog.Filter = "JPGファイル(*.jpg;*.jpeg)|*.jpg;*.jpeg"
            objOpenFileDialog.FilterIndex = 1
            objOpenFileDialog.Title = "開くファイルを選択してください"

            objOpenFileDialog.RestoreDirectory = True
            objOpenFileDialog.CheckFileExists = True
            objOpenFileDialog.CheckPathExists = True

            If objOpenFileDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                arrImage = GetByteFromFile(objOpenFileDialog.FileName)

                objImage = objImageConverter.ConvertFrom(arrImage)
                Dim objSourceImage As New Bitmap(objImage)
                Dim nThumbWidth, nThumbHeight As Integer
                Dim objThumbnailImage As Image
                CalculateThumbnailSize(300, objImage, nThumbWidth, nThumbHeight)
                ' GetThumbnailImage needs an abort callback, and one that always returns False
                ' never aborts. IntPtr.Zero is the callback data it expects.
                objThumbnailImage = objSourceImage.GetThumbnailImage(nThumbWidth, nThumbHeight,
                                                Function() False, IntPtr.Zero)
                objThumbnailImage.Save(objMemoryStream, System.Drawing.Imaging.ImageFormat.Jpeg)
                arrImage = ConvStreamToBytes(objMemoryStream)
                ' The PictureBox gets a new image built from the re-encoded bytes, so it no longer
                ' depends on the three images disposed right after.
                PctFace.Image = objImageConverter.ConvertFrom(arrImage)
                PctFace.SizeMode = PictureBoxSizeMode.Zoom
                objThumbnailImage.Dispose()
                objSourceImage.Dispose()
                objImage.Dispose()

            End If

        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try

    End Sub

    Private Sub btnClearPic_Click(sender As Object, e As EventArgs) Handles BtnClearPic.Click
        Try
            ' With no image, MakePostData skips the picture bytes when saving.
            PctFace.Image = Nothing
        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Typing in either name box enables both kana boxes; Edit mode enables them directly at the
    ''' end of its Load branch.
    ''' </summary>
    Private Sub gccTbxFamilyName_TextChanged(sender As Object, e As EventArgs) Handles gccTbxFamilyName.TextChanged
        Try
            gccTbxFamilyKana.Enabled = True
            gccTbxFirstKana.Enabled = True
        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

    Private Sub gccTbxFirstName_TextChanged(sender As Object, e As EventArgs) Handles gccTbxFirstName.TextChanged
        Try
            gccTbxFamilyKana.Enabled = True
            gccTbxFirstKana.Enabled = True
        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

    Private Sub gccTbxBiko_TextChanged(sender As Object, e As EventArgs) Handles gccTbxBiko.TextChanged
        Try
            '残り文字数表示
            UpdateLblWordCnt(gccTbxBiko, gccLblBikoCnt)

        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

#Region "薬局情報タブ"
    Private Sub btnAddSel_Click(sender As Object, e As EventArgs) Handles btnAddSel.Click
        Try
            ' Needs a current row and at least one ticked row in the left-hand table. Or evaluates
            ' both conditions, and either failing shows the not-selected message.
            If dgvSUseYakkyoku.CurrentRow Is Nothing Or CheckDataGridViewRowChecked(m_dtbSUseYakkyokuForDisp) = False Then
                CustomMsgBox(My.Resources.CM_W_TargetRecordNotSelected)
                Exit Sub
            End If

            ' For each ticked pharmacy: hide it on the left (Flg True), clear the tick, and show
            ' the row with the same code on the right (Flg False). This keeps the two Flg values
            ' opposite.
            For Each iDataRow As DataRow In m_dtbSUseYakkyokuForDisp.Rows
                If CBool(iDataRow("Checked")) Then
                    iDataRow("Flg") = True
                    iDataRow("Checked") = False
                    'Set Flg=False
                    Dim arrObjRow = m_dtbRiyouYakkyokuForDisp.Select("Code='" & iDataRow("Code") & "'")
                    Dim cnt As Integer
                    For cnt = 0 To arrObjRow.Length - 1
                        Dim objRow As DataRow = arrObjRow(cnt)
                        objRow("Flg") = False
                    Next cnt
                End If
            Next
            dgvSUseYakkyoku.DataSource = m_bdsSUseYakkyoku
            dgvRiyouYakkyoku.DataSource = m_bdsYakkyokuInf

        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of btnAddSel_Click: ticked right-hand rows are hidden and their left-hand
    ''' counterparts shown again.
    ''' </summary>
    Private Sub btnDelSel_Click(sender As Object, e As EventArgs) Handles btnDelSel.Click
        Try

            If dgvRiyouYakkyoku.CurrentRow Is Nothing _
                Or CheckDataGridViewRowChecked(m_dtbRiyouYakkyokuForDisp) = False Then
                CustomMsgBox(My.Resources.CM_W_TargetRecordNotSelected)
                Exit Sub
            End If

            For Each iDataRow As DataRow In m_dtbRiyouYakkyokuForDisp.Rows
                If CBool(iDataRow("Checked")) Then
                    iDataRow("Flg") = True
                    iDataRow("Checked") = False
                    'Set Flg=False
                    Dim arrObjRow = m_dtbSUseYakkyokuForDisp.Select("Code='" & iDataRow("Code") & "'")
                    Dim cnt As Integer
                    For cnt = 0 To arrObjRow.Length - 1
                        Dim objRow As DataRow = arrObjRow(cnt)
                        objRow("Flg") = False
                    Next cnt
                End If
            Next
            dgvSUseYakkyoku.DataSource = m_bdsSUseYakkyoku
            dgvRiyouYakkyoku.DataSource = m_bdsYakkyokuInf

        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Moves every pharmacy back to the left whether or not it is ticked. Rows already hidden on
    ''' the right get the same values they had, so the loop needs no Flg test.
    ''' </summary>
    Private Sub btnAllDel_Click(sender As Object, e As EventArgs) Handles btnAllDel.Click
        Try
            For Each iDataRow As DataRow In m_dtbRiyouYakkyokuForDisp.Rows
                iDataRow("Flg") = True
                iDataRow("Checked") = False
                'Set Flg=False
                Dim arrObjRow = m_dtbSUseYakkyokuForDisp.Select("Code='" & iDataRow("Code") & "'")
                Dim cnt As Integer
                For cnt = 0 To arrObjRow.Length - 1
                    Dim objRow As DataRow = arrObjRow(cnt)
                    objRow("Flg") = False
                Next cnt

            Next

            dgvSUseYakkyoku.DataSource = m_bdsSUseYakkyoku
            dgvRiyouYakkyoku.DataSource = m_bdsYakkyokuInf
        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Moves everything currently listed in the left grid, which respects the search filter, to the
    ''' right. It reads each code from the grid row's first cell. The left rows are only hidden in a
    ''' second pass, after all codes are collected, so the grid's row collection does not change
    ''' while it is being enumerated.
    ''' </summary>
    Private Sub btnAllSel_Click(sender As Object, e As EventArgs) Handles btnAllSel.Click
        Try
            'Variable declare
            Dim strCode As String
            ' Sized from the visible row count; an empty grid gives a zero-length array and both
            ' loops do nothing.
            Dim arrAllCode(dgvSUseYakkyoku.Rows.Count - 1) As String
            Dim cntRow As Integer

            For Each objRow As DataGridViewRow In dgvSUseYakkyoku.Rows
                'Gets code value of dgv
                strCode = objRow.Cells(0).Value
                'Array assignment of code
                arrAllCode(cntRow) = strCode
                'Find row which same code in datatable and select
                Dim arrObjRow = m_dtbRiyouYakkyokuForDisp.Select("Code='" & strCode & "'")
                Dim cnt As Integer
                For cnt = 0 To arrObjRow.Length - 1
                    Dim objRowDis As DataRow = arrObjRow(cnt)
                    objRowDis("Flg") = False
                Next cnt
                cntRow = cntRow + 1
            Next

            'Get array from all rows. Set Flg=True each row in datatable.
            For Each strCode In arrAllCode
                'Find row which same code in datatable and select
                Dim arrObjRow = m_dtbSUseYakkyokuForDisp.Select("Code='" & strCode & "'")
                Dim cntAll As Integer
                For cntAll = 0 To arrObjRow.Length - 1
                    Dim objRow As DataRow = arrObjRow(cntAll)
                    objRow("Flg") = True
                Next cntAll
            Next

            dgvSUseYakkyoku.DataSource = m_bdsSUseYakkyoku
            dgvRiyouYakkyoku.DataSource = m_bdsYakkyokuInf
        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            If gccTbxSrcIryouKName.Text <> "" Then
                ' Single quotes are doubled and * % [ ] bracketed so a name containing one keeps the
                ' filter expression valid. The Flg condition stays so pharmacies already moved remain
                ' hidden.
                m_bdsSUseYakkyoku.Filter = "Name Like " & "'%" & Replace(EscapeLikeValue(gccTbxSrcIryouKName.Text), "'", "''") & "%'" & " AND Flg=False"
            Else
                ' An empty search box drops the name condition but keeps hiding the pharmacies
                ' already moved to the right.
                m_bdsSUseYakkyoku.Filter = "Flg=False"
            End If
            dgvSUseYakkyoku.DataSource = m_bdsSUseYakkyoku
        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

#End Region
#End Region

#Region "DB操作"
    ''' <summary>
    ''' 要素を追加または更新する
    ''' </summary>
    Public Async Function PostDataAsync() As Task
        Try

            ShowLoading(Me)
            MakePostData()
            Await Task.Run(Sub()
                               'Send by web api
                               PostArrData(CreateApiUrl(m_strCstApiUrlPostRiyousya), m_clsArrPostMasterData)
                           End Sub)

            HideLoading(Me)

            IsSaved = True

        Catch objException As Exception

            HideLoading(Me)
            Throw New System.Exception(String.Format(My.Resources.CM_X_Exception, "利用者台帳送信"), objException)

        End Try
    End Function

    ''' <summary>
    ''' Fetches a JSON value for today and c_strKikanCode on a worker thread and parses it into a
    ''' GetvaluesData table. It returns Value2 of the first row unchanged, or "" when parsing fails
    ''' or no row comes back.
    ''' </summary>
    Private Async Function MakeNewRiyousyaCDAsync() As Task(Of String)
        Try
            Dim strJson As String

            ShowLoading(Me)
            strJson = ""
            Dim strUrl As String

            Await Task.Run(Sub()
                               Dim strGetDate As String = Date.Now.ToString("yyyyMMdd")
                               strUrl = CreateApiUrl(m_strCstApiUrlGetRiyousyaMaxCD,
                                                    {strGetDate, c_strKikanCode})
                               strJson = GetStrData(strUrl)
                           End Sub)

            HideLoading(Me)

            Dim objDt As PharmaAppS.DSetCommon.GetvaluesDataDataTable = New PharmaAppS.DSetCommon.GetvaluesDataDataTable()
            If SetDatatableDataCommon.SetValuesDt(objDt, strJson) = False Then
                Return ""
            End If

            If objDt.Rows.Count > 0 Then
                Return objDt.Rows(0).Item("Value2")
            Else
                Return ""
            End If

        Catch objException As Exception

            HideLoading(Me)
            Throw New System.Exception(String.Format(My.Resources.CM_X_Exception, "利用者コード最大値の取得"), objException)

        End Try

    End Function

#End Region

    ''' <summary>
    ''' 履歴フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Async Sub DS9011_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try '起動時の処理

            If gccDteBirthDay.Value IsNot Nothing Then
                lblAge.Text = GetAge(gccDteBirthDay.Value, Now)
            End If

            ShowLoading(Me)

            Dim clsKyoshitsus As List(Of StuKyoshitsuInfData) = Nothing

            Await Task.Run(Sub()
                               Dim strUrl As String = CreateApiUrl(m_strCstApiUrlGetKyoshitsu,
                                     {Format(Now, "yyyyMMdd"), c_strKikanCode})

                               clsKyoshitsus = ClsWebApiOfT(Of StuKyoshitsuInfData).GetLstData(strUrl)
                           End Sub)

            HideLoading(Me)

            ' Close does not end this method, so Exit Try skips the rest of the setup once the
            ' dialog is closing.
            If clsKyoshitsus.Count = 0 Then
                ClientModules.CustomMsgBox(My.Resources.AM_W_RoomIsNotRegistered)
                Me.Close()
                Exit Try
            End If


            cmbRoom.DataSource = clsKyoshitsus
            cmbRoom.DisplayMember = "RoomNm"
            cmbRoom.ValueMember = "RoomCD"

            'リストを生成してSet
            Dim objGender As New ArrayList
            ' Each gender entry's Key becomes the SelectedValue sent in strGenCD and its Value is
            ' the text shown.
            objGender.Add(New DictionaryEntry("1", "男"))
            objGender.Add(New DictionaryEntry("2", "女"))

            cmbGender.DataSource = objGender
            cmbGender.DisplayMember = "Value"
            cmbGender.ValueMember = "Key"

            'Instantiate page datatable variables
            MakeDataTable()

            'Instantiate binding sources
            m_bdsYakkyokuInf = New BindingSource
            m_bdsSUseYakkyoku = New BindingSource

            'UI初期化
            If m_enmMode = EnmMode.Add Then
                '自動採番
                tbxCode.Text = Await MakeNewRiyousyaCDAsync()

                'UI初期化
                SetLoadDataToControl("", gccTbxFamilyName, m_dctControl, EnmControlPropetyType.Value)
                SetLoadDataToControl("", gccTbxFirstName, m_dctControl, EnmControlPropetyType.Value)
                SetLoadDataToControl(Nothing, gccDteBirthDay, m_dctControl, EnmControlPropetyType.Value)
                ' Index 0 selects the first room and the first gender as defaults for a new
                ' record.
                SetLoadDataToControl(0, cmbRoom, m_dctControl, EnmControlPropetyType.Index)
                SetLoadDataToControl(0, cmbGender, m_dctControl, EnmControlPropetyType.Index)
                SetLoadDataToControl("", gccTbxFamilyKana, m_dctControl, EnmControlPropetyType.Value)
                SetLoadDataToControl("", gccTbxFirstKana, m_dctControl, EnmControlPropetyType.Value)
                SetLoadDataToControl(False, chkTaikyo, m_dctControl, EnmControlPropetyType.Value)
                SetLoadDataToControl(Nothing, PctFace, m_dctControl, EnmControlPropetyType.Value)
                SetLoadDataToControl("", gccTbxBiko, m_dctControl, EnmControlPropetyType.Value)

            Else
                tbxCode.Text = m_stuRiyousyaDaicho.RiyouCD
                'UI初期化
                SetLoadDataToControl(m_stuRiyousyaDaicho.RiyouMyj, gccTbxFamilyName, m_dctControl, EnmControlPropetyType.Value)
                SetLoadDataToControl(m_stuRiyousyaDaicho.RiyouNme, gccTbxFirstName, m_dctControl, EnmControlPropetyType.Value)
                ' The date is cleared first, so a record with an empty BirthDate shows a blank
                ' date and an empty age.
                SetLoadDataToControl(Nothing, gccDteBirthDay, m_dctControl, EnmControlPropetyType.Value)

                If m_stuRiyousyaDaicho.BirthDate <> "" Then
                    SetLoadDataToControl(ConvdateStringToDate(m_stuRiyousyaDaicho.BirthDate), gccDteBirthDay, m_dctControl, EnmControlPropetyType.Value)
                End If
                SetLoadDataToControl(m_stuRiyousyaDaicho.RoomCD, cmbRoom, m_dctControl, EnmControlPropetyType.Value)
                SetLoadDataToControl(m_stuRiyousyaDaicho.GenCD, cmbGender, m_dctControl, EnmControlPropetyType.Value)


                Dim strKana As String = m_stuRiyousyaDaicho.RiyouKana
                strKana = Replace(strKana, "　", Space(1))
                SetLoadDataToControl("", gccTbxFamilyKana, m_dctControl, EnmControlPropetyType.Value)
                SetLoadDataToControl("", gccTbxFirstKana, m_dctControl, EnmControlPropetyType.Value)

                If ConvStr(strKana, "") <> "" Then
                    Dim arr As String() = strKana.Split(Space(1))
                    If arr.Length = 1 Then
                        SetLoadDataToControl(arr(0), gccTbxFamilyKana, m_dctControl, EnmControlPropetyType.Value)
                    End If
                    If arr.Length > 1 Then
                        SetLoadDataToControl(arr(0), gccTbxFamilyKana, m_dctControl, EnmControlPropetyType.Value)
                        SetLoadDataToControl(arr(1), gccTbxFirstKana, m_dctControl, EnmControlPropetyType.Value)
                    End If
                End If

                SetLoadDataToControl(ConvNumToBoolean(m_stuRiyousyaDaicho.Taikyo), chkTaikyo, m_dctControl, EnmControlPropetyType.Value)
                Dim objConv As New Drawing.ImageConverter
                ' The picture is cleared first, then decoded from Base64 only when the record has
                ' one, so a record without a picture shows an empty box.
                SetLoadDataToControl(Nothing, PctFace, m_dctControl, EnmControlPropetyType.Value)
                If m_stuRiyousyaDaicho.Pict <> "" Then
                    SetLoadDataToControl(objConv.ConvertFrom(System.Convert.FromBase64String((m_stuRiyousyaDaicho.Pict))), PctFace, m_dctControl, EnmControlPropetyType.Value)
                End If
                SetLoadDataToControl(m_stuRiyousyaDaicho.Biko, gccTbxBiko, m_dctControl, EnmControlPropetyType.Value)

                gccTbxFamilyKana.Enabled = True
                gccTbxFirstKana.Enabled = True
            End If

            ' Runs for both modes: linked pharmacies for the code now in tbxCode, then all related
            ' pharmacies, then the grids built from both lists.
            GetSyohoYakkyoku()
            GetKanrenYakkyoku()
            MakeGridDatatable()
            ' Brings the remarks counter up to date with the text loaded into gccTbxBiko.
            UpdateLblWordCnt(gccTbxBiko, gccLblBikoCnt)

            RaiseEvent Loaded(Me, EventArgs.Empty)

        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Validation comes first, then confirmation; a refusal shows the cancelled message and keeps
    ''' the dialog open. The saved message and the close happen only after PostDataAsync completes
    ''' without an exception.
    ''' </summary>
    Private Async Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try

            If CheckPostData() = False Then
                Exit Try
            End If

            If AskMsgBox(My.Resources.CM_C_Save) = False Then
                CustomMsgBox(My.Resources.CM_I_Canceled)
                Exit Try
            End If

            Await PostDataAsync()

            CustomMsgBox(My.Resources.CM_I_Saved)

            Me.Close()

        Catch objException As Exception

            AddExceptionInfo(objException)

            '例外内容の操作ログを出力する
            OutputException(Me, objException)

            Me.Close()

        End Try

    End Sub

End Class
#End Region
