' Hosts the application's screens as child forms inside one maximized parent window, keeping them
' on a stack whose top is the active screen. SetForm embeds and pushes a form, SetDialog pushes a
' modal dialog for as long as it is open, and BackToPrevious, BackToTop, CloseFormForException and
' Clear pop and dispose forms, re-showing whatever is left on top. Every form or dialog shown is
' also appended by name to History. Menu handlers confirm with the user before going back to the
' top or quitting, and Restart empties the stack and returns to the login form passed to the
' constructor.
Imports GrapeCity.Win.Editors
Imports PharmaLibGlobal
Imports GrapeCity.Win.Calendar

Public Class FrmParent

    Inherits Form

    ''' <summary>
    ''' Tells SetForm whether to dock a child so it fills the container or to centre it as a
    ''' fixed-size dialog.
    ''' </summary>
    Public Class ClsFormSetting
        Property DockFill As Boolean

        Public Sub New(ByVal bDockFill As Boolean)
            Me.DockFill = bDockFill
        End Sub
    End Class

    Public Event FormSet As EventHandler
    Public Event DialogSet As EventHandler
    Public Event ApplicationExit As EventHandler
    Public Property IsEditing As Boolean = False
    ''' <summary>
    ''' Names are appended in the order forms are shown, and none of the methods shown here ever
    ''' removes one, so going back does not shorten it.
    ''' </summary>
    Public ReadOnly Property History As List(Of String) = New List(Of String)

    ''' <summary>
    ''' The bottom entry is the first form pushed. It is the one BackToTop and BackToPrevious always
    ''' keep, and the top entry is what GetActiveForm returns.
    ''' </summary>
    Protected m_stkFormStack As New Stack(Of Form) '実行時にどんなViewを使っているか覚えておく

    Private m_frmLogin As Form


    Public Sub New(ByVal frmLogin As Form)
        Me.InitializeComponent()
        m_frmLogin = frmLogin
    End Sub

    Public Function GetFormStack() As String

        ' ToArray lists a stack from top to bottom, and the reversal puts it in push order. For
        ' example, pushing Menu and then Edit yields "Menu|Edit", while an empty stack yields "".
        Dim stkarrForm As Form() = m_stkFormStack.ToArray

        Array.Reverse(stkarrForm)

        Dim strForm As String = ""
        For Each frmElem In stkarrForm
            strForm &= frmElem.Name & "|"
        Next

        strForm = strForm.TrimEnd("|"c)

        Return strForm
    End Function

    Public Sub SetForm(ByVal frmTarget As Form, ByVal clsFrmSetting As ClsFormSetting)

        '対象フォームが存在する場合
        If frmTarget IsNot Nothing AndAlso Not frmTarget.IsDisposed Then

            frmTarget.AutoScaleMode = AutoScaleMode.None
            ' A form can only be added to the panel's Controls as a non-top-level form.
            frmTarget.TopLevel = False

            'フォームを表示する前にスタックへPUSHしておく
            m_stkFormStack.Push(frmTarget)
            History.Add(frmTarget.Name)

            Try
                ' An ArgumentNullException or ArgumentException from BeginAddControls is
                ' swallowed, so the form is still added to the panel.
                Me.gccResize.BeginAddControls()
            Catch exAny As ArgumentNullException
            Catch exAny2 As ArgumentException

            End Try

            'GCの再配置対応
            Me.pnlFormContainer.Controls.Add(frmTarget)

            Try
                Me.gccResize.EndAddControls()
            Catch argEx As ArgumentNullException
            End Try


            If clsFrmSetting.DockFill Then
                frmTarget.Dock = DockStyle.Fill
                frmTarget.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Else
                frmTarget.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
                ' Centres the form in the panel. For example, a panel 800 wide and a form 500 wide
                ' give Left = 150, and a form wider than the panel gets a negative offset.
                frmTarget.Left = (pnlFormContainer.Width - frmTarget.Width) / 2
                frmTarget.Top = (pnlFormContainer.Height - frmTarget.Height) / 2
                frmTarget.MinimizeBox = False
                frmTarget.MaximizeBox = False
                pnlFormContainer.BackColor = Color.DarkGray
            End If

            frmTarget.BringToFront()
            frmTarget.Show()
            ' The form is already on the stack here, so FormSet handlers see it through
            ' GetActiveForm.
            RaiseEvent FormSet(Me, New EventArgs)

        End If

    End Sub

    Public Sub UnsetActiveForm()

        Dim frmActive As Form = Me.GetActiveForm()
        If frmActive IsNot Nothing Then
            frmActive.Hide()
        End If

    End Sub

    Public Sub SetDialog(ByVal frmOwner As Form, ByVal dlgTarget As Form)
        dlgTarget.Owner = frmOwner
        AddHistory(dlgTarget)
        m_stkFormStack.Push(dlgTarget)
        RaiseEvent DialogSet(Me, New EventArgs)
        ' ShowDialog blocks until the dialog closes, and the dialog is then popped off the stack.
        ' For the whole time it is open, it is the active form.
        dlgTarget.ShowDialog()
        UnsetActiveDialog()
    End Sub

    Public Sub UnsetActiveDialog()
        ' Pops whatever is on top, provided the stack is not empty, without checking which form
        ' that is.
        If Me.GetActiveForm() IsNot Nothing Then
            m_stkFormStack.Pop()
        End If
    End Sub

    Protected Sub AddHistory(ByVal dlg As Form)
        History.Add(dlg.Name)
    End Sub

    ''' <summary>
    ''' メニューフォーム以外を取り除く
    ''' </summary>
    Public Sub BackToTop()
        If m_stkFormStack.Count > 1 Then
            Dim targetForm As Form = Nothing
            ' Pops and disposes every form above the bottom one. For example, a stack of Menu,
            ' List and Edit leaves only Menu, which is then made visible.
            While m_stkFormStack.Count >= 2
                targetForm = m_stkFormStack.Pop()
                pnlFormContainer.Controls.Remove(targetForm)
                targetForm.Dispose()
            End While

            Dim frmTop As Form = m_stkFormStack.Peek
            frmTop.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' 前画面へ戻る
    ''' </summary>
    Public Sub BackToPrevious()

        If (m_stkFormStack.Count > 1) Then
            ' Returns nothing when only the bottom form remains, so the first screen can never be
            ' removed this way.
            Dim targetForm As Form = m_stkFormStack.Pop()
            pnlFormContainer.Controls.Remove(targetForm)
            targetForm.Close()
            targetForm.Dispose()
            Dim frmTop As Form = m_stkFormStack.Peek
            frmTop.Visible = True
        End If
    End Sub

    ''' <summary>
    '''  指定したフォームがスタックにある場合
    ''' </summary>
    Public Sub CloseFormForException(ByVal frmTarget As Form)
        Dim intCnt As Integer = 0
        Dim bIsFound As Boolean = False
        ' The search runs only when at least two forms are stacked. After the search, intCnt is
        ' the target's 1-based position counted from the top.
        If m_stkFormStack.Count > 1 Then

            Dim tmpArr() As Form = m_stkFormStack.ToArray

            For intCtrl = 0 To UBound(tmpArr)
                intCnt += 1
                If tmpArr(intCtrl) Is frmTarget Then
                    bIsFound = True
                    Exit For
                End If
            Next
            If bIsFound Then
                Dim targetForm As Form = Nothing
                ' Pops the target and everything above it. For example, with a stack of A, B, C (C
                ' on top) and B as the target, intCnt is 2, so C and B are closed and A becomes
                ' visible.
                For i As Integer = 1 To intCnt
                    targetForm = m_stkFormStack.Pop()
                    pnlFormContainer.Controls.Remove(targetForm)
                    targetForm.Close()
                    targetForm.Dispose()
                Next
                If m_stkFormStack.Count > 0 Then
                    Dim frmTop As Form = m_stkFormStack.Peek
                    frmTop.Visible = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' すべてのフォームをクリアする
    ''' </summary>
    Public Sub Clear()
        ' The loop runs over a snapshot array, and the stack and panel are emptied only after
        ' every form has been closed and disposed.
        For Each frmElem As Form In m_stkFormStack.ToArray
            frmElem.Close()
            frmElem.Dispose()
        Next
        m_stkFormStack.Clear()
        pnlFormContainer.Controls.Clear()
    End Sub

    Public Sub Restart()
        Me.Clear()
        Me.Hide()
        ' The login form is the one passed to the constructor. The parent window is only hidden
        ' here, not closed.
        m_frmLogin.Show()
    End Sub

    Public Sub RaiseAppExitEvent()
        RaiseEvent ApplicationExit(Me, New EventArgs())
    End Sub

    Public Function GetActiveForm() As Form
        If m_stkFormStack.Count > 0 Then
            Return m_stkFormStack.Peek()
        Else
            Return Nothing
        End If
    End Function

    Public Function GetLoginForm() As Form
        Return m_frmLogin
    End Function

    Private Sub AddExceptionInfo(ByVal ex As Exception)
        ex.Data.Add("例外発生元", Me.Name)
    End Sub

    Private Sub FrmParent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Location = New Point(0, 0)
            Me.AutoScroll = True
            Me.ShowIcon = True
            ' If anything in this setup throws, the exception is tagged with this form's name,
            ' logged, and ApplicationExit is raised.
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            RaiseAppExitEvent()
        End Try

    End Sub

    Private Sub FrmParent_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Closing is always cancelled. The window is never closed directly; the user is routed
            ' to AskAndExecLogout instead, or nothing happens while FrmLoading.IsLoading is set.
            e.Cancel = True

            'ローディング中はダイアログ出さない
            If FrmLoading.IsLoading Then Exit Sub

            AskAndExecLogout()

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            RaiseAppExitEvent()
        End Try

    End Sub

    Private Sub tsiMenuItemBackToTop_Click(sender As Object, e As EventArgs) Handles tsiMenuItemBackToTop.Click

        Try

            Dim strMessage As String

            ' IsEditing only chooses which confirmation text is shown, and BackToTop runs only if
            ' the user confirms.
            If Me.IsEditing Then
                strMessage = My.Resources.CM_C_BackToTopEditing
            Else
                strMessage = My.Resources.CM_C_BackToTop
            End If

            If AskMsgBox(strMessage) Then
                BackToTop()
            End If

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
            RaiseAppExitEvent()
        End Try

    End Sub

    Private Sub tsiMenuItemLogOut_Click(sender As Object, e As EventArgs) Handles tsiMenuItemLogOut.Click
        AskAndExecLogout()
    End Sub

    Private Sub tsiMenuItemQuit_Click(sender As Object, e As EventArgs) Handles tsiMenuItemQuit.Click

        ' ApplicationExit is raised only after the user confirms. Subscribers to the event decide
        ' what exiting actually does.
        If AskQuit() Then
            RaiseAppExitEvent()
        End If

    End Sub

    Private Sub tsiMenuItemUseHelp_Click(sender As Object, e As EventArgs) Handles tsiMenuItemUseHelp.Click

    End Sub

    Private Sub tsiMenuItemMasterHelp_Click(sender As Object, e As EventArgs) Handles tsiMenuItemMasterHelp.Click

    End Sub

    Private Sub tsiMenuItemVersion_Click(sender As Object, e As EventArgs) Handles tsiMenuItemVersion.Click

        Try
            ' The Using block disposes the version dialog once it closes. A failure is logged but,
            ' unlike the other handlers, does not raise ApplicationExit.
            Using dlgVersion As New DlgVersion()

                dlgVersion.ShowDialog(Me)
            End Using

        Catch ex As Exception
            AddExceptionInfo(ex)
            OutputException(Me, ex)
        End Try
    End Sub

    Private Sub tsiMenuItemPrintSetting_Click(sender As Object, e As EventArgs) Handles tsiMenuItemPrintSetting.Click

    End Sub

    Private Sub tsiMenuItemPageSetting_Click(sender As Object, e As EventArgs) Handles tsiMenuItemPageSetting.Click

    End Sub

    Public Sub AddShowFormMenu(ByVal frm As Form, ByVal strMenu As String)
        Dim tsiMenu As New ToolStripMenuItem
        tsiMenu.Text = strMenu
        ' The lambda captures frm, so each menu item always re-shows the same instance. Setting
        ' TopMost on and then off brings the form to the front without leaving it pinned above
        ' other windows.
        AddHandler tsiMenu.Click, Sub()
                                      frm.Show()
                                      frm.TopMost = True
                                      frm.TopMost = False
                                  End Sub
        mspMenuStrip.Items.Add(tsiMenu)
    End Sub

    Private Sub FrmParent_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub FrmParent_Deactivate_Move_ResizeBegin(sender As Object, e As EventArgs) Handles Me.Deactivate, Me.Move, Me.ResizeBegin
        ' Runs whenever the window loses focus, moves or starts resizing, so a balloon tip is not
        ' left behind at a stale position.
        Call ClsDataGridViewLib.HideGcBalloonTip()
    End Sub

End Class
