Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' テスト用: テスト中に開いたモーダルダイアログ（メッセージボックスを含む）を、利用者と同じようにボタンを押して閉じる。
''' UIスレッドの Timer で Application.OpenForms を見ているので、ShowDialog の中のメッセージループで動く。
''' </summary>
Public NotInheritable Class DialogAnswerer
    Implements IDisposable

    ''' <summary>
    ''' Being the Windows Forms timer, its Tick runs on the UI thread from whatever message loop is
    ''' pumping, so it keeps firing inside a ShowDialog call that has not yet returned; each dialog
    ''' is handled within roughly 100 ms of appearing.
    ''' </summary>
    Private ReadOnly m_tmr As New Timer With {.Interval = 100}
    ''' <summary>
    ''' One entry per dialog in order of opening; the last entry is reused for every dialog after
    ''' the list runs out.
    ''' </summary>
    Private ReadOnly m_lstAnswers As New List(Of Action(Of Form))
    ''' <summary>
    ''' Remembers forms already answered, so a dialog still open on a later tick is not answered
    ''' twice or counted again in Texts.
    ''' </summary>
    Private ReadOnly m_setHandled As New HashSet(Of Form)

    ''' <summary>閉じたダイアログの本文（メッセージボックスは本文、その他はタイトル）。開いた順。</summary>
    Public ReadOnly Property Texts As New List(Of String)

    ''' <summary>n 番目に開いたダイアログで、n 番目の答えのボタンを押す（足りなければ最後の答え）。</summary>
    Public Sub New(ParamArray answers As DialogResult())
        ' With no answers given, a single OK is used, so every dialog is closed with OK.
        For Each enmAnswer In If(answers.Length = 0, {DialogResult.OK}, answers)
            m_lstAnswers.Add(Sub(frm) PressButton(frm, enmAnswer))
        Next
        ' The timer starts at construction and runs until Dispose, so the answerer must exist
        ' before the call that opens the dialog.
        Start()
    End Sub

    ''' <summary>開いたダイアログごとに、操作を順に行う（足りなければ最後の操作）。</summary>
    Public Sub New(ParamArray actions As Action(Of Form)())
        m_lstAnswers.AddRange(actions)
        Start()
    End Sub

    Private Sub Start()
        AddHandler m_tmr.Tick, AddressOf Tick
        m_tmr.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        ' ToList takes a snapshot because answering can close forms and change
        ' Application.OpenForms mid-loop; the Modal filter leaves the non-modal parent window
        ' alone.
        For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not m_setHandled.Contains(f)).ToList()
            m_setHandled.Add(frm)
            ' The text is added before the answer runs, so Texts.Count is this dialog's 1-based
            ' position.
            Texts.Add(GetText(frm))
            ' With answers Yes, OK: dialog 1 uses index Min(1,2)-1=0 (Yes), dialog 2 uses index 1
            ' (OK), and dialog 3 uses Min(3,2)-1=1 (OK again).
            m_lstAnswers(Math.Min(Texts.Count, m_lstAnswers.Count) - 1)(frm)
        Next
    End Sub

    ''' <summary>答えのボタン（表示名 OK/Yes/No/Cancel か DialogResult が一致するもの）を押す。なければ DialogResult で閉じる。</summary>
    Public Shared Sub PressButton(frm As Form, enmAnswer As DialogResult)
        Dim lstButtons = AllControls(frm).OfType(Of Button)().ToList()
        ' A caption match wins, with mnemonic ampersands removed so "&Yes" matches Yes. If no
        ' caption matches, the first button whose DialogResult property equals the answer is used.
        Dim btn = If(lstButtons.FirstOrDefault(Function(b) b.Text.Replace("&", "").Trim() = enmAnswer.ToString()),
                     lstButtons.FirstOrDefault(Function(b) b.DialogResult = enmAnswer))
        If btn IsNot Nothing Then
            btn.PerformClick()
        Else
            ' Assigning a DialogResult other than None to a modal form ends its ShowDialog with
            ' that result.
            frm.DialogResult = enmAnswer
        End If
    End Sub

    ''' <summary>フォーム上のすべてのコントロール（入れ子を含む）</summary>
    Public Shared Function AllControls(ctl As Control) As IEnumerable(Of Control)
        ' Depth-first and lazy: each control is followed by all of its descendants before its next
        ' sibling.
        Return ctl.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>メッセージボックスの本文（Mono の MessageBoxForm が持つ msgbox_text）、それ以外はタイトル</summary>
    Private Shared Function GetText(frm As Form) As String
        ' GetField returns Nothing when the form's type has no such non-public field, which
        ' selects the title branch.
        Dim fld = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(fld IsNot Nothing, CStr(fld.GetValue(frm)), frm.Text)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping before disposing means no further Tick fires once the test is done.
        m_tmr.Stop()
        m_tmr.Dispose()
    End Sub
End Class
