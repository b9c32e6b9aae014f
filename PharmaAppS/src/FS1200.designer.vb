Partial Class FS1200
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblSyohosenCmboTitle As System.Windows.Forms.Label
    Friend WithEvents cmbSyohosenNo As System.Windows.Forms.ComboBox
    Friend WithEvents lblDayChangerArrowR As System.Windows.Forms.Label
    Friend WithEvents lblDayChangerNext As System.Windows.Forms.Label
    Friend WithEvents lblDayChangerDisp As System.Windows.Forms.Label
    Friend WithEvents lblDayChangerArrowL As System.Windows.Forms.Label
    Friend WithEvents lblDayChangerPrev As System.Windows.Forms.Label
    Public WithEvents btnSyohouInput As System.Windows.Forms.Button
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents UscRiyousyaInfo As PharmaLibClient.UscRiyousyaInfo
    Friend WithEvents gccLblRenrakuJikoCnt As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccLblRenrakuJikoStoY_Cnt As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccCalendar As GrapeCity.Win.Calendar.GcCalendar
    Public WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblRenrakuStoY_Title As System.Windows.Forms.Label
    Friend WithEvents lblRenrakuYtoS_Title As System.Windows.Forms.Label
    Friend WithEvents lblRenrakujikoTitle As System.Windows.Forms.Label
    Public WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblTokkijikoY_Title As System.Windows.Forms.Label
    Friend WithEvents gccLblRenrakuJikoYtoS_Cnt As GrapeCity.Win.Buttons.GcLabel
    Friend WithEvents gccNumValidator As GrapeCity.Win.Editors.GcNumberValidator
    Friend WithEvents lblTokkijikoS_Title As System.Windows.Forms.Label
    Friend WithEvents gccTblSyohosenInfo As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents gccTblSyohosenInfoCol01 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents pnlSyohosenInfo2 As System.Windows.Forms.Panel
    Friend WithEvents lblYakuzaishi As System.Windows.Forms.Label
    Friend WithEvents lblYakkyokuNmTitle As System.Windows.Forms.Label
    Friend WithEvents lblYakkyokuTelTitle As System.Windows.Forms.Label
    Friend WithEvents lblYakkyokuNm As System.Windows.Forms.Label
    Friend WithEvents lblYakuzaishiTitle As System.Windows.Forms.Label
    Friend WithEvents lblYakkyokuTel As System.Windows.Forms.Label
    Friend WithEvents pnlSyohosenInfo1 As System.Windows.Forms.Panel
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents lblFukuyoKigen As System.Windows.Forms.Label
    Friend WithEvents lblFukuyoKigenTitle As System.Windows.Forms.Label
    Friend WithEvents lblZanyaku As System.Windows.Forms.Label
    Friend WithEvents lblSyohoubi As System.Windows.Forms.Label
    Friend WithEvents lblSyohouHakkou As System.Windows.Forms.Label
    Friend WithEvents lblZanyakuTitle As System.Windows.Forms.Label
    Friend WithEvents lblSyohoubiTitle As System.Windows.Forms.Label
    Friend WithEvents lblSyohouHakkouTitle As System.Windows.Forms.Label
    Friend WithEvents gccTblSyohosenInfoRow01 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents gccTblSyohosenInfoRow02 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents pnlDayChanger As System.Windows.Forms.Panel
    Friend WithEvents tbxRenrakuJiko As System.Windows.Forms.TextBox
    Friend WithEvents tbxRenrakuJikoStoY As System.Windows.Forms.TextBox
    Friend WithEvents tbxRenrakuJikoYtoS As System.Windows.Forms.TextBox

    Friend WithEvents tbxTokkiJikoS As System.Windows.Forms.TextBox
    Friend WithEvents tbxTokkiJikoY As System.Windows.Forms.TextBox

    Friend WithEvents gccTbl起床時 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn1 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn2 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents TableColumn3 As GrapeCity.Win.Containers.TableColumn
    Friend WithEvents tbr起床時1 As GrapeCity.Win.Containers.TableRow
    Friend WithEvents tbr起床時2 As GrapeCity.Win.Containers.TableRow

    Friend WithEvents chk起床時_止 As CheckBox
    Friend WithEvents chk起床時_済 As CheckBox
    Friend WithEvents gccTbl朝昼夕 As GrapeCity.Win.Containers.GcTableLayoutContainer
    Friend WithEvents TableColumn4 As GrapeCity.Win.Containers.TableColumn
End Class
