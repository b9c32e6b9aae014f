' Builds the prescription list form and fills its list from the loaded prescription records. The
' constructor stores the arguments and maps timing codes to their check boxes. ReLoadDgvDatas runs
' the steps in a fixed order: it can reload from the database, then it builds the list table,
' picks the selected prescription, fills the controls from row 0 and applies the default control
' state. Records are sorted by prescription code and copied into a typed grid table, with flag-4
' records skipped.
Imports PharmaLibClient
Partial Public Class DS1201
    Inherits System.Windows.Forms.Form

#Region "メンバ変数"
    Private m_dctJiten As New Dictionary(Of String, Single)

#End Region

#Region "プロパティ"
    Friend ReadOnly Property isUpdate As Boolean
        Get
            ' Gives read-only access to m_bUpdateFlg for callers in the same assembly.
            Return m_bUpdateFlg
        End Get
    End Property
#End Region

#Region "構築・破棄処理"
    Public Sub New(ByVal strRiyousyaCD As String, ByVal strTaisyoDate As String, Optional ByVal strSyohouNo As String = "")

        Try
            ' The flag is true only while the designer code runs, so code that checks m_bSyokika
            ' can tell setup apart from user actions.
            m_bSyokika = True
            InitializeComponent()
            m_bSyokika = False

            ' 引数の取得
            Me.m_strRiyousyaCD = strRiyousyaCD
            Me.m_strTaisyoDate = strTaisyoDate
            Me.m_strSyohoCD = strSyohouNo

            ' The literal all-nines code is stored as an empty prescription code.
            If strSyohouNo = "99999999999" Then
                Me.m_strSyohoCD = ""
            End If

            ' This map is built after InitializeComponent because the check box fields are created
            ' there. Each two-digit code maps to one check box.
            m_dicChkTeikiNaifuku = New Dictionary(Of String, CheckBox) From {
                {"01", chkTeiki起床時},
                {"11", chkTeiki朝食_前},
                {"12", chkTeiki朝食_後},
                {"13", chkTeiki朝食_間},
                {"14", chkTeiki朝食_直前},
                {"15", chkTeiki朝食_直後},
                {"19", chkTeiki朝食_他},
                {"21", chkTeiki昼食_前},
                {"22", chkTeiki昼食_後},
                {"23", chkTeiki昼食_間},
                {"24", chkTeiki昼食_直前},
                {"25", chkTeiki昼食_直後},
                {"29", chkTeiki昼食_他},
                {"31", chkTeiki夕食_前},
                {"32", chkTeiki夕食_後},
                {"33", chkTeiki夕食_間},
                {"34", chkTeiki夕食_直前},
                {"35", chkTeiki夕食_直後},
                {"39", chkTeiki夕食_他},
                {"41", chkTeiki寝る前},
                {"99", chkTeikiその他}
            }
        Catch ex As Exception
            ' Records the exception details for this form, then a bare Throw rethrows it with its
            ' original stack trace.
            ClientModules.AddCtorExceptionInfo(ex, Me)

            Throw

        End Try
    End Sub
#End Region


#Region "カスタムメソッド"
    ''' <summary>
    ''' 処方一覧の再読込を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReLoadDgvDatas(ByVal v_bReloadDBflg As Boolean)
        ''データグリッドコントロールに対するデフォルト値を設定
        btnSave.Enabled = True


        ' With False, the records already in memory are reused.
        If v_bReloadDBflg Then
            GetFukuyaku1RecordDataFromDatabase()
        End If

        ''選択前処方一覧データテーブルの作成(初回起動時)
        MakeIchiranDataFromDataTable(True)

        ' Runs after the list data is built and before the controls are filled from index 0.
        GetSelectSyohoCD()

        ''一覧用コントロール群にデータテーブルのデータを設定
        SetIchiranControlDataFromDataTable(0)

        ChangeControlPropFromState(GetDefaultState())

    End Sub

    ''' <summary>
    ''' 選択前処方一覧データテーブルの作成
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub MakeIchiranDataFromDataTable(ByVal v_bSyokikaflg As Boolean)
        Try

            ' With True, the existing table is neither cleared nor replaced by the sorted copy.
            ' Only the dictionary step runs.
            If Not v_bSyokikaflg Then
                ''選択前処方一覧データテーブルの初期化
                m_dtbDispSyohou.Rows.Clear()
            End If

            ''利用者台帳データが存在する場合
            If Not m_stuLstRiyousyaDaicho Is Nothing AndAlso m_stuLstRiyousyaDaicho.Count > 0 Then

                Dim ienQuery As IEnumerable(Of PharmaLibGlobal.StuSyohosenInfData) = Me.m_stuLstSyohosenInfData.AsEnumerable()
                ' Sorts by SyohouCD using ClsStringEmptyComparer instead of the default string
                ' order.
                ienQuery = ienQuery.OrderBy(Function(stuSyohosen) stuSyohosen.SyohouCD, New ClsStringEmptyComparer)

                If Not v_bSyokikaflg Then
                    ''処方一覧データテーブルへのデータ設定
                    m_dtbDispSyohou = CopyToGridDataTable(ienQuery)
                End If

                ''選択中の処方から服薬時点に対する辞典の作成
                If Me.m_stuLstSyohosenInfData.Count > 0 Then
                    ' Uses the current m_strSyohoCD, which may be empty after the constructor.
                    MakeFukuyakuJitenDict(m_strSyohoCD)
                End If

            End If

        Catch ex As Exception
            ' Wraps the error in a message from the resource format and keeps the original as the
            ' inner exception.
            Throw New Exception(String.Format(My.Resources.Resources.CM_X_Exception, "一覧表示用データテーブル作成"), ex)
        End Try
    End Sub

    ''' <summary>
    ''' 一覧表示用データテーブルへのデータ設定
    ''' </summary>
    ''' <param name="ienQuery"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CopyToGridDataTable(ByVal ienQuery As IEnumerable(Of PharmaLibGlobal.StuSyohosenInfData)) As DSetIchiran.FS0210_SDataTable
        ''処方一覧データテーブルの生成
        Dim _Dtb処方一覧 As New DSetIchiran.FS0210_SDataTable

        Dim iIndex As Integer
        ''処方一覧データテーブルへのデータ設定
        For Each _drSyohou In ienQuery
            ' Skips records with nFlg 4 and does not advance iIndex, so the No values stay
            ' continuous. For flags 0, 4, 0 the rows get No 1 and 2.
            If _drSyohou.nFlg = 4 Then
            Else
                Dim _drAdd As DSetIchiran.FS0210_SRow

                _drAdd = _Dtb処方一覧.Rows.Add
                _drAdd.No = iIndex + 1
                ' RowNO keeps the source record number, so it can differ from No once a record has
                ' been skipped.
                _drAdd.RowNO = _drSyohou.No
                _drAdd.利用者コード = _drSyohou.RiyouCD
                ' Converts the date with ConvWarekiYear, with both of its flags set to False.
                _drAdd.処方日 = PharmaLibUtility.ConvertFunctions.ConvWarekiYear(_drSyohou.SyohouDate, False, False)
                _drAdd.日数 = _drSyohou.Nisuu
                _drAdd.処方コード = _drSyohou.SyohouCD

                iIndex += 1
            End If
        Next
        ''データテーブルのデータコピー
        Return _Dtb処方一覧
    End Function


#End Region

End Class
