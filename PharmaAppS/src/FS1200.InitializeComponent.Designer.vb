Partial Class FS1200

    'フォームがコンポーネントの一覧をクリーンアップするために Dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' 画面の構成：上段に利用者情報、処方箋の選択、処方入力、日付の切替。
    ''' 左にカレンダーと処方箋情報、中央に服薬時点（起床時、寝る前、その他、朝昼夕×前～他）の済／止と特記事項、
    ''' 右に連絡事項（施設→薬局、薬局→施設、施設内）とメモ、右下に保存と戻る。
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.gccNumValidator = New GrapeCity.Win.Editors.GcNumberValidator(Me.components)
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.UscRiyousyaInfo = New PharmaLibClient.UscRiyousyaInfo()
        Me.lblSyohosenCmboTitle = New System.Windows.Forms.Label()
        Me.cmbSyohosenNo = New System.Windows.Forms.ComboBox()
        Me.btnSyohouInput = New System.Windows.Forms.Button()
        Me.pnlDayChanger = New System.Windows.Forms.Panel()
        Me.lblDayChangerArrowL = New System.Windows.Forms.Label()
        Me.lblDayChangerPrev = New System.Windows.Forms.Label()
        Me.lblDayChangerDisp = New System.Windows.Forms.Label()
        Me.lblDayChangerNext = New System.Windows.Forms.Label()
        Me.lblDayChangerArrowR = New System.Windows.Forms.Label()
        Me.gccCalendar = New GrapeCity.Win.Calendar.GcCalendar()
        Me.gccTblSyohosenInfo = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.gccTblSyohosenInfoCol01 = New GrapeCity.Win.Containers.TableColumn()
        Me.gccTblSyohosenInfoRow01 = New GrapeCity.Win.Containers.TableRow()
        Me.gccTblSyohosenInfoRow02 = New GrapeCity.Win.Containers.TableRow()
        Me.pnlSyohosenInfo1 = New System.Windows.Forms.Panel()
        Me.pnlSyohosenInfo2 = New System.Windows.Forms.Panel()
        Me.lblSyohoubiTitle = New System.Windows.Forms.Label()
        Me.lblSyohoubi = New System.Windows.Forms.Label()
        Me.lblSyohouHakkouTitle = New System.Windows.Forms.Label()
        Me.lblSyohouHakkou = New System.Windows.Forms.Label()
        Me.lblZanyakuTitle = New System.Windows.Forms.Label()
        Me.lblZanyaku = New System.Windows.Forms.Label()
        Me.lblFukuyoKigenTitle = New System.Windows.Forms.Label()
        Me.lblFukuyoKigen = New System.Windows.Forms.Label()
        Me.lblComment = New System.Windows.Forms.Label()
        Me.lblYakkyokuNmTitle = New System.Windows.Forms.Label()
        Me.lblYakkyokuNm = New System.Windows.Forms.Label()
        Me.lblYakkyokuTelTitle = New System.Windows.Forms.Label()
        Me.lblYakkyokuTel = New System.Windows.Forms.Label()
        Me.lblYakuzaishiTitle = New System.Windows.Forms.Label()
        Me.lblYakuzaishi = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gccTbl起床時 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn1 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn2 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn3 = New GrapeCity.Win.Containers.TableColumn()
        Me.tbr起床時1 = New GrapeCity.Win.Containers.TableRow()
        Me.tbr起床時2 = New GrapeCity.Win.Containers.TableRow()
        Me.lbl起床時_済 = New System.Windows.Forms.Label()
        Me.lbl起床時_止 = New System.Windows.Forms.Label()
        Me.lbl起床時 = New System.Windows.Forms.Label()
        Me.chk起床時_済 = New System.Windows.Forms.CheckBox()
        Me.chk起床時_止 = New System.Windows.Forms.CheckBox()
        Me.gccTbl寝る前 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn8 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn9 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn21 = New GrapeCity.Win.Containers.TableColumn()
        Me.tbr寝る前1 = New GrapeCity.Win.Containers.TableRow()
        Me.tbr寝る前2 = New GrapeCity.Win.Containers.TableRow()
        Me.lbl寝る前_済 = New System.Windows.Forms.Label()
        Me.lbl寝る前_止 = New System.Windows.Forms.Label()
        Me.lbl寝る前 = New System.Windows.Forms.Label()
        Me.chk寝る前_済 = New System.Windows.Forms.CheckBox()
        Me.chk寝る前_止 = New System.Windows.Forms.CheckBox()
        Me.gccTblその他 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn22 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn23 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn24 = New GrapeCity.Win.Containers.TableColumn()
        Me.tbrその他1 = New GrapeCity.Win.Containers.TableRow()
        Me.tbrその他2 = New GrapeCity.Win.Containers.TableRow()
        Me.lblその他_済 = New System.Windows.Forms.Label()
        Me.lblその他_止 = New System.Windows.Forms.Label()
        Me.lblその他 = New System.Windows.Forms.Label()
        Me.chkその他_済 = New System.Windows.Forms.CheckBox()
        Me.chkその他_止 = New System.Windows.Forms.CheckBox()
        Me.gccTbl朝昼夕 = New GrapeCity.Win.Containers.GcTableLayoutContainer()
        Me.TableColumn4 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn5 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn6 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn7 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn10 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn11 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn12 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn13 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn14 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn17 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn18 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn19 = New GrapeCity.Win.Containers.TableColumn()
        Me.TableColumn20 = New GrapeCity.Win.Containers.TableColumn()
        Me.tbr朝昼夕1 = New GrapeCity.Win.Containers.TableRow()
        Me.tbr朝昼夕2 = New GrapeCity.Win.Containers.TableRow()
        Me.tbr朝昼夕3 = New GrapeCity.Win.Containers.TableRow()
        Me.tbr朝昼夕4 = New GrapeCity.Win.Containers.TableRow()
        Me.tbr朝昼夕5 = New GrapeCity.Win.Containers.TableRow()
        Me.lbl前 = New System.Windows.Forms.Label()
        Me.lbl前_済 = New System.Windows.Forms.Label()
        Me.lbl前_止 = New System.Windows.Forms.Label()
        Me.lbl直前 = New System.Windows.Forms.Label()
        Me.lbl直前_済 = New System.Windows.Forms.Label()
        Me.lbl直前_止 = New System.Windows.Forms.Label()
        Me.lbl間 = New System.Windows.Forms.Label()
        Me.lbl間_済 = New System.Windows.Forms.Label()
        Me.lbl間_止 = New System.Windows.Forms.Label()
        Me.lbl直後 = New System.Windows.Forms.Label()
        Me.lbl直後_済 = New System.Windows.Forms.Label()
        Me.lbl直後_止 = New System.Windows.Forms.Label()
        Me.lbl後 = New System.Windows.Forms.Label()
        Me.lbl後_済 = New System.Windows.Forms.Label()
        Me.lbl後_止 = New System.Windows.Forms.Label()
        Me.lbl他 = New System.Windows.Forms.Label()
        Me.lbl他_済 = New System.Windows.Forms.Label()
        Me.lbl他_止 = New System.Windows.Forms.Label()
        Me.lbl朝食 = New System.Windows.Forms.Label()
        Me.chk朝食_前_済 = New System.Windows.Forms.CheckBox()
        Me.chk朝食_前_止 = New System.Windows.Forms.CheckBox()
        Me.chk朝食_直前_済 = New System.Windows.Forms.CheckBox()
        Me.chk朝食_直前_止 = New System.Windows.Forms.CheckBox()
        Me.chk朝食_間_済 = New System.Windows.Forms.CheckBox()
        Me.chk朝食_間_止 = New System.Windows.Forms.CheckBox()
        Me.chk朝食_直後_済 = New System.Windows.Forms.CheckBox()
        Me.chk朝食_直後_止 = New System.Windows.Forms.CheckBox()
        Me.chk朝食_後_済 = New System.Windows.Forms.CheckBox()
        Me.chk朝食_後_止 = New System.Windows.Forms.CheckBox()
        Me.chk朝食_他_済 = New System.Windows.Forms.CheckBox()
        Me.chk朝食_他_止 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk昼食_前_済 = New System.Windows.Forms.CheckBox()
        Me.chk昼食_前_止 = New System.Windows.Forms.CheckBox()
        Me.chk昼食_直前_済 = New System.Windows.Forms.CheckBox()
        Me.chk昼食_直前_止 = New System.Windows.Forms.CheckBox()
        Me.chk昼食_間_済 = New System.Windows.Forms.CheckBox()
        Me.chk昼食_間_止 = New System.Windows.Forms.CheckBox()
        Me.chk昼食_直後_済 = New System.Windows.Forms.CheckBox()
        Me.chk昼食_直後_止 = New System.Windows.Forms.CheckBox()
        Me.chk昼食_後_済 = New System.Windows.Forms.CheckBox()
        Me.chk昼食_後_止 = New System.Windows.Forms.CheckBox()
        Me.chk昼食_他_済 = New System.Windows.Forms.CheckBox()
        Me.chk昼食_他_止 = New System.Windows.Forms.CheckBox()
        Me.lbl夕食 = New System.Windows.Forms.Label()
        Me.chk夕食_前_済 = New System.Windows.Forms.CheckBox()
        Me.chk夕食_前_止 = New System.Windows.Forms.CheckBox()
        Me.chk夕食_直前_済 = New System.Windows.Forms.CheckBox()
        Me.chk夕食_直前_止 = New System.Windows.Forms.CheckBox()
        Me.chk夕食_間_済 = New System.Windows.Forms.CheckBox()
        Me.chk夕食_間_止 = New System.Windows.Forms.CheckBox()
        Me.chk夕食_直後_済 = New System.Windows.Forms.CheckBox()
        Me.chk夕食_直後_止 = New System.Windows.Forms.CheckBox()
        Me.chk夕食_後_済 = New System.Windows.Forms.CheckBox()
        Me.chk夕食_後_止 = New System.Windows.Forms.CheckBox()
        Me.chk夕食_他_済 = New System.Windows.Forms.CheckBox()
        Me.chk夕食_他_止 = New System.Windows.Forms.CheckBox()
        Me.lblTokkijikoS_Title = New System.Windows.Forms.Label()
        Me.tbxTokkiJikoS = New System.Windows.Forms.TextBox()
        Me.lblTokkijikoY_Title = New System.Windows.Forms.Label()
        Me.tbxTokkiJikoY = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblRenrakuStoY_Title = New System.Windows.Forms.Label()
        Me.gccLblRenrakuJikoStoY_Cnt = New GrapeCity.Win.Buttons.GcLabel()
        Me.tbxRenrakuJikoStoY = New System.Windows.Forms.TextBox()
        Me.lblRenrakuYtoS_Title = New System.Windows.Forms.Label()
        Me.gccLblRenrakuJikoYtoS_Cnt = New GrapeCity.Win.Buttons.GcLabel()
        Me.tbxRenrakuJikoYtoS = New System.Windows.Forms.TextBox()
        Me.lblRenrakujikoTitle = New System.Windows.Forms.Label()
        Me.gccLblRenrakuJikoCnt = New GrapeCity.Win.Buttons.GcLabel()
        Me.tbxRenrakuJiko = New System.Windows.Forms.TextBox()
        Me.lblMemoTitle = New System.Windows.Forms.Label()
        Me.gccLblMemoCnt = New GrapeCity.Win.Buttons.GcLabel()
        Me.tbxMemo = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.gccTblSyohosenInfo.SuspendLayout()
        Me.pnlSyohosenInfo1.SuspendLayout()
        Me.pnlSyohosenInfo2.SuspendLayout()
        Me.pnlDayChanger.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gccTbl起床時.SuspendLayout()
        Me.gccTbl寝る前.SuspendLayout()
        Me.gccTblその他.SuspendLayout()
        Me.gccTbl朝昼夕.SuspendLayout()
        Me.SuspendLayout()
        'ヘッダー：タイトル、利用者情報、処方箋の選択、処方入力
        Me.lblTitle.Location = New System.Drawing.Point(10, 5)
        Me.lblTitle.Size = New System.Drawing.Size(400, 32)
        Me.lblTitle.Font = New System.Drawing.Font(Me.Font.FontFamily, 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Text = "服薬時点（入居者別）"
        Me.lblTitle.Name = "lblTitle"
        Me.UscRiyousyaInfo.Location = New System.Drawing.Point(10, 42)
        Me.UscRiyousyaInfo.Size = New System.Drawing.Size(377, 87)
        Me.UscRiyousyaInfo.Name = "UscRiyousyaInfo"
        Me.lblSyohosenCmboTitle.Location = New System.Drawing.Point(400, 50)
        Me.lblSyohosenCmboTitle.Size = New System.Drawing.Size(120, 22)
        Me.lblSyohosenCmboTitle.Text = "処方箋"
        Me.lblSyohosenCmboTitle.Name = "lblSyohosenCmboTitle"
        Me.cmbSyohosenNo.Location = New System.Drawing.Point(400, 75)
        Me.cmbSyohosenNo.Size = New System.Drawing.Size(330, 28)
        Me.cmbSyohosenNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSyohosenNo.Name = "cmbSyohosenNo"
        Me.btnSyohouInput.Location = New System.Drawing.Point(745, 68)
        Me.btnSyohouInput.Size = New System.Drawing.Size(130, 40)
        Me.btnSyohouInput.Text = "処方入力"
        Me.btnSyohouInput.Name = "btnSyohouInput"
        '日付の切替（前日／翌日）
        Me.pnlDayChanger.Location = New System.Drawing.Point(900, 68)
        Me.pnlDayChanger.Size = New System.Drawing.Size(430, 40)
        Me.pnlDayChanger.Name = "pnlDayChanger"
        Me.lblDayChangerArrowL.Location = New System.Drawing.Point(0, 5)
        Me.lblDayChangerArrowL.Size = New System.Drawing.Size(30, 30)
        Me.lblDayChangerArrowL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDayChangerArrowL.Text = "◀"
        Me.lblDayChangerArrowL.Name = "lblDayChangerArrowL"
        Me.lblDayChangerPrev.Location = New System.Drawing.Point(30, 5)
        Me.lblDayChangerPrev.Size = New System.Drawing.Size(60, 30)
        Me.lblDayChangerPrev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDayChangerPrev.Text = "前日"
        Me.lblDayChangerPrev.Name = "lblDayChangerPrev"
        Me.lblDayChangerDisp.Location = New System.Drawing.Point(95, 5)
        Me.lblDayChangerDisp.Size = New System.Drawing.Size(240, 30)
        Me.lblDayChangerDisp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDayChangerDisp.Name = "lblDayChangerDisp"
        Me.lblDayChangerNext.Location = New System.Drawing.Point(340, 5)
        Me.lblDayChangerNext.Size = New System.Drawing.Size(60, 30)
        Me.lblDayChangerNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDayChangerNext.Text = "翌日"
        Me.lblDayChangerNext.Name = "lblDayChangerNext"
        Me.lblDayChangerArrowR.Location = New System.Drawing.Point(400, 5)
        Me.lblDayChangerArrowR.Size = New System.Drawing.Size(30, 30)
        Me.lblDayChangerArrowR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDayChangerArrowR.Text = "▶"
        Me.lblDayChangerArrowR.Name = "lblDayChangerArrowR"
        'カレンダーと処方箋情報
        Me.gccCalendar.Location = New System.Drawing.Point(10, 140)
        Me.gccCalendar.Size = New System.Drawing.Size(330, 240)
        Me.gccCalendar.Name = "gccCalendar"
        Me.gccTblSyohosenInfo.Location = New System.Drawing.Point(10, 390)
        Me.gccTblSyohosenInfo.Size = New System.Drawing.Size(330, 260)
        Me.gccTblSyohosenInfo.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.gccTblSyohosenInfoCol01})
        Me.gccTblSyohosenInfo.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.gccTblSyohosenInfoRow01, Me.gccTblSyohosenInfoRow02})
        Me.gccTblSyohosenInfo.Name = "gccTblSyohosenInfo"
        Me.gccTblSyohosenInfoCol01.SizeType = System.Windows.Forms.SizeType.Percent
        Me.gccTblSyohosenInfoCol01.Width = 100.0!
        Me.gccTblSyohosenInfoRow01.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.gccTblSyohosenInfoRow01.Height = 170.0!
        Me.gccTblSyohosenInfoRow02.SizeType = System.Windows.Forms.SizeType.Percent
        Me.gccTblSyohosenInfoRow02.Height = 100.0!
        Me.pnlSyohosenInfo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSyohosenInfo1.Name = "pnlSyohosenInfo1"
        Me.pnlSyohosenInfo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSyohosenInfo2.Name = "pnlSyohosenInfo2"
        Me.lblSyohoubiTitle.Location = New System.Drawing.Point(2, 2)
        Me.lblSyohoubiTitle.Size = New System.Drawing.Size(90, 24)
        Me.lblSyohoubiTitle.Text = "処方日"
        Me.lblSyohoubiTitle.Name = "lblSyohoubiTitle"
        Me.lblSyohoubi.Location = New System.Drawing.Point(95, 2)
        Me.lblSyohoubi.Size = New System.Drawing.Size(225, 24)
        Me.lblSyohoubi.Name = "lblSyohoubi"
        Me.lblSyohouHakkouTitle.Location = New System.Drawing.Point(2, 28)
        Me.lblSyohouHakkouTitle.Size = New System.Drawing.Size(90, 24)
        Me.lblSyohouHakkouTitle.Text = "発行日"
        Me.lblSyohouHakkouTitle.Name = "lblSyohouHakkouTitle"
        Me.lblSyohouHakkou.Location = New System.Drawing.Point(95, 28)
        Me.lblSyohouHakkou.Size = New System.Drawing.Size(225, 24)
        Me.lblSyohouHakkou.Name = "lblSyohouHakkou"
        Me.lblZanyakuTitle.Location = New System.Drawing.Point(2, 54)
        Me.lblZanyakuTitle.Size = New System.Drawing.Size(90, 24)
        Me.lblZanyakuTitle.Text = "残薬"
        Me.lblZanyakuTitle.Name = "lblZanyakuTitle"
        Me.lblZanyaku.Location = New System.Drawing.Point(95, 54)
        Me.lblZanyaku.Size = New System.Drawing.Size(225, 24)
        Me.lblZanyaku.Name = "lblZanyaku"
        Me.lblFukuyoKigenTitle.Location = New System.Drawing.Point(2, 80)
        Me.lblFukuyoKigenTitle.Size = New System.Drawing.Size(90, 24)
        Me.lblFukuyoKigenTitle.Text = "服用期限"
        Me.lblFukuyoKigenTitle.Name = "lblFukuyoKigenTitle"
        Me.lblFukuyoKigen.Location = New System.Drawing.Point(95, 80)
        Me.lblFukuyoKigen.Size = New System.Drawing.Size(225, 24)
        Me.lblFukuyoKigen.Name = "lblFukuyoKigen"
        Me.lblComment.Location = New System.Drawing.Point(2, 106)
        Me.lblComment.Size = New System.Drawing.Size(318, 60)
        Me.lblComment.Name = "lblComment"
        Me.lblYakkyokuNmTitle.Location = New System.Drawing.Point(2, 2)
        Me.lblYakkyokuNmTitle.Size = New System.Drawing.Size(90, 24)
        Me.lblYakkyokuNmTitle.Text = "薬局"
        Me.lblYakkyokuNmTitle.Name = "lblYakkyokuNmTitle"
        Me.lblYakkyokuNm.Location = New System.Drawing.Point(95, 2)
        Me.lblYakkyokuNm.Size = New System.Drawing.Size(225, 24)
        Me.lblYakkyokuNm.Name = "lblYakkyokuNm"
        Me.lblYakkyokuTelTitle.Location = New System.Drawing.Point(2, 28)
        Me.lblYakkyokuTelTitle.Size = New System.Drawing.Size(90, 24)
        Me.lblYakkyokuTelTitle.Text = "電話"
        Me.lblYakkyokuTelTitle.Name = "lblYakkyokuTelTitle"
        Me.lblYakkyokuTel.Location = New System.Drawing.Point(95, 28)
        Me.lblYakkyokuTel.Size = New System.Drawing.Size(225, 24)
        Me.lblYakkyokuTel.Name = "lblYakkyokuTel"
        Me.lblYakuzaishiTitle.Location = New System.Drawing.Point(2, 54)
        Me.lblYakuzaishiTitle.Size = New System.Drawing.Size(90, 24)
        Me.lblYakuzaishiTitle.Text = "薬剤師"
        Me.lblYakuzaishiTitle.Name = "lblYakuzaishiTitle"
        Me.lblYakuzaishi.Location = New System.Drawing.Point(95, 54)
        Me.lblYakuzaishi.Size = New System.Drawing.Size(225, 24)
        Me.lblYakuzaishi.Name = "lblYakuzaishi"
        '服薬時点：各時点の済／止
        Me.Panel1.Location = New System.Drawing.Point(350, 140)
        Me.Panel1.Size = New System.Drawing.Size(550, 230)
        Me.Panel1.Name = "Panel1"
        Me.gccTbl起床時.Location = New System.Drawing.Point(0, 0)
        Me.gccTbl起床時.Size = New System.Drawing.Size(164, 57)
        Me.gccTbl起床時.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.gccTbl起床時.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn1, Me.TableColumn2, Me.TableColumn3})
        Me.gccTbl起床時.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.tbr起床時1, Me.tbr起床時2})
        Me.gccTbl起床時.Name = "gccTbl起床時"
        Me.TableColumn1.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn1.Width = 80.0!
        Me.TableColumn2.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn2.Width = 40.0!
        Me.TableColumn3.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn3.Width = 40.0!
        Me.tbr起床時1.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.tbr起床時1.Height = 24.0!
        Me.tbr起床時2.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.tbr起床時2.Height = 30.0!
        Me.lbl起床時_済.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl起床時_済.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl起床時_済.Text = "済"
        Me.lbl起床時_済.Name = "lbl起床時_済"
        Me.lbl起床時_止.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl起床時_止.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl起床時_止.Text = "止"
        Me.lbl起床時_止.Name = "lbl起床時_止"
        Me.lbl起床時.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl起床時.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl起床時.Text = "起床時"
        Me.lbl起床時.Name = "lbl起床時"
        Me.chk起床時_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk起床時_済.Size = New System.Drawing.Size(18, 18)
        Me.chk起床時_済.Name = "chk起床時_済"
        Me.chk起床時_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk起床時_止.Size = New System.Drawing.Size(18, 18)
        Me.chk起床時_止.Name = "chk起床時_止"
        Me.gccTbl寝る前.Location = New System.Drawing.Point(180, 0)
        Me.gccTbl寝る前.Size = New System.Drawing.Size(164, 57)
        Me.gccTbl寝る前.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.gccTbl寝る前.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn8, Me.TableColumn9, Me.TableColumn21})
        Me.gccTbl寝る前.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.tbr寝る前1, Me.tbr寝る前2})
        Me.gccTbl寝る前.Name = "gccTbl寝る前"
        Me.TableColumn8.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn8.Width = 80.0!
        Me.TableColumn9.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn9.Width = 40.0!
        Me.TableColumn21.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn21.Width = 40.0!
        Me.tbr寝る前1.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.tbr寝る前1.Height = 24.0!
        Me.tbr寝る前2.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.tbr寝る前2.Height = 30.0!
        Me.lbl寝る前_済.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl寝る前_済.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl寝る前_済.Text = "済"
        Me.lbl寝る前_済.Name = "lbl寝る前_済"
        Me.lbl寝る前_止.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl寝る前_止.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl寝る前_止.Text = "止"
        Me.lbl寝る前_止.Name = "lbl寝る前_止"
        Me.lbl寝る前.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl寝る前.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl寝る前.Text = "寝る前"
        Me.lbl寝る前.Name = "lbl寝る前"
        Me.chk寝る前_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk寝る前_済.Size = New System.Drawing.Size(18, 18)
        Me.chk寝る前_済.Name = "chk寝る前_済"
        Me.chk寝る前_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk寝る前_止.Size = New System.Drawing.Size(18, 18)
        Me.chk寝る前_止.Name = "chk寝る前_止"
        Me.gccTblその他.Location = New System.Drawing.Point(360, 0)
        Me.gccTblその他.Size = New System.Drawing.Size(164, 57)
        Me.gccTblその他.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.gccTblその他.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn22, Me.TableColumn23, Me.TableColumn24})
        Me.gccTblその他.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.tbrその他1, Me.tbrその他2})
        Me.gccTblその他.Name = "gccTblその他"
        Me.TableColumn22.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn22.Width = 80.0!
        Me.TableColumn23.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn23.Width = 40.0!
        Me.TableColumn24.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn24.Width = 40.0!
        Me.tbrその他1.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.tbrその他1.Height = 24.0!
        Me.tbrその他2.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.tbrその他2.Height = 30.0!
        Me.lblその他_済.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblその他_済.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblその他_済.Text = "済"
        Me.lblその他_済.Name = "lblその他_済"
        Me.lblその他_止.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblその他_止.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblその他_止.Text = "止"
        Me.lblその他_止.Name = "lblその他_止"
        Me.lblその他.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblその他.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblその他.Text = "その他"
        Me.lblその他.Name = "lblその他"
        Me.chkその他_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkその他_済.Size = New System.Drawing.Size(18, 18)
        Me.chkその他_済.Name = "chkその他_済"
        Me.chkその他_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkその他_止.Size = New System.Drawing.Size(18, 18)
        Me.chkその他_止.Name = "chkその他_止"
        Me.gccTbl朝昼夕.Location = New System.Drawing.Point(0, 64)
        Me.gccTbl朝昼夕.Size = New System.Drawing.Size(550, 144)
        Me.gccTbl朝昼夕.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.gccTbl朝昼夕.Columns.AddRange(New GrapeCity.Win.Containers.TableColumn() {Me.TableColumn4, Me.TableColumn5, Me.TableColumn6, Me.TableColumn7, Me.TableColumn10, Me.TableColumn11, Me.TableColumn12, Me.TableColumn13, Me.TableColumn14, Me.TableColumn17, Me.TableColumn18, Me.TableColumn19, Me.TableColumn20})
        Me.gccTbl朝昼夕.Rows.AddRange(New GrapeCity.Win.Containers.TableRow() {Me.tbr朝昼夕1, Me.tbr朝昼夕2, Me.tbr朝昼夕3, Me.tbr朝昼夕4, Me.tbr朝昼夕5})
        Me.gccTbl朝昼夕.Name = "gccTbl朝昼夕"
        Me.TableColumn4.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn4.Width = 80.0!
        Me.TableColumn5.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn5.Width = 38.0!
        Me.TableColumn6.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn6.Width = 38.0!
        Me.TableColumn7.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn7.Width = 38.0!
        Me.TableColumn10.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn10.Width = 38.0!
        Me.TableColumn11.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn11.Width = 38.0!
        Me.TableColumn12.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn12.Width = 38.0!
        Me.TableColumn13.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn13.Width = 38.0!
        Me.TableColumn14.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn14.Width = 38.0!
        Me.TableColumn17.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn17.Width = 38.0!
        Me.TableColumn18.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn18.Width = 38.0!
        Me.TableColumn19.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn19.Width = 38.0!
        Me.TableColumn20.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.TableColumn20.Width = 38.0!
        Me.tbr朝昼夕1.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.tbr朝昼夕1.Height = 24.0!
        Me.tbr朝昼夕2.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.tbr朝昼夕2.Height = 24.0!
        Me.tbr朝昼夕3.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.tbr朝昼夕3.Height = 30.0!
        Me.tbr朝昼夕4.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.tbr朝昼夕4.Height = 30.0!
        Me.tbr朝昼夕5.SizeType = System.Windows.Forms.SizeType.Absolute
        Me.tbr朝昼夕5.Height = 30.0!
        Me.lbl前.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl前.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl前.Text = "前"
        Me.lbl前.Name = "lbl前"
        Me.gccTbl朝昼夕.SetColumnSpan(Me.lbl前, 2)
        Me.lbl前_済.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl前_済.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl前_済.Text = "済"
        Me.lbl前_済.Name = "lbl前_済"
        Me.lbl前_止.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl前_止.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl前_止.Text = "止"
        Me.lbl前_止.Name = "lbl前_止"
        Me.lbl直前.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl直前.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl直前.Text = "直前"
        Me.lbl直前.Name = "lbl直前"
        Me.gccTbl朝昼夕.SetColumnSpan(Me.lbl直前, 2)
        Me.lbl直前_済.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl直前_済.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl直前_済.Text = "済"
        Me.lbl直前_済.Name = "lbl直前_済"
        Me.lbl直前_止.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl直前_止.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl直前_止.Text = "止"
        Me.lbl直前_止.Name = "lbl直前_止"
        Me.lbl間.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl間.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl間.Text = "間"
        Me.lbl間.Name = "lbl間"
        Me.gccTbl朝昼夕.SetColumnSpan(Me.lbl間, 2)
        Me.lbl間_済.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl間_済.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl間_済.Text = "済"
        Me.lbl間_済.Name = "lbl間_済"
        Me.lbl間_止.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl間_止.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl間_止.Text = "止"
        Me.lbl間_止.Name = "lbl間_止"
        Me.lbl直後.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl直後.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl直後.Text = "直後"
        Me.lbl直後.Name = "lbl直後"
        Me.gccTbl朝昼夕.SetColumnSpan(Me.lbl直後, 2)
        Me.lbl直後_済.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl直後_済.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl直後_済.Text = "済"
        Me.lbl直後_済.Name = "lbl直後_済"
        Me.lbl直後_止.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl直後_止.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl直後_止.Text = "止"
        Me.lbl直後_止.Name = "lbl直後_止"
        Me.lbl後.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl後.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl後.Text = "後"
        Me.lbl後.Name = "lbl後"
        Me.gccTbl朝昼夕.SetColumnSpan(Me.lbl後, 2)
        Me.lbl後_済.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl後_済.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl後_済.Text = "済"
        Me.lbl後_済.Name = "lbl後_済"
        Me.lbl後_止.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl後_止.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl後_止.Text = "止"
        Me.lbl後_止.Name = "lbl後_止"
        Me.lbl他.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl他.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl他.Text = "他"
        Me.lbl他.Name = "lbl他"
        Me.gccTbl朝昼夕.SetColumnSpan(Me.lbl他, 2)
        Me.lbl他_済.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl他_済.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl他_済.Text = "済"
        Me.lbl他_済.Name = "lbl他_済"
        Me.lbl他_止.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl他_止.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl他_止.Text = "止"
        Me.lbl他_止.Name = "lbl他_止"
        Me.lbl朝食.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl朝食.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl朝食.Text = "朝食"
        Me.lbl朝食.Name = "lbl朝食"
        Me.chk朝食_前_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_前_済.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_前_済.Name = "chk朝食_前_済"
        Me.chk朝食_前_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_前_止.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_前_止.Name = "chk朝食_前_止"
        Me.chk朝食_直前_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_直前_済.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_直前_済.Name = "chk朝食_直前_済"
        Me.chk朝食_直前_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_直前_止.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_直前_止.Name = "chk朝食_直前_止"
        Me.chk朝食_間_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_間_済.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_間_済.Name = "chk朝食_間_済"
        Me.chk朝食_間_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_間_止.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_間_止.Name = "chk朝食_間_止"
        Me.chk朝食_直後_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_直後_済.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_直後_済.Name = "chk朝食_直後_済"
        Me.chk朝食_直後_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_直後_止.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_直後_止.Name = "chk朝食_直後_止"
        Me.chk朝食_後_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_後_済.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_後_済.Name = "chk朝食_後_済"
        Me.chk朝食_後_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_後_止.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_後_止.Name = "chk朝食_後_止"
        Me.chk朝食_他_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_他_済.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_他_済.Name = "chk朝食_他_済"
        Me.chk朝食_他_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk朝食_他_止.Size = New System.Drawing.Size(18, 18)
        Me.chk朝食_他_止.Name = "chk朝食_他_止"
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Text = "昼食"
        Me.Label1.Name = "Label1"
        Me.chk昼食_前_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_前_済.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_前_済.Name = "chk昼食_前_済"
        Me.chk昼食_前_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_前_止.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_前_止.Name = "chk昼食_前_止"
        Me.chk昼食_直前_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_直前_済.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_直前_済.Name = "chk昼食_直前_済"
        Me.chk昼食_直前_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_直前_止.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_直前_止.Name = "chk昼食_直前_止"
        Me.chk昼食_間_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_間_済.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_間_済.Name = "chk昼食_間_済"
        Me.chk昼食_間_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_間_止.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_間_止.Name = "chk昼食_間_止"
        Me.chk昼食_直後_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_直後_済.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_直後_済.Name = "chk昼食_直後_済"
        Me.chk昼食_直後_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_直後_止.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_直後_止.Name = "chk昼食_直後_止"
        Me.chk昼食_後_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_後_済.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_後_済.Name = "chk昼食_後_済"
        Me.chk昼食_後_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_後_止.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_後_止.Name = "chk昼食_後_止"
        Me.chk昼食_他_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_他_済.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_他_済.Name = "chk昼食_他_済"
        Me.chk昼食_他_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk昼食_他_止.Size = New System.Drawing.Size(18, 18)
        Me.chk昼食_他_止.Name = "chk昼食_他_止"
        Me.lbl夕食.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl夕食.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl夕食.Text = "夕食"
        Me.lbl夕食.Name = "lbl夕食"
        Me.chk夕食_前_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_前_済.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_前_済.Name = "chk夕食_前_済"
        Me.chk夕食_前_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_前_止.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_前_止.Name = "chk夕食_前_止"
        Me.chk夕食_直前_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_直前_済.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_直前_済.Name = "chk夕食_直前_済"
        Me.chk夕食_直前_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_直前_止.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_直前_止.Name = "chk夕食_直前_止"
        Me.chk夕食_間_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_間_済.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_間_済.Name = "chk夕食_間_済"
        Me.chk夕食_間_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_間_止.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_間_止.Name = "chk夕食_間_止"
        Me.chk夕食_直後_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_直後_済.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_直後_済.Name = "chk夕食_直後_済"
        Me.chk夕食_直後_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_直後_止.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_直後_止.Name = "chk夕食_直後_止"
        Me.chk夕食_後_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_後_済.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_後_済.Name = "chk夕食_後_済"
        Me.chk夕食_後_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_後_止.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_後_止.Name = "chk夕食_後_止"
        Me.chk夕食_他_済.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_他_済.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_他_済.Name = "chk夕食_他_済"
        Me.chk夕食_他_止.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chk夕食_他_止.Size = New System.Drawing.Size(18, 18)
        Me.chk夕食_他_止.Name = "chk夕食_他_止"
        '特記事項（施設／薬局）
        Me.lblTokkijikoS_Title.Location = New System.Drawing.Point(350, 380)
        Me.lblTokkijikoS_Title.Size = New System.Drawing.Size(200, 22)
        Me.lblTokkijikoS_Title.Text = "特記事項（施設）"
        Me.lblTokkijikoS_Title.Name = "lblTokkijikoS_Title"
        Me.tbxTokkiJikoS.Location = New System.Drawing.Point(350, 404)
        Me.tbxTokkiJikoS.Size = New System.Drawing.Size(270, 120)
        Me.tbxTokkiJikoS.Multiline = True
        Me.tbxTokkiJikoS.MaxLength = 400
        Me.tbxTokkiJikoS.Name = "tbxTokkiJikoS"
        Me.lblTokkijikoY_Title.Location = New System.Drawing.Point(630, 380)
        Me.lblTokkijikoY_Title.Size = New System.Drawing.Size(200, 22)
        Me.lblTokkijikoY_Title.Text = "特記事項（薬局）"
        Me.lblTokkijikoY_Title.Name = "lblTokkijikoY_Title"
        Me.tbxTokkiJikoY.Location = New System.Drawing.Point(630, 404)
        Me.tbxTokkiJikoY.Size = New System.Drawing.Size(270, 120)
        Me.tbxTokkiJikoY.Multiline = True
        Me.tbxTokkiJikoY.MaxLength = 400
        Me.tbxTokkiJikoY.Name = "tbxTokkiJikoY"
        '連絡事項とメモ（右上に残り文字数）
        Me.Panel2.Location = New System.Drawing.Point(910, 140)
        Me.Panel2.Size = New System.Drawing.Size(420, 450)
        Me.Panel2.Name = "Panel2"
        Me.lblRenrakuStoY_Title.Location = New System.Drawing.Point(0, 0)
        Me.lblRenrakuStoY_Title.Size = New System.Drawing.Size(300, 22)
        Me.lblRenrakuStoY_Title.Text = "連絡事項（施設→薬局）"
        Me.lblRenrakuStoY_Title.Name = "lblRenrakuStoY_Title"
        Me.gccLblRenrakuJikoStoY_Cnt.Location = New System.Drawing.Point(280, 0)
        Me.gccLblRenrakuJikoStoY_Cnt.Size = New System.Drawing.Size(140, 20)
        Me.gccLblRenrakuJikoStoY_Cnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.gccLblRenrakuJikoStoY_Cnt.Name = "gccLblRenrakuJikoStoY_Cnt"
        Me.tbxRenrakuJikoStoY.Location = New System.Drawing.Point(0, 24)
        Me.tbxRenrakuJikoStoY.Size = New System.Drawing.Size(420, 84)
        Me.tbxRenrakuJikoStoY.Multiline = True
        Me.tbxRenrakuJikoStoY.MaxLength = 200
        Me.tbxRenrakuJikoStoY.Name = "tbxRenrakuJikoStoY"
        Me.lblRenrakuYtoS_Title.Location = New System.Drawing.Point(0, 112)
        Me.lblRenrakuYtoS_Title.Size = New System.Drawing.Size(300, 22)
        Me.lblRenrakuYtoS_Title.Text = "連絡事項（薬局→施設）"
        Me.lblRenrakuYtoS_Title.Name = "lblRenrakuYtoS_Title"
        Me.gccLblRenrakuJikoYtoS_Cnt.Location = New System.Drawing.Point(280, 112)
        Me.gccLblRenrakuJikoYtoS_Cnt.Size = New System.Drawing.Size(140, 20)
        Me.gccLblRenrakuJikoYtoS_Cnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.gccLblRenrakuJikoYtoS_Cnt.Name = "gccLblRenrakuJikoYtoS_Cnt"
        Me.tbxRenrakuJikoYtoS.Location = New System.Drawing.Point(0, 136)
        Me.tbxRenrakuJikoYtoS.Size = New System.Drawing.Size(420, 84)
        Me.tbxRenrakuJikoYtoS.Multiline = True
        Me.tbxRenrakuJikoYtoS.MaxLength = 200
        Me.tbxRenrakuJikoYtoS.ReadOnly = True
        Me.tbxRenrakuJikoYtoS.Name = "tbxRenrakuJikoYtoS"
        Me.lblRenrakujikoTitle.Location = New System.Drawing.Point(0, 224)
        Me.lblRenrakujikoTitle.Size = New System.Drawing.Size(300, 22)
        Me.lblRenrakujikoTitle.Text = "施設内連絡事項"
        Me.lblRenrakujikoTitle.Name = "lblRenrakujikoTitle"
        Me.gccLblRenrakuJikoCnt.Location = New System.Drawing.Point(280, 224)
        Me.gccLblRenrakuJikoCnt.Size = New System.Drawing.Size(140, 20)
        Me.gccLblRenrakuJikoCnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.gccLblRenrakuJikoCnt.Name = "gccLblRenrakuJikoCnt"
        Me.tbxRenrakuJiko.Location = New System.Drawing.Point(0, 248)
        Me.tbxRenrakuJiko.Size = New System.Drawing.Size(420, 84)
        Me.tbxRenrakuJiko.Multiline = True
        Me.tbxRenrakuJiko.MaxLength = 200
        Me.tbxRenrakuJiko.Name = "tbxRenrakuJiko"
        Me.lblMemoTitle.Location = New System.Drawing.Point(0, 336)
        Me.lblMemoTitle.Size = New System.Drawing.Size(300, 22)
        Me.lblMemoTitle.Text = "メモ"
        Me.lblMemoTitle.Name = "lblMemoTitle"
        Me.gccLblMemoCnt.Location = New System.Drawing.Point(280, 336)
        Me.gccLblMemoCnt.Size = New System.Drawing.Size(140, 20)
        Me.gccLblMemoCnt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.gccLblMemoCnt.Name = "gccLblMemoCnt"
        Me.tbxMemo.Location = New System.Drawing.Point(0, 360)
        Me.tbxMemo.Size = New System.Drawing.Size(420, 84)
        Me.tbxMemo.Multiline = True
        Me.tbxMemo.MaxLength = 200
        Me.tbxMemo.Name = "tbxMemo"
        'ボタン
        Me.btnSave.Location = New System.Drawing.Point(1090, 600)
        Me.btnSave.Size = New System.Drawing.Size(115, 45)
        Me.btnSave.Text = "保存"
        Me.btnSave.Name = "btnSave"
        Me.btnBack.Location = New System.Drawing.Point(1215, 600)
        Me.btnBack.Size = New System.Drawing.Size(115, 45)
        Me.btnBack.Text = "戻る"
        Me.btnBack.Name = "btnBack"
        Me.pnlDayChanger.Controls.Add(Me.lblDayChangerArrowL)
        Me.pnlDayChanger.Controls.Add(Me.lblDayChangerPrev)
        Me.pnlDayChanger.Controls.Add(Me.lblDayChangerDisp)
        Me.pnlDayChanger.Controls.Add(Me.lblDayChangerNext)
        Me.pnlDayChanger.Controls.Add(Me.lblDayChangerArrowR)
        Me.gccTblSyohosenInfo.Controls.Add(Me.pnlSyohosenInfo1, 0, 0)
        Me.gccTblSyohosenInfo.Controls.Add(Me.pnlSyohosenInfo2, 0, 1)
        Me.pnlSyohosenInfo1.Controls.Add(Me.lblSyohoubiTitle)
        Me.pnlSyohosenInfo1.Controls.Add(Me.lblSyohoubi)
        Me.pnlSyohosenInfo1.Controls.Add(Me.lblSyohouHakkouTitle)
        Me.pnlSyohosenInfo1.Controls.Add(Me.lblSyohouHakkou)
        Me.pnlSyohosenInfo1.Controls.Add(Me.lblZanyakuTitle)
        Me.pnlSyohosenInfo1.Controls.Add(Me.lblZanyaku)
        Me.pnlSyohosenInfo1.Controls.Add(Me.lblFukuyoKigenTitle)
        Me.pnlSyohosenInfo1.Controls.Add(Me.lblFukuyoKigen)
        Me.pnlSyohosenInfo1.Controls.Add(Me.lblComment)
        Me.pnlSyohosenInfo2.Controls.Add(Me.lblYakkyokuNmTitle)
        Me.pnlSyohosenInfo2.Controls.Add(Me.lblYakkyokuNm)
        Me.pnlSyohosenInfo2.Controls.Add(Me.lblYakkyokuTelTitle)
        Me.pnlSyohosenInfo2.Controls.Add(Me.lblYakkyokuTel)
        Me.pnlSyohosenInfo2.Controls.Add(Me.lblYakuzaishiTitle)
        Me.pnlSyohosenInfo2.Controls.Add(Me.lblYakuzaishi)
        Me.Panel1.Controls.Add(Me.gccTbl起床時)
        Me.Panel1.Controls.Add(Me.gccTbl寝る前)
        Me.Panel1.Controls.Add(Me.gccTblその他)
        Me.Panel1.Controls.Add(Me.gccTbl朝昼夕)
        Me.gccTbl起床時.Controls.Add(Me.lbl起床時_済, 1, 0)
        Me.gccTbl起床時.Controls.Add(Me.lbl起床時_止, 2, 0)
        Me.gccTbl起床時.Controls.Add(Me.lbl起床時, 0, 1)
        Me.gccTbl起床時.Controls.Add(Me.chk起床時_済, 1, 1)
        Me.gccTbl起床時.Controls.Add(Me.chk起床時_止, 2, 1)
        Me.gccTbl寝る前.Controls.Add(Me.lbl寝る前_済, 1, 0)
        Me.gccTbl寝る前.Controls.Add(Me.lbl寝る前_止, 2, 0)
        Me.gccTbl寝る前.Controls.Add(Me.lbl寝る前, 0, 1)
        Me.gccTbl寝る前.Controls.Add(Me.chk寝る前_済, 1, 1)
        Me.gccTbl寝る前.Controls.Add(Me.chk寝る前_止, 2, 1)
        Me.gccTblその他.Controls.Add(Me.lblその他_済, 1, 0)
        Me.gccTblその他.Controls.Add(Me.lblその他_止, 2, 0)
        Me.gccTblその他.Controls.Add(Me.lblその他, 0, 1)
        Me.gccTblその他.Controls.Add(Me.chkその他_済, 1, 1)
        Me.gccTblその他.Controls.Add(Me.chkその他_止, 2, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl前, 1, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl前_済, 1, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl前_止, 2, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl直前, 3, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl直前_済, 3, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl直前_止, 4, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl間, 5, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl間_済, 5, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl間_止, 6, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl直後, 7, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl直後_済, 7, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl直後_止, 8, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl後, 9, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl後_済, 9, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl後_止, 10, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl他, 11, 0)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl他_済, 11, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl他_止, 12, 1)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl朝食, 0, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_前_済, 1, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_前_止, 2, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_直前_済, 3, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_直前_止, 4, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_間_済, 5, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_間_止, 6, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_直後_済, 7, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_直後_止, 8, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_後_済, 9, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_後_止, 10, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_他_済, 11, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk朝食_他_止, 12, 2)
        Me.gccTbl朝昼夕.Controls.Add(Me.Label1, 0, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_前_済, 1, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_前_止, 2, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_直前_済, 3, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_直前_止, 4, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_間_済, 5, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_間_止, 6, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_直後_済, 7, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_直後_止, 8, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_後_済, 9, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_後_止, 10, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_他_済, 11, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk昼食_他_止, 12, 3)
        Me.gccTbl朝昼夕.Controls.Add(Me.lbl夕食, 0, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_前_済, 1, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_前_止, 2, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_直前_済, 3, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_直前_止, 4, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_間_済, 5, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_間_止, 6, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_直後_済, 7, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_直後_止, 8, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_後_済, 9, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_後_止, 10, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_他_済, 11, 4)
        Me.gccTbl朝昼夕.Controls.Add(Me.chk夕食_他_止, 12, 4)
        Me.Panel2.Controls.Add(Me.lblRenrakuStoY_Title)
        Me.Panel2.Controls.Add(Me.gccLblRenrakuJikoStoY_Cnt)
        Me.Panel2.Controls.Add(Me.tbxRenrakuJikoStoY)
        Me.Panel2.Controls.Add(Me.lblRenrakuYtoS_Title)
        Me.Panel2.Controls.Add(Me.gccLblRenrakuJikoYtoS_Cnt)
        Me.Panel2.Controls.Add(Me.tbxRenrakuJikoYtoS)
        Me.Panel2.Controls.Add(Me.lblRenrakujikoTitle)
        Me.Panel2.Controls.Add(Me.gccLblRenrakuJikoCnt)
        Me.Panel2.Controls.Add(Me.tbxRenrakuJiko)
        Me.Panel2.Controls.Add(Me.lblMemoTitle)
        Me.Panel2.Controls.Add(Me.gccLblMemoCnt)
        Me.Panel2.Controls.Add(Me.tbxMemo)
        'FS1200
        Me.ClientSize = New System.Drawing.Size(1340, 661)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.UscRiyousyaInfo)
        Me.Controls.Add(Me.lblSyohosenCmboTitle)
        Me.Controls.Add(Me.cmbSyohosenNo)
        Me.Controls.Add(Me.btnSyohouInput)
        Me.Controls.Add(Me.pnlDayChanger)
        Me.Controls.Add(Me.gccCalendar)
        Me.Controls.Add(Me.gccTblSyohosenInfo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTokkijikoS_Title)
        Me.Controls.Add(Me.tbxTokkiJikoS)
        Me.Controls.Add(Me.lblTokkijikoY_Title)
        Me.Controls.Add(Me.tbxTokkiJikoY)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBack)
        Me.Name = "FS1200"
        Me.Text = "服薬時点（入居者別）"
        Me.gccTbl朝昼夕.ResumeLayout(False)
        Me.gccTblその他.ResumeLayout(False)
        Me.gccTbl寝る前.ResumeLayout(False)
        Me.gccTbl起床時.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlDayChanger.ResumeLayout(False)
        Me.pnlSyohosenInfo2.ResumeLayout(False)
        Me.pnlSyohosenInfo1.ResumeLayout(False)
        Me.gccTblSyohosenInfo.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
