Imports Xunit
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports GrapeCity.Win.Editors

''' <summary>003 ClientFunctions：SetLoadDataToControl で読み込んだ値と CheckInputUpdate の変更判定</summary>
Public Class InputUpdateTests

    <Theory>
    <InlineData("TextBox")>
    <InlineData("GcTextBox")>
    <InlineData("GcDate")>
    <InlineData("GcNumber")>
    <InlineData("CheckBox")>
    <InlineData("GcCheckBox")>
    <InlineData("ComboBoxValue")>
    <InlineData("ComboBoxIndex")>
    <InlineData("ComboBoxText")>
    <InlineData("PictureBox")>
    Public Sub CheckInputUpdate_NoChangeAfterLoadThenChangeAfterEdit(strKind As String)
        ' Each case builds one control, the value to load into it, and the property kind passed to
        ' SetLoadDataToControl (left as def when the case sets none). It also supplies an edit
        ' that makes the control differ from the loaded value.
        Dim ctl As Control = Nothing
        Dim objLoad As Object = Nothing
        Dim enmProp As EnmControlPropetyType = EnmControlPropetyType.def
        Dim actEdit As Action = Nothing
        Select Case strKind
            Case "TextBox"
                Dim c As New TextBox : ctl = c : objLoad = "abc" : actEdit = Sub() c.Text = "abd"
            Case "GcTextBox"
                Dim c As New GcTextBox : ctl = c : objLoad = "abc" : actEdit = Sub() c.Text = "ab"
            Case "GcDate"
                Dim c As New GcDate : ctl = c : objLoad = New Date(2026, 1, 5) : actEdit = Sub() c.Value = New Date(2026, 1, 6)
            Case "GcNumber"
                ' The GcNumber edit clears the value, so a loaded 12 against an empty value must
                ' be reported as a change.
                Dim c As New GcNumber : ctl = c : objLoad = 12 : actEdit = Sub() c.Value = Nothing
            Case "CheckBox"
                Dim c As New CheckBox : ctl = c : objLoad = True : enmProp = EnmControlPropetyType.Value : actEdit = Sub() c.Checked = False
            Case "GcCheckBox"
                ' Indeterminate is loaded so that the edit to Checked exercises the three-state
                ' CheckState property rather than a plain on/off flag.
                Dim c As New GrapeCity.Win.Buttons.GcCheckBox : ctl = c : objLoad = CheckState.Indeterminate
                enmProp = EnmControlPropetyType.CheckState : actEdit = Sub() c.CheckState = CheckState.Checked
            Case "ComboBoxValue"
                ' The list is bound with Key as the value and Value as the display text. Loading
                ' "2" with the Value kind should select the second entry by key, and the edit then
                ' selects "1".
                Dim c As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "Value", .ValueMember = "Key"}
                c.DataSource = New List(Of KeyValuePair(Of String, String)) From {New KeyValuePair(Of String, String)("1", "男"), New KeyValuePair(Of String, String)("2", "女")}
                ctl = c : objLoad = "2" : enmProp = EnmControlPropetyType.Value : actEdit = Sub() c.SelectedValue = "1"
            Case "ComboBoxIndex"
                Dim c As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
                c.Items.AddRange({"a", "b"})
                ctl = c : objLoad = 1 : enmProp = EnmControlPropetyType.Index : actEdit = Sub() c.SelectedIndex = 0
            Case "ComboBoxText"
                ' The default ComboBox style allows free text, so the Text kind is checked with a
                ' value that matches no item.
                Dim c As New ComboBox : ctl = c : objLoad = "自由入力" : enmProp = EnmControlPropetyType.Text : actEdit = Sub() c.Text = "変更"
            Case "PictureBox"
                ' The new Bitmap has the same size and blank pixels as the loaded one. The test
                ' therefore expects a different image object alone to count as a change.
                Dim c As New PictureBox : ctl = c : objLoad = New Bitmap(2, 2) : actEdit = Sub() c.Image = New Bitmap(2, 2)
        End Select

        Using frm As New Form
            ' CheckInputUpdate is given the form, not the control, so the control must sit on the
            ' form. It is named and the form shown before any value is loaded.
            ctl.Name = "ctlTarget"
            frm.Controls.Add(ctl)
            frm.Show()
            ' Starts as Nothing and is handed to SetLoadDataToControl. The same variable is then
            ' given to CheckInputUpdate as the record of what was loaded.
            Dim dicLoaded As Dictionary(Of String, Object) = Nothing
            SetLoadDataToControl(objLoad, ctl, dicLoaded, enmProp)

            ' Both directions are checked for every kind: no change right after loading, and a
            ' change after the edit.
            Assert.False(CheckInputUpdate(frm, dicLoaded))
            actEdit()
            Assert.True(CheckInputUpdate(frm, dicLoaded))
        End Using
    End Sub

End Class

''' <summary>003 FrmParent：画面のスタック</summary>
Public Class FrmParentTests

    <Fact>
    Public Sub FormStack_FollowsSetFormDialogBackAndClose()
        ' FrmParent takes the login form in its constructor. Using disposes both at the end,
        ' including whatever the stack still holds.
        Using frmLogin As New Form, frmParent As New FrmParent(frmLogin)
            frmParent.Show()
            Dim NewForm = Function(strName As String) New Form With {.Name = strName}
            Dim frmA = NewForm("FrmA"), frmB = NewForm("FrmB"), frmC = NewForm("FrmC")
            ' Only this first form gets ClsFormSetting(True). It is also the one left on the stack
            ' when BackToTop runs at the end.
            frmParent.SetForm(NewForm("FrmMenu"), New FrmParent.ClsFormSetting(True))
            frmParent.SetForm(frmA, New FrmParent.ClsFormSetting(False))
            frmParent.SetForm(frmB, New FrmParent.ClsFormSetting(False))
            ' GetFormStack joins the form names from bottom to top with "|".
            Assert.Equal("FrmMenu|FrmA|FrmB", frmParent.GetFormStack())

            ' BackToPrevious removes the top form and disposes it.
            frmParent.BackToPrevious()
            Assert.Equal("FrmMenu|FrmA", frmParent.GetFormStack())
            Assert.True(frmB.IsDisposed)

            ' ダイアログは表示中だけ積まれる
            Dim dlg = NewForm("DlgX")
            Dim strStackWhileShown As String = ""
            ' The stack is read inside Shown because the dialog is only on the stack while it is
            ' displayed. Closing it there lets SetDialog return, and the captured string is
            ' already set when the assert below runs.
            AddHandler dlg.Shown, Sub()
                                      strStackWhileShown = frmParent.GetFormStack()
                                      dlg.Close()
                                  End Sub
            frmParent.SetDialog(frmParent, dlg)
            Assert.Equal("FrmMenu|FrmA|DlgX", strStackWhileShown)
            Assert.Equal("FrmMenu|FrmA", frmParent.GetFormStack())

            ' 例外のあった画面とその上の画面を閉じる
            Dim frmB2 = NewForm("FrmB2")
            frmParent.SetForm(frmB2, New FrmParent.ClsFormSetting(False))
            frmParent.SetForm(frmC, New FrmParent.ClsFormSetting(False))
            ' Closing for an exception on FrmB2 removes it and every form above it (here FrmC) and
            ' disposes both. FrmMenu|FrmA is left.
            frmParent.CloseFormForException(frmB2)
            Assert.Equal("FrmMenu|FrmA", frmParent.GetFormStack())
            Assert.True(frmC.IsDisposed AndAlso frmB2.IsDisposed)

            frmParent.BackToTop()
            Assert.Equal("FrmMenu", frmParent.GetFormStack())
            ' History records every form ever pushed, in order, including the dialog and forms
            ' already disposed. Neither BackToPrevious nor BackToTop shortens it.
            Assert.Equal({"FrmMenu", "FrmA", "FrmB", "DlgX", "FrmB2", "FrmC"}, frmParent.History)
        End Using
    End Sub

