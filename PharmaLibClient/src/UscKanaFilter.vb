''' <summary>カナの頭文字（行）で一覧を絞り込むボタン列</summary>
Public Class UscKanaFilter
    Inherits System.Windows.Forms.UserControl

    ''' <summary>カナ行</summary>
    Public Enum EnmKana
        ''' <summary>全て</summary>
        All
        ''' <summary>
        ''' Member values 0 to 11 match positions in m_strArrCaption and m_rdoArrKana; the
        ''' constructor converts indexes to EnmKana and indexes the button array by EnmKana, so a
        ''' new member needs its caption at the same position.
        ''' </summary>
        A
        Ka
        Sa
        Ta
        Na
        Ha
        Ma
        Ya
        Ra
        Wa
        ''' <summary>カナ以外・空</summary>
        Other
    End Enum

#Region "Public Event"

    ''' <summary>選択中のカナ行が変わった時に発生します。</summary>
    <System.ComponentModel.Description("←選択中のカナ行が変わった時に発生します。")>
    <System.ComponentModel.Category("UscKanaFilter")>
    Public Event KanaChanged As EventHandler

#End Region

#Region "Private variable"

    ''' <summary>ボタンの表示文字（EnmKana の順）</summary>
    Private Shared ReadOnly m_strArrCaption() As String = {"全", "ア", "カ", "サ", "タ", "ナ", "ハ", "マ", "ヤ", "ラ", "ワ", "他"}

    ''' <summary>カナ行ボタン（EnmKana の順）</summary>
    Private ReadOnly m_rdoArrKana(m_strArrCaption.Length - 1) As RadioButton

    ''' <summary>選択中のカナ行</summary>
    Private m_enmKana As EnmKana = EnmKana.All

#End Region

#Region "Public Method"

    ''' <summary>コンストラクタ：カナ行ボタンを横一列に並べる</summary>
    Public Sub New()
        ' Each of the 12 buttons is 72 × 45 at x = 72 × i; for example "他" (index 11) sits at x =
        ' 792, and the control is 864 wide.
        Me.SuspendLayout()
        For i As Integer = 0 To m_strArrCaption.Length - 1
            ' RadioButtons in one container uncheck each other, and Tag carries the row that the
            ' handler reads back.
            Dim rdo As New RadioButton With {
                .Name = "rdoKana" & CType(i, EnmKana).ToString(),
                .Text = m_strArrCaption(i),
                .Tag = CType(i, EnmKana),
                .Appearance = Appearance.Button,
                .TextAlign = ContentAlignment.MiddleCenter,
                .Margin = New Padding(0),
                .Location = New Point(72 * i, 0),
                .Size = New Size(72, 45),
                .TabIndex = i}
            ' The handler is attached before All is checked below, so that check fires it, but
            ' m_enmKana is already All and no KanaChanged is raised.
            AddHandler rdo.CheckedChanged, AddressOf rdoKana_CheckedChanged
            m_rdoArrKana(i) = rdo
            Me.Controls.Add(rdo)
        Next
        m_rdoArrKana(EnmKana.All).Checked = True
        Me.Size = New Size(72 * m_strArrCaption.Length, 45)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>カナフィルタ：選択中のカナ行を比較関数に渡して絞り込む</summary>
    Public Function Filter(Of T)(ienItems As IEnumerable(Of T), fncCompare As Func(Of T, EnmKana, Boolean)) As IEnumerable(Of T)
        ' The row is fixed at call time; Where runs fncCompare when the result is enumerated.
        Dim enmKana As EnmKana = m_enmKana
        Return ienItems.Where(Function(obj) fncCompare.Invoke(obj, enmKana))
    End Function

    ''' <summary>カナ比較：文字列の先頭文字がカナ行に当たるか（All は常に True）</summary>
    Public Shared Function Compare(ByVal strKana As String, ByVal enmKana As EnmKana) As Boolean
        ' With All, every string matches, including empty ones; Other matches null, empty and
        ' non-kana text.
        If enmKana = EnmKana.All Then Return True
        Return GetKanaRow(strKana) = enmKana
    End Function

#End Region

#Region "Private method"

    ''' <summary>先頭文字のカナ行（ひらがな・半角カナも対象）</summary>
    Private Shared Function GetKanaRow(ByVal strKana As String) As EnmKana
        ' The string is known to be non-empty here, so the normalized result still has a first
        ' character.
        If String.IsNullOrEmpty(strKana) Then Return EnmKana.Other

        ' NFKC turns half-width katakana into full-width, joining a following voiced mark (ｶﾞ → ガ).
        Dim chrTop As Char = strKana.Normalize(System.Text.NormalizationForm.FormKC)(0)

        ' Hiragana ぁ-ゖ sit 0x60 below the matching katakana.
        If chrTop >= "ぁ"c AndAlso chrTop <= "ゖ"c Then chrTop = ChrW(AscW(chrTop) + &H60)

        ' The ranges follow the katakana block order and include voiced and small forms; for
        ' example "が" is shifted to "ガ" and falls in カ to ゴ, and "ッ" lies between タ and ド. "ヴ",
        ' "ヵ" and "ヶ" lie past "ン", so they are listed separately. Kanji, Latin letters and "ー"
        ' give Other.
        Select Case chrTop
            Case "ァ"c To "オ"c, "ヴ"c : Return EnmKana.A
            Case "カ"c To "ゴ"c, "ヵ"c, "ヶ"c : Return EnmKana.Ka
            Case "サ"c To "ゾ"c : Return EnmKana.Sa
            Case "タ"c To "ド"c : Return EnmKana.Ta
            Case "ナ"c To "ノ"c : Return EnmKana.Na
            Case "ハ"c To "ポ"c : Return EnmKana.Ha
            Case "マ"c To "モ"c : Return EnmKana.Ma
            Case "ャ"c To "ヨ"c : Return EnmKana.Ya
            Case "ラ"c To "ロ"c : Return EnmKana.Ra
            Case "ヮ"c To "ン"c : Return EnmKana.Wa
            Case Else : Return EnmKana.Other
        End Select
    End Function

    ''' <summary>カナ行ボタン選択時</summary>
    Private Sub rdoKana_CheckedChanged(sender As Object, e As EventArgs)
        ' A CheckedChanged event comes from a button made in the constructor, so the sender is
        ' always a RadioButton whose Tag is an EnmKana.
        Dim rdo As RadioButton = CType(sender, RadioButton)
        ' Unchecking the old button also fires; only the newly checked one counts.
        If rdo.Checked AndAlso m_enmKana <> CType(rdo.Tag, EnmKana) Then
            ' The new row is stored before the event is raised, so handlers that call Filter
            ' already get the new selection.
            m_enmKana = CType(rdo.Tag, EnmKana)
            RaiseEvent KanaChanged(Me, New EventArgs())
        End If
    End Sub

#End Region

End Class
