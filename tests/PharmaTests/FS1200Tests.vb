Imports Xunit
Imports PharmaAppS
Imports PharmaLibClient
Imports PharmaLibClient.ClientDefines
Imports PharmaLibGlobal

''' <summary>002 FS1200：FS1100 と同じく (利用者コード, 対象日) で開いた1日の服薬記録（スタンドインの種データ：2026年12月、15日より前は服用済み）</summary>
Public Class FS1200Tests
    Implements IClassFixture(Of StandInServer), IDisposable

    Private ReadOnly m_srv As StandInServer
    ''' <summary>
    ''' The first dialog (the save confirmation) gets Yes; the second and all later dialogs get OK.
    ''' </summary>
    Private ReadOnly m_dlg As New DialogAnswerer(DialogResult.Yes, DialogResult.OK)

    Public Sub New(srv As StandInServer)
        m_srv = srv
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_dlg.Dispose()
        If c_frmParent IsNot Nothing Then c_frmParent.Dispose()
    End Sub

    ''' <summary>ログインして FS1200 を FrmParent.SetForm で開く（青木 0001）</summary>
    Private Function OpenFS1200(strTaisyoDate As String) As FS1200
        LogInAndShowParent(m_srv)
        ' The screen is built directly for resident 0001 instead of being opened from the menu.
        Dim frm As New FS1200("0001", strTaisyoDate)
        Dim bLoaded As Boolean
        ' The handler is attached before SetForm so a Loaded raised during SetForm is not missed.
        AddHandler frm.Loaded, Sub() bLoaded = True
        c_frmParent.SetForm(frm, New FrmParent.ClsFormSetting(True))
        ' 読込（対象者情報の非同期の続きを含む）を待つ
        Assert.True(WaitUntil(Function() bLoaded))
        Return Assert.IsType(Of FS1200)(c_frmParent.GetActiveForm())
    End Function


    Private Shared Sub Raise(ctl As Control, strOnEvent As String)
        ' GetMethod on the control's runtime type also finds protected methods inherited from
        ' Windows Forms base classes; DoEvents then lets work posted by the handler run.
        ctl.GetType().GetMethod(strOnEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Load_ShowsPrescriptionsTimePointsAndNotes()
        Dim frm = OpenFS1200("20261215")
        Dim cmb = Find(Of ComboBox)(frm, "cmbSyohosenNo")
        Assert.Equal({"全て", "1:20261201001(さくら薬局 本町店)", "2:20261210001(さくら薬局 本町店)"},
                     cmb.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Name"))))
        ' Item 0 is the "all" entry, so the screen opens on the first prescription.
        Assert.Equal(1, cmb.SelectedIndex)
        ' 朝食後は服用済み、夕食後は未服用、昼食後はこの処方に無い
        Assert.True(Find(Of CheckBox)(frm, "chk朝食_後_済").Checked)
        Assert.False(Find(Of CheckBox)(frm, "chk夕食_後_済").Checked)
        ' Lunch is disabled because the selected prescription has no lunch dose.
        Assert.False(Find(Of CheckBox)(frm, "chk昼食_後_済").Enabled)
        Assert.Equal({"朝の服薬時にむせ込みがありました", "次回から粉砕して調剤します", "夕食後の薬は家族面会後に服用", "薬局へ電話連絡済み", "さくら薬局 本町店"},
                     {"tbxRenrakuJikoStoY", "tbxRenrakuJikoYtoS", "tbxRenrakuJiko", "tbxMemo", "lblYakkyokuNm"}.Select(Function(s) Find(Of Control)(frm, s).Text))
        Assert.Empty(m_dlg.Texts)
    End Sub

    <Fact>
    Public Sub SaveTaken_IsStoredAndShownOnReopen()
        Dim frm = OpenFS1200("20261220")
        ' Raising OnClick runs the form's click handling as a user's click would, which setting
        ' Checked alone may not do.
        Raise(Find(Of CheckBox)(frm, "chk夕食_後_済"), "OnClick")
        Find(Of TextBox)(frm, "tbxRenrakuJikoStoY").Text = "夕食後に服用"
        Find(Of Button)(frm, "btnSave").PerformClick()
        ' Waits until both messages (the confirmation answered Yes and the completion answered OK)
        ' have been answered; the next line checks no third one appeared.
        WaitUntil(Function() m_dlg.Texts.Count >= 2)
        Assert.Equal(2, m_dlg.Texts.Count)   ' 保存の確認と保存した旨

        ' Reopening the same date reads the record back from the server.
        frm = OpenFS1200("20261220")
        Assert.True(Find(Of CheckBox)(frm, "chk夕食_後_済").Checked)
        Assert.False(Find(Of CheckBox)(frm, "chk朝食_後_済").Checked)
        Assert.Equal("夕食後に服用", Find(Of TextBox)(frm, "tbxRenrakuJikoStoY").Text)
    End Sub

    <Fact>
    Public Sub TickStopped_ClearsAndDisablesTaken()
        Dim frm = OpenFS1200("20261215")
        Dim chk済 = Find(Of CheckBox)(frm, "chk朝食_後_済")
        ' Marking the morning dose as stopped must clear and disable its taken box.
        Raise(Find(Of CheckBox)(frm, "chk朝食_後_止"), "OnClick")
        Assert.False(chk済.Checked)
        Assert.False(chk済.Enabled)
    End Sub

    <Fact>
    Public Sub NextDayArrow_ShowsTheNextDaysRecord()
        Dim frm = OpenFS1200("20261214")
        Assert.True(Find(Of CheckBox)(frm, "chk夕食_後_済").Checked)
        Assert.Equal("", Find(Of TextBox)(frm, "tbxRenrakuJiko").Text)
        ' The right arrow label moves the screen forward one day.
        Raise(Find(Of Label)(frm, "lblDayChangerArrowR"), "OnClick")
        Assert.Equal("令和08年12月15日", Find(Of Label)(frm, "lblDayChangerDisp").Text)
        Assert.False(Find(Of CheckBox)(frm, "chk夕食_後_済").Checked)
        Assert.Equal("夕食後の薬は家族面会後に服用", Find(Of TextBox)(frm, "tbxRenrakuJiko").Text)
    End Sub

    <Fact>
    Public Sub ChoosingAll_MakesThePharmacyNotesReadOnly()
        Dim frm = OpenFS1200("20261215")
        Dim tbxStoY = Find(Of TextBox)(frm, "tbxRenrakuJikoStoY")
        Assert.False(tbxStoY.ReadOnly)
        Dim cmb = Find(Of ComboBox)(frm, "cmbSyohosenNo")
        ' Index 0 is the "all" entry; the committed event is raised by reflection because setting
        ' SelectedIndex does not raise it.
        cmb.SelectedIndex = 0
        Raise(cmb, "OnSelectionChangeCommitted")
        Assert.True(tbxStoY.ReadOnly)
        Assert.True(Find(Of TextBox)(frm, "tbxRenrakuJikoYtoS").ReadOnly)
        Assert.Equal("", tbxStoY.Text)
    End Sub

    <Fact>
    Public Sub SyohouInputButton_OpensDS1201ForTheChosenPrescription()
        Dim frm = OpenFS1200("20261215")
        Dim cmb = Find(Of ComboBox)(frm, "cmbSyohosenNo")
        ' Index 2 is the second prescription.
        cmb.SelectedIndex = 2
        Raise(cmb, "OnSelectionChangeCommitted")
        ' Stopping the class answerer leaves DS1201 to the answerer below; otherwise both timers
        ' would act on the same dialog.
        m_dlg.Dispose()   ' DS1201 はこのテストの答えで閉じる
        Dim dteSyohou As Date? = Nothing
        ' The action runs from this answerer's Tick while DS1201's modal loop is active.
        Using New DialogAnswerer(Sub(dlg)
                                     ' 処方日は選んだ処方（20261210001）のもの
                                     Dim gdt = Find(Of GrapeCity.Win.Editors.GcDate)(Assert.IsType(Of DS1201)(dlg), "GdtSyohou")
                                     ' Waits until the date control has been given a value before
                                     ' reading it.
                                     WaitUntil(Function() gdt.Value.HasValue)
                                     dteSyohou = gdt.Value
                                     ' Closing ends ShowDialog, so PerformClick below returns.
                                     dlg.Close()
                                 End Sub)
            Find(Of Button)(frm, "btnSyohouInput").PerformClick()
        End Using
        ' The captured value is checked only after the Using block has stopped the answerer.
        Assert.Equal(New Date?(New Date(2026, 12, 10)), dteSyohou)
    End Sub
End Class