End Class

''' <summary>003 UscPeriodFilter：期間と比較</summary>
Public Class PeriodFilterTests

    <Fact>
    Public Sub GetPeriodStruct_GivesDayWeekAndMonthRanges()
        Using usc As New UscPeriodFilter
            ' A new filter starts in Month mode.
            Assert.Equal(UscPeriodFilter.EnmPeriod.Month, usc.GetPeriod())

            usc.SetPeriod(UscPeriodFilter.EnmPeriod.Day)
            ' A day range runs from midnight of the given date to 23:59:59 of the same day.
            Dim stuDay = usc.GetPeriodStruct("20260215")
            Assert.Equal(New Date(2026, 2, 15), stuDay.dteStart)
            Assert.Equal(New Date(2026, 2, 15, 23, 59, 59), stuDay.dteEnd)

            usc.SetPeriod(UscPeriodFilter.EnmPeriod.Week)
            Assert.Equal(UscPeriodFilter.EnmPeriod.Week, usc.GetPeriod())
            ' The reference date, the 15th, is a Sunday, and its week is expected to start on
            ' Monday the 9th. So weeks run Monday to Sunday.
            Assert.Equal(New Date(2026, 2, 9), usc.GetPeriodStruct("20260215").dteStart)

            usc.SetPeriod(UscPeriodFilter.EnmPeriod.Month)
            Dim stuMonth = usc.GetPeriodStruct("20260215")
            Assert.Equal(New Date(2026, 2, 1), stuMonth.dteStart)
            ' February has 28 days in that year, so the month range ends on the 28th at 23:59:59.
            Assert.Equal(New Date(2026, 2, 28, 23, 59, 59), stuMonth.dteEnd)

            ' Filter keeps the items for which the comparer returns True over the range built from
            ' the reference date. The last day of the previous month and the 1st of the next are
            ' dropped, and both edges of the month are kept.
            Dim lstIn = usc.Filter({"20260131", "20260201", "20260228", "20260301"}, "20260215",
                                   Function(s, dteS, dteE) UscPeriodFilter.Compare(s, dteS, dteE)).ToList()
            Assert.Equal({"20260201", "20260228"}, lstIn)
        End Using
    End Sub

    <Fact>
    Public Sub Compare_StartInclusiveEndExclusive()
        ' The end is exclusive: a date equal to dteE is outside, while one equal to dteS is
        ' inside. The day and month ranges above still include their last day because that day's
        ' midnight is before 23:59:59. The filter result confirms this by keeping the 28th.
        Assert.True(UscPeriodFilter.Compare("20260201", New Date(2026, 2, 1), New Date(2026, 2, 10)))
        Assert.False(UscPeriodFilter.Compare("20260210", New Date(2026, 2, 1), New Date(2026, 2, 10)))
        Assert.False(UscPeriodFilter.Compare("20260131", New Date(2026, 2, 1), New Date(2026, 2, 10)))
    End Sub

End Class

''' <summary>003 ClsConvFukuCode とソート用の比較クラス</summary>
Public Class CodeAndComparerTests

    <Fact>
    Public Sub ConvFukuCode_LooksUpCodesAndNames()
        ' Unknown codes such as "18" are expected to give an empty name rather than throw; "7" is
        ' checked the same way for the type lookup.
        Assert.Equal("朝食後", ClsConvFukuCode.ConvFukuyakuJtnCodeToName("12"))
        Assert.Equal("起床", ClsConvFukuCode.ConvFukuyakuJtnCodeToName("01"))
        Assert.Equal("必要時", ClsConvFukuCode.ConvFukuyakuJtnCodeToName("61"))
        Assert.Equal("", ClsConvFukuCode.ConvFukuyakuJtnCodeToName("18"))
        Assert.Equal("その他", ClsConvFukuCode.ConvKbnCodeToName("9"))
        Assert.Equal("1", ClsConvFukuCode.ConvKbnNameToCode("定期薬"))
        ' Converting a code to its name and back must return the original code.
        Assert.Equal("3", ClsConvFukuCode.ConvKengenNameToCode(ClsConvFukuCode.ConvKengenCodeToName("3")))
        Assert.Equal("頓服薬(内)", ClsConvFukuCode.ConvKusuriSbtCodeToName("52"))
        Assert.Equal("21", ClsConvFukuCode.ConvKusuriSbtNameToCode("外用薬"))
        Assert.Equal("ＪＡＮコード", ClsConvFukuCode.ConvYakuTypeCodeToName("5"))
        Assert.Equal("", ClsConvFukuCode.ConvYakuTypeCodeToName("7"))
    End Sub

    <Fact>
    Public Sub Comparers_OrderNumbersSymbolsAndEmpties()
        ' OrderBy with a custom IComparer is used; numbers are compared by the value of their
        ' leading numeric part. So "10錠" sorts after "2錠", unlike text order, and "1.5" comes
        ' first. An entry with no number, such as "", goes last.
        Dim Sort = Function(arr As String(), cmp As IComparer(Of String)) arr.OrderBy(Function(s) s, cmp).ToArray()
        ' 数字の値順、数字の無いものは末尾（降順用は先頭）
        Assert.Equal({"1.5", "2錠", "10錠", ""}, Sort({"10錠", "", "2錠", "1.5"}, New ClsNumberEmptyComparer))
        ' Under OrderBy the descending comparer still sorts numbers ascending and only moves the
        ' empty entry to the front. A descending sort with it therefore leaves the empty entry
        ' last.
        Assert.Equal({"", "1.5", "2錠", "10錠"}, Sort({"10錠", "", "2錠", "1.5"}, New ClsNumberEmptyComparerDsc))
        ' "-" は最小、空は最大
        Assert.Equal({"-", "0.5", "3", "10", ""}, Sort({"3", "", "10", "-", "0.5"}, New ClsNumberSymbolComparer))
        ' Text is ordered normally, but "" is placed after everything else.
        Assert.Equal({"a", "b", ""}, Sort({"b", "", "a"}, New ClsStringEmptyComparer))
    End Sub

End Class

''' <summary>003 ClsVersionInfo・ClsSetting の XML 読み込みと CreateApiUrl</summary>
Public Class SettingTests

    ''' <summary>
    ''' GetTempFileName creates an empty file under a unique name, which is then overwritten with
    ''' the XML.
    ''' </summary>
    Private Shared Function WriteTemp(strXml As String) As String
        Dim strPath = IO.Path.GetTempFileName()
        IO.File.WriteAllText(strPath, strXml)
        Return strPath
    End Function

    <Fact>
    Public Sub VersionInfo_ReadsNodesAndDefaultsWhenMissing()
        ' Values are read from the VersionInfo node. With no node, the version falls back to
        ' "0.0.0" and the description to "".
        Dim cls As New ClsVersionInfo(WriteTemp("<VersionInfos><VersionInfo><Version>1.2.3</Version><Date>20260101</Date><Description>修正</Description></VersionInfo></VersionInfos>"))
        Assert.Equal("1.2.3", cls.GetVersion())
        Assert.Equal("20260101", cls.GetDate())
        Assert.Equal("修正", cls.GetDescription())
        Dim clsEmpty As New ClsVersionInfo(WriteTemp("<VersionInfos/>"))
        Assert.Equal("0.0.0", clsEmpty.GetVersion())
        Assert.Equal("", clsEmpty.GetDescription())
    End Sub

    <Fact>
    Public Sub LoadSetting_FallsBackToSecondaryAndThrowsWhenBothFail()
        ' c_strApiBaseUrl is shared global state that LoadSetting overwrites. It is saved here and
        ' restored in Finally, so later tests still reach the right server.
        Dim strOldBase = c_strApiBaseUrl
        Try
            Dim strGood = WriteTemp("<Setting><ApiBaseUrl>http://127.0.0.1:18080/</ApiBaseUrl><Updater><Enable>True</Enable>" &
                                    "<VerUrl>v</VerUrl><ExeUrl>e</ExeUrl><MsiUrl>m</MsiUrl></Updater></Setting>")
            Dim strMissing = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
            Dim cls As New ClsSetting
            ' The first path does not exist, so the second file is read and Secondary is returned.
            ' Swapping the two paths gives Primary.
            Assert.Equal(ClsSetting.EnmLoadServer.Secondary, cls.LoadSetting(strMissing, strGood))
            Assert.Equal("http://127.0.0.1:18080/", c_strApiBaseUrl)
            Assert.True(cls.UpdaterEnable)
            Assert.Equal("m", cls.UpdaterMsiUrl)
            Assert.Equal(ClsSetting.EnmLoadServer.Primary, New ClsSetting().LoadSetting(strGood, strMissing))

            ' When both files are missing, the message names the load step. A file that loads but
            ' lacks the items fails with the message for the item step instead.
            Dim ex = Assert.Throws(Of Exception)(Function() New ClsSetting().LoadSetting(strMissing, strMissing))
            Assert.Contains("Setting.xmlのLoad", ex.Message)
            Dim exItem = Assert.Throws(Of Exception)(Function() New ClsSetting().LoadSetting(WriteTemp("<Setting/>"), strMissing))
            Assert.Contains("Setting.xmlの項目取得", exItem.Message)
        Finally
            c_strApiBaseUrl = strOldBase
        End Try
    End Sub

    <Fact>
    Public Sub CreateApiUrl_FillsPlaceholdersAfterBaseUrl()
        Dim strOldBase = c_strApiBaseUrl
        Try
            c_strApiBaseUrl = "http://127.0.0.1:18080/"
            ' The path is appended to the base URL, which ends in "/". Placeholders {0}, {1} and
            ' so on are filled with the arguments in order.
            Assert.Equal("http://127.0.0.1:18080/AC0010/GetAPIVersion", ClientModules.CreateApiUrl("AC0010/GetAPIVersion"))
            Assert.Equal("http://127.0.0.1:18080/AC1000/X?Tdate=20260101&SCode=S1",
                         ClientModules.CreateApiUrl("AC1000/X?Tdate={0}&SCode={1}", "20260101", "S1"))
            ' A String array passed as the ParamArray fills placeholders by index. Here {1} takes
            ' "R9"; the missing {0} and the unused third element are both accepted.
            Assert.Equal("http://127.0.0.1:18080/A?R={1}".Replace("{1}", "R9"),
                         ClientModules.CreateApiUrl("A?R={1}", {"T", "R9", "unused"}))
        Finally
            c_strApiBaseUrl = strOldBase
        End Try
    End Sub

End Class
