' Stand-in for the commercial GrapeCity control suite (InputMan): editors (date, number, text, combo), side buttons, validators, shortcuts.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Globalization
Imports GrapeCity.Win.Editors.Fields

Namespace GrapeCity.Win.Editors

    Public Enum ButtonVisibility
        Always
        NotShown
        ShowOnFocus
        Never
    End Enum

    Public Enum CalendarType
        Western
        Japanese
    End Enum

    Public Enum LengthUnit
        [Char]
        [Byte]
    End Enum

    Public Enum MaxMinBehavior
        CancelInput
        Clip
    End Enum

    Public Enum ReadingStringOutputMode
        FullwidthKatakana
        HalfwidthKatakana
        Hiragana
    End Enum

    Public Enum ScrollBarMode
        Fixed
        Automatic
    End Enum

    Public Enum ValueSignControl
        NoControl
        Positive
        Negative
    End Enum

#Region "サイドボタン"
    ''' <summary>エディタ横のボタンの基底。持ち主の右端に小さなボタンとして置かれる</summary>
    Public MustInherit Class SideButtonBase
        Private m_enmVisible As ButtonVisibility = ButtonVisibility.Always
        Friend m_ctlParent As Control
        Friend m_btn As Button

        Public Property Name As String
        Public Property Text As String = "…"

        ''' <summary>Always/ShowOnFocus は表示、NotShown/Never は非表示</summary>
        Public Property Visible As ButtonVisibility
            Get
                Return m_enmVisible
            End Get
            Set(value As ButtonVisibility)
                m_enmVisible = value
                If m_btn IsNot Nothing Then m_btn.Visible = IsShown
            End Set
        End Property

        Friend ReadOnly Property IsShown As Boolean
            Get
                Return m_enmVisible = ButtonVisibility.Always OrElse m_enmVisible = ButtonVisibility.ShowOnFocus
            End Get
        End Property

        Public ReadOnly Property Parent As Control
            Get
                Return m_ctlParent
            End Get
        End Property

        Public Event Click As EventHandler

        Public Sub PerformClick()
            OnClick(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        ''' <summary>この持ち主の上でボタンとして描くか</summary>
        Friend Overridable Function HasButton(owner As Control) As Boolean
            Return True
        End Function
    End Class

    ''' <summary>ドロップダウンを開くボタン（日付エディタではカレンダー）</summary>
    Public Class DropDownButton
        Inherits SideButtonBase
        Public Sub New()
            Text = "▼"
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If TypeOf Parent Is GcDateTime Then CType(Parent, GcDateTime).ShowDropDownCalendar()
        End Sub

        ''' <summary>開く物を持つのは日付エディタだけ</summary>
        Friend Overrides Function HasButton(owner As Control) As Boolean
            Return TypeOf owner Is GcDateTime
        End Function
    End Class

    Public Class SideButton
        Inherits SideButtonBase
    End Class

    Public Class SymbolButton
        Inherits SideButtonBase
    End Class

    Public Class SideButtonCollection
        Inherits Collection(Of SideButtonBase)
        Private ReadOnly m_owner As Control

        Friend Sub New(owner As Control)
            m_owner = owner
        End Sub

        Public Sub AddRange(arr As IEnumerable(Of SideButtonBase))
            For Each b In arr
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As SideButtonBase)
            MyBase.InsertItem(index, item)
            item.m_ctlParent = m_owner
            If Not item.HasButton(m_owner) Then Return
            item.m_btn = New Button With {.Text = item.Text, .Dock = DockStyle.Right, .Width = 18, .TabStop = False,
                                          .FlatStyle = FlatStyle.Flat, .Cursor = Cursors.Default, .Visible = item.IsShown}
            item.m_btn.FlatAppearance.BorderSize = 0
            AddHandler item.m_btn.Click, Sub() item.PerformClick()
            m_owner.Controls.Add(item.m_btn)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            If item.m_btn IsNot Nothing Then
                m_owner.Controls.Remove(item.m_btn)
                item.m_btn.Dispose()
                item.m_btn = Nothing
            End If
            item.m_ctlParent = Nothing
            MyBase.RemoveItem(index)
        End Sub

        Protected Overrides Sub ClearItems()
            While Count > 0
                RemoveItem(Count - 1)
            End While
        End Sub
    End Class
#End Region

#Region "共通の基底"
    ''' <summary>InputMan 系テキストエディタの共通部分（読み取り専用色・ショートカット）</summary>
    Public MustInherit Class GcEditBase
        Inherits TextBox
        Implements ISupportInitialize

        Private m_clrReadOnlyBack As Color = Color.Empty
        Private m_clrReadOnlyFore As Color = Color.Empty
        Private m_clrBack As Color = Color.Empty
        Private m_clrFore As Color = Color.Empty
        Private m_bApplyingColor As Boolean
        Protected m_bInit As Boolean
        ''' <summary>フォーカスがあり編集用の書式で表示中か</summary>
        Protected m_bEditing As Boolean
        Private ReadOnly m_objSideButtons As SideButtonCollection

        Protected Sub New()
            m_objSideButtons = New SideButtonCollection(Me)
        End Sub

        Public ReadOnly Property SideButtons As SideButtonCollection
            Get
                Return m_objSideButtons
            End Get
        End Property

        Public Property ReadOnlyBackColor As Color
            Get
                Return m_clrReadOnlyBack
            End Get
            Set(value As Color)
                m_clrReadOnlyBack = value
                ApplyReadOnlyColors()
            End Set
        End Property

        Public Property ReadOnlyForeColor As Color
            Get
                Return m_clrReadOnlyFore
            End Get
            Set(value As Color)
                m_clrReadOnlyFore = value
                ApplyReadOnlyColors()
            End Set
        End Property

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            If Not m_bApplyingColor Then m_clrBack = BackColor
            MyBase.OnBackColorChanged(e)
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            If Not m_bApplyingColor Then m_clrFore = ForeColor
            MyBase.OnForeColorChanged(e)
        End Sub

        Protected Overrides Sub OnReadOnlyChanged(e As EventArgs)
            ApplyReadOnlyColors()
            MyBase.OnReadOnlyChanged(e)
        End Sub

        Private Sub ApplyReadOnlyColors()
            m_bApplyingColor = True
            Try
                If [ReadOnly] AndAlso Not m_clrReadOnlyBack.IsEmpty Then
                    BackColor = m_clrReadOnlyBack
                ElseIf Not m_clrBack.IsEmpty Then
                    BackColor = m_clrBack
                Else
                    ResetBackColor()
                End If
                If [ReadOnly] AndAlso Not m_clrReadOnlyFore.IsEmpty Then
                    ForeColor = m_clrReadOnlyFore
                ElseIf Not m_clrFore.IsEmpty Then
                    ForeColor = m_clrFore
                Else
                    ResetForeColor()
                End If
            Finally
                m_bApplyingColor = False
            End Try
        End Sub

        ''' <summary>ショートカットキーの動作「ShortcutClear」</summary>
        Public Overridable Sub ShortcutClear()
            If Not [ReadOnly] Then Text = ""
        End Sub

        ''' <summary>GcShortcut から動作名で呼ばれる。知らない動作は何もしない</summary>
        Friend Overridable Sub DoShortcut(strAction As String)
            If strAction = "ShortcutClear" Then ShortcutClear()
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_bInit = True
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            m_bInit = False
        End Sub
    End Class
#End Region

#Region "GcTextBox"
    Public Class GcTextBox
        Inherits GcEditBase

        Private m_strFormat As String = ""
        Private m_bFixing As Boolean

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ScrollBarMode As ScrollBarMode
        Public Property MaxLengthUnit As LengthUnit = LengthUnit.Char
        Public Property HighlightText As Boolean

        ''' <summary>入力できる文字の書式（"Ｋ" = 全角カタカナ。空は制限なし）</summary>
        Public Property Format As String
            Get
                Return m_strFormat
            End Get
            Set(value As String)
                m_strFormat = If(value, "")
            End Set
        End Property

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            If HighlightText Then SelectAll()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not m_bFixing Then
                Dim strFixed = FixText(Text)
                If strFixed <> Text Then
                    m_bFixing = True
                    Dim nSel = SelectionStart
                    Text = strFixed
                    SelectionStart = Math.Min(nSel, strFixed.Length)
                    m_bFixing = False
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        ''' <summary>書式と長さ（文字数またはバイト数）に合わせて文字列を直す</summary>
        Private Function FixText(str As String) As String
            If str Is Nothing Then Return ""
            If m_strFormat.Contains("Ｋ") Then
                Dim sb As New Text.StringBuilder
                For Each c In KanaUtil.ToFullKatakana(str)
                    If KanaUtil.IsFullKatakana(c) OrElse c = "　"c OrElse c = " "c OrElse c = ControlChars.Cr OrElse c = ControlChars.Lf Then sb.Append(c)
                Next
                str = sb.ToString()
            End If
            If MaxLengthUnit = LengthUnit.Byte AndAlso MaxLength > 0 Then
                Dim nBytes As Integer = 0
                For i As Integer = 0 To str.Length - 1
                    nBytes += KanaUtil.ByteCount(str(i))
                    If nBytes > MaxLength Then Return str.Substring(0, i)
                Next
            End If
            Return str
        End Function
    End Class

    ''' <summary>かな文字の変換とバイト数の数え方（半角 1、全角 2）</summary>
    Friend Module KanaUtil
        Friend Function ToFullKatakana(str As String) As String
            Dim sb As New Text.StringBuilder(str.Length)
            For Each c In str
                If c >= ChrW(&H3041) AndAlso c <= ChrW(&H3096) Then
                    sb.Append(ChrW(AscW(c) + &H60))
                Else
                    sb.Append(c)
                End If
            Next
            Return sb.ToString()
        End Function

        Friend Function IsFullKatakana(c As Char) As Boolean
            Return (c >= ChrW(&H30A1) AndAlso c <= ChrW(&H30FE)) OrElse c = "ー"c
        End Function

        Friend Function IsKana(c As Char) As Boolean
            Return IsFullKatakana(c) OrElse (c >= ChrW(&H3041) AndAlso c <= ChrW(&H3096))
        End Function

        Friend Function ByteCount(c As Char) As Integer
            If AscW(c) < &H80 OrElse (c >= ChrW(&HFF61) AndAlso c <= ChrW(&HFF9F)) Then Return 1
            Return 2
        End Function
    End Module
#End Region

#Region "GcDateTime / GcDate"
    Public Class DropDownCalendarSetting
        ''' <summary>
        ''' ShowDropDownCalendar reads only ShowToday from this setting, so CalendarType,
        ''' HeaderFormat and UseHeaderFormat are stored but never applied, and the MonthCalendar it
        ''' opens always shows the Gregorian calendar. The GrapeCity drop-down calendar, by
        ''' contrast, can show Japanese eras when CalendarType is Japanese.
        ''' </summary>
        Public Property CalendarType As CalendarType
        Public Property HeaderFormat As String = ""
        Public Property ShowToday As Boolean = True
        Public Property UseHeaderFormat As Boolean
    End Class

    ''' <summary>日付時刻の入力。フォーカス中は Fields、それ以外は DisplayFields の書式で表示する</summary>
    Public Class GcDateTime
        Inherits GcEditBase

        Private m_datValue As Date? = Nothing
        Private m_datMin As Date = New Date(1, 1, 1)
        Private m_datMax As Date = New Date(9999, 12, 31, 23, 59, 59)
        Private ReadOnly m_objFields As New DateFieldCollection
        Private ReadOnly m_objDisplayFields As New DateDisplayFieldCollection
        Private m_bInvalid As Boolean
        Private m_bSettingText As Boolean
        Private m_enmAlign As ContentAlignment = ContentAlignment.MiddleLeft

        Public Event ValueChanged As EventHandler

        Public Sub New()
            m_objFields.Changed = AddressOf RefreshText
            m_objDisplayFields.Changed = AddressOf RefreshText
        End Sub

        Public ReadOnly Property Fields As DateFieldCollection
            Get
                Return m_objFields
            End Get
        End Property

        Public ReadOnly Property DisplayFields As DateDisplayFieldCollection
            Get
                Return m_objDisplayFields
            End Get
        End Property

        Public ReadOnly Property DropDownCalendar As New DropDownCalendarSetting

        Public Property ContentAlignment As ContentAlignment
            Get
                Return m_enmAlign
            End Get
            Set(value As ContentAlignment)
                m_enmAlign = value
                Dim n = CInt(value)
                TextAlign = If((n And &H111) <> 0, HorizontalAlignment.Left, If((n And &H222) <> 0, HorizontalAlignment.Center, HorizontalAlignment.Right))
            End Set
        End Property

        Public Property MinDate As Date
            Get
                Return m_datMin
            End Get
            Set(value As Date)
                m_datMin = value
                If m_datValue.HasValue AndAlso m_datValue.Value < value Then Me.Value = value
            End Set
        End Property

        Public Property MaxDate As Date
            Get
                Return m_datMax
            End Get
            Set(value As Date)
                m_datMax = value
                If m_datValue.HasValue AndAlso m_datValue.Value > value Then Me.Value = value
            End Set
        End Property

        ''' <summary>値。空のときは Nothing。MinDate～MaxDate の外は ArgumentOutOfRangeException</summary>
        Public Property Value As Date?
            Get
                Return m_datValue
            End Get
            Set(value As Date?)
                If value.HasValue AndAlso (value.Value < m_datMin OrElse value.Value > m_datMax) Then
                    Throw New ArgumentOutOfRangeException("Value", value.Value, "MinDate～MaxDate の範囲外です。")
                End If
                m_bInvalid = False
                If Nullable.Equals(m_datValue, value) Then
                    RefreshText()
                    Return
                End If
                m_datValue = value
                RefreshText()
                OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>値を yyyyMMddHHmmss の数字で表したもの。空のときは 0</summary>
        Public Property Number As Long
            Get
                If Not m_datValue.HasValue Then Return 0
                Return Long.Parse(m_datValue.Value.ToString("yyyyMMddHHmmss", CultureInfo.InvariantCulture))
            End Get
            Set(value As Long)
                If value = 0 Then
                    Me.Value = Nothing
                    Return
                End If
                Dim d As Date
                If Not Date.TryParseExact(value.ToString("00000000000000"), "yyyyMMddHHmmss", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                    Throw New ArgumentOutOfRangeException("Number", value, "日付として正しくない値です。")
                End If
                Me.Value = d
            End Set
        End Property

        ''' <summary>最後に確定しようとした入力が日付として不正だったか（GcDateValidator が参照）</summary>
        Friend ReadOnly Property HasInvalidInput As Boolean
            Get
                Return m_bInvalid
            End Get
        End Property

        Protected Overridable Sub OnValueChanged(e As EventArgs)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Protected Overridable ReadOnly Property DefaultPattern As String
            Get
                Return "yyyy/MM/dd HH:mm:ss"
            End Get
        End Property

        Private Function EditParts() As List(Of DateField)
            If m_objFields.Count > 0 Then Return m_objFields.ToList()
            Dim c As New DateFieldCollection
            c.AddRange(DefaultPattern)
            Return c.ToList()
        End Function

        ''' <summary>書式に沿った文字列（bEdit = 編集用）</summary>
        Friend Function FormatValue(d As Date, bEdit As Boolean) As String
            Dim sb As New Text.StringBuilder
            If bEdit OrElse m_objDisplayFields.Count = 0 Then
                For Each f In EditParts()
                    sb.Append(f.Format(d))
                Next
            Else
                For Each f In m_objDisplayFields
                    sb.Append(f.Format(d))
                Next
            End If
            Return sb.ToString()
        End Function

        Private Sub RefreshText()
            m_bSettingText = True
            Try
                MyBase.Text = If(m_datValue.HasValue, FormatValue(m_datValue.Value, m_bEditing), "")
            Finally
                m_bSettingText = False
            End Try
        End Sub

        ''' <summary>入力文字列を日付に直す。書式どおり・数字だけ（yyyyMMdd[HHmmss]）・一般的な日付表記を受け付ける</summary>
        Friend Function TryParseText(str As String, ByRef r_dte As Date) As Boolean
            str = str.Trim()
            Dim dteBase As Date = If(m_datValue, Date.Today)
            Dim parts = EditParts().Select(Function(f) Tuple.Create(f.Kind, f.Literal))
            If EraTable.TryParseParts(parts, str, dteBase, r_dte) Then Return True
            If m_objDisplayFields.Count > 0 AndAlso
               EraTable.TryParseParts(m_objDisplayFields.Select(Function(f) Tuple.Create(f.Kind, f.Literal)), str, dteBase, r_dte) Then Return True
            If str.Length = 8 OrElse str.Length = 14 Then
                If Date.TryParseExact(str, If(str.Length = 8, "yyyyMMdd", "yyyyMMddHHmmss"), CultureInfo.InvariantCulture, DateTimeStyles.None, r_dte) Then Return True
            End If
            Return Date.TryParse(str, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, r_dte)
        End Function

        ''' <summary>入力中の文字列を値へ確定する。不正なら HasInvalidInput が立ち、値は変えない</summary>
        Friend Sub CommitText()
            If m_bSettingText Then Return
            Dim str = MyBase.Text
            If str.Trim() = "" Then
                Me.Value = Nothing
                Return
            End If
            Dim d As Date
            If TryParseText(str, d) AndAlso d >= m_datMin AndAlso d <= m_datMax Then
                Me.Value = d
            Else
                m_bInvalid = True
            End If
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            m_bEditing = True
            MyBase.OnEnter(e)
            If Not m_bInvalid Then RefreshText()
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            CommitText()
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnValidated(e As EventArgs)
            m_bInvalid = False
            RefreshText()
            MyBase.OnValidated(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            m_bEditing = False
            MyBase.OnLeave(e)
            If Not CausesValidation Then
                CommitText()
                If Not m_bInvalid Then RefreshText()
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowDropDownCalendar()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                CommitText()
                If Not m_bInvalid Then RefreshText()
            End If
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>カレンダーを開き、選んだ日を値にする（時刻は保つ）</summary>
        Public Sub ShowDropDownCalendar()
            If [ReadOnly] OrElse Not Enabled Then Return
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1, .ShowToday = DropDownCalendar.ShowToday}
            Dim dMin = If(m_datMin < cal.MinDate, cal.MinDate, m_datMin)
            Dim dMax = If(m_datMax > cal.MaxDate, cal.MaxDate, m_datMax)
            cal.MinDate = dMin.Date
            cal.MaxDate = dMax.Date
            Dim dCur As Date = If(m_datValue, Date.Today)
            If dCur >= cal.MinDate AndAlso dCur <= cal.MaxDate Then cal.SetDate(dCur)
            Dim host As New ToolStripControlHost(cal) With {.Margin = Padding.Empty, .Padding = Padding.Empty}
            Dim dd As New ToolStripDropDown With {.Padding = Padding.Empty}
            dd.Items.Add(host)
            AddHandler cal.DateSelected,
                Sub(s, ev)
                    Dim t = If(m_datValue.HasValue, m_datValue.Value.TimeOfDay, TimeSpan.Zero)
                    Dim dNew = ev.Start.Date.Add(t)
                    If dNew > m_datMax Then dNew = m_datMax
                    If dNew < m_datMin Then dNew = m_datMin
                    Me.Value = dNew
                    dd.Close()
                End Sub
            AddHandler dd.Closed, Sub() dd.Dispose()
            dd.Show(Me, New Point(0, Height))
        End Sub

        Public Overrides Sub ShortcutClear()
            If Not [ReadOnly] Then Me.Value = Nothing
        End Sub

        ''' <summary>ショートカット「SetNow」: 現在日時を値にする</summary>
        Public Sub SetNow()
            If [ReadOnly] Then Return
            Dim d = Now
            If d < m_datMin Then d = m_datMin
            If d > m_datMax Then d = m_datMax
            Me.Value = d
        End Sub

        ''' <summary>ショートカット「ApplyRecommendedValue」: 入力中の文字列を確定する（空なら現在日時）</summary>
        Public Sub ApplyRecommendedValue()
            If [ReadOnly] Then Return
            If MyBase.Text.Trim() = "" Then
                SetNow()
            Else
                CommitText()
                If Not m_bInvalid Then RefreshText()
            End If
        End Sub

        Friend Overrides Sub DoShortcut(strAction As String)
            Select Case strAction
                Case "ShortcutClear" : ShortcutClear()
                Case "SetNow" : SetNow()
                Case "ApplyRecommendedValue" : ApplyRecommendedValue()
            End Select
        End Sub
    End Class

    ''' <summary>日付（時刻なし）の入力</summary>
    Public Class GcDate
        Inherits GcDateTime

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Protected Overrides ReadOnly Property DefaultPattern As String
            Get
                Return "yyyy/MM/dd"
            End Get
        End Property
    End Class
#End Region

#Region "GcNumber"
    ''' <summary>数値書式の部品</summary>
    Public Class NumberFieldPart
        Public Property Font As Font
        Public Property MinDigits As Integer
        Public Property MaxDigits As Integer = -1
        Public Property GroupSizes As Integer() = {3}
        Public Property PositivePattern As String = ""
        Public Property NegativePattern As String = "-"
    End Class

    Public Class NumberFieldCollection
        Public ReadOnly Property SignPrefix As New NumberFieldPart
        Public ReadOnly Property IntegerPart As New NumberFieldPart With {.MinDigits = 1}
        Public ReadOnly Property DecimalSeparator As New NumberFieldPart
        Public ReadOnly Property DecimalPart As New NumberFieldPart With {.MaxDigits = 0}
        Public ReadOnly Property SignSuffix As New NumberFieldPart With {.NegativePattern = ""}
        Friend Changed As Action

        ''' <summary>
        ''' 書式「数値書式,正の接頭辞,正の接尾辞,負の接頭辞,負の接尾辞」で設定する（例: "##,##0.00,,,-,"）。
        ''' 数値書式の中のカンマは桁区切り。
        ''' </summary>
        Public Sub SetFields(strFormat As String)
            Dim arr = strFormat.Split(","c)
            Dim nNum = Math.Max(1, arr.Length - 4)
            Dim strNum = String.Join(",", arr.Take(nNum))
            Dim strAt = Function(i As Integer) If(nNum + i < arr.Length, arr(nNum + i), "")
            SignPrefix.PositivePattern = strAt(0)
            SignSuffix.PositivePattern = strAt(1)
            SignPrefix.NegativePattern = strAt(2)
            SignSuffix.NegativePattern = strAt(3)

            Dim nDot = strNum.IndexOf("."c)
            Dim strInt = If(nDot >= 0, strNum.Substring(0, nDot), strNum)
            Dim strDec = If(nDot >= 0, strNum.Substring(nDot + 1), "")
            Dim strIntDigits = strInt.Replace(",", "")
            IntegerPart.MaxDigits = strIntDigits.Length
            IntegerPart.MinDigits = strIntDigits.Count(Function(c) c = "0"c)
            Dim nComma = strInt.LastIndexOf(","c)
            IntegerPart.GroupSizes = If(nComma >= 0, {strInt.Length - nComma - 1}, {0})
            DecimalPart.MaxDigits = strDec.Length
            DecimalPart.MinDigits = strDec.Count(Function(c) c = "0"c)
            Changed?.Invoke()
        End Sub

        Friend Function Format(dec As Decimal, bEdit As Boolean) As String
            Dim nMaxDec = If(DecimalPart.MaxDigits < 0, 28, DecimalPart.MaxDigits)
            Dim decAbs = Math.Round(Math.Abs(dec), Math.Min(nMaxDec, 28))
            Dim nfi = CType(CultureInfo.InvariantCulture.NumberFormat.Clone(), NumberFormatInfo)
            Dim bGroup = Not bEdit AndAlso IntegerPart.GroupSizes IsNot Nothing AndAlso IntegerPart.GroupSizes.Length > 0 AndAlso IntegerPart.GroupSizes(0) > 0
            If bGroup Then nfi.NumberGroupSizes = IntegerPart.GroupSizes
            Dim strIntFmt = If(bGroup, "#,", "") & New String("0"c, Math.Max(1, IntegerPart.MinDigits))
            If IntegerPart.MinDigits = 0 Then strIntFmt = If(bGroup, "#,#", "#")
            Dim strDecFmt = ""
            If nMaxDec > 0 Then strDecFmt = "." & New String("0"c, Math.Min(DecimalPart.MinDigits, nMaxDec)) & New String("#"c, Math.Max(0, nMaxDec - DecimalPart.MinDigits))
            Dim str = decAbs.ToString(strIntFmt & strDecFmt, nfi)
            If bEdit Then Return If(dec < 0, "-", "") & str
            If dec < 0 Then Return SignPrefix.NegativePattern & str & SignSuffix.NegativePattern
            Return SignPrefix.PositivePattern & str & SignSuffix.PositivePattern
        End Function
    End Class

    Public Class SpinSetting
        Public Property Wrap As Boolean
        Public Property Increment As Decimal = 1D
        Public Property AllowSpin As Boolean = True
    End Class

    ''' <summary>数値の入力。値は Decimal?（空は Nothing）で MinValue～MaxValue に収める</summary>
    Public Class GcNumber
        Inherits GcEditBase

        Private m_decValue As Decimal? = Nothing
        Private m_decMin As Decimal = -999999999D
        Private m_decMax As Decimal = 999999999D
        Private m_bSettingText As Boolean
        Private ReadOnly m_objFields As New NumberFieldCollection

        Public Event ValueChanged As EventHandler

        Public Sub New()
            m_objFields.Changed = AddressOf RefreshText
            TextAlign = HorizontalAlignment.Right
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Fields As NumberFieldCollection
            Get
                Return m_objFields
            End Get
        End Property

        Public Property AllowDeleteToNull As Boolean = True
        Public Property MaxMinBehavior As MaxMinBehavior = MaxMinBehavior.CancelInput
        Public Property ValueSign As ValueSignControl = ValueSignControl.NoControl
        Public ReadOnly Property Spin As New SpinSetting

        Public Property MinValue As Decimal
            Get
                Return m_decMin
            End Get
            Set(value As Decimal)
                m_decMin = value
                If m_decValue.HasValue AndAlso m_decValue.Value < value Then Me.Value = value
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return m_decMax
            End Get
            Set(value As Decimal)
                m_decMax = value
                If m_decValue.HasValue AndAlso m_decValue.Value > value Then Me.Value = value
            End Set
        End Property

        ''' <summary>値。空は Nothing。MinValue～MaxValue の外は ArgumentOutOfRangeException</summary>
        Public Property Value As Decimal?
            Get
                Return m_decValue
            End Get
            Set(value As Decimal?)
                If value.HasValue AndAlso (value.Value < m_decMin OrElse value.Value > m_decMax) Then
                    Throw New ArgumentOutOfRangeException("Value", value.Value, "MinValue～MaxValue の範囲外です。")
                End If
                If Nullable.Equals(m_decValue, value) Then
                    RefreshText()
                    Return
                End If
                m_decValue = value
                RefreshText()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub RefreshText()
            m_bSettingText = True
            Try
                MyBase.Text = If(m_decValue.HasValue, m_objFields.Format(m_decValue.Value, m_bEditing), "")
            Finally
                m_bSettingText = False
            End Try
        End Sub

        ''' <summary>入力中の文字列を値へ確定する。範囲外・符号違反は MaxMinBehavior に従う</summary>
        Private Sub CommitText()
            If m_bSettingText Then Return
            Dim str = MyBase.Text.Trim()
            For Each strSign In {m_objFields.SignPrefix.PositivePattern, m_objFields.SignSuffix.PositivePattern}
                If strSign <> "" Then str = str.Replace(strSign, "")
            Next
            Dim bNeg = False
            For Each strSign In {m_objFields.SignPrefix.NegativePattern, m_objFields.SignSuffix.NegativePattern, "-"}
                If strSign <> "" AndAlso str.Contains(strSign) Then bNeg = True : str = str.Replace(strSign, "")
            Next
            str = str.Replace(",", "").Trim()
            If str = "" Then
                If AllowDeleteToNull Then Me.Value = Nothing Else RefreshText()
                Return
            End If
            Dim dec As Decimal
            If Not Decimal.TryParse(str, NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, dec) Then
                RefreshText()
                Return
            End If
            If bNeg Then dec = -dec
            If ValueSign = ValueSignControl.Positive AndAlso dec < 0 Then dec = -dec
            If ValueSign = ValueSignControl.Negative AndAlso dec > 0 Then dec = -dec
            If m_objFields.DecimalPart.MaxDigits >= 0 Then dec = Math.Round(dec, Math.Min(m_objFields.DecimalPart.MaxDigits, 28))
            If dec < m_decMin OrElse dec > m_decMax Then
                If MaxMinBehavior = MaxMinBehavior.Clip Then
                    dec = Math.Max(m_decMin, Math.Min(m_decMax, dec))
                Else
                    RefreshText()
                    Return
                End If
            End If
            Me.Value = dec
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            m_bEditing = True
            MyBase.OnEnter(e)
            RefreshText()
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            CommitText()
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            m_bEditing = False
            MyBase.OnLeave(e)
            CommitText()
            RefreshText()
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            ' 数字・小数点・符号・制御文字だけを受け付ける
            Dim c = e.KeyChar
            If Not (Char.IsDigit(c) OrElse Char.IsControl(c) OrElse c = "-"c OrElse
                    (c = "."c AndAlso m_objFields.DecimalPart.MaxDigits <> 0)) Then
                e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) AndAlso Spin.AllowSpin AndAlso Not [ReadOnly] Then
                CommitText()
                Dim dec = If(m_decValue, 0D) + If(e.KeyCode = Keys.Up, Spin.Increment, -Spin.Increment)
                If dec > m_decMax Then dec = If(Spin.Wrap, m_decMin, m_decMax)
                If dec < m_decMin Then dec = If(Spin.Wrap, m_decMax, m_decMin)
                Me.Value = dec
                SelectAll()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Enter Then
                CommitText()
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Public Overrides Sub ShortcutClear()
            If Not [ReadOnly] AndAlso AllowDeleteToNull Then Me.Value = Nothing
        End Sub

        ''' <summary>ショートカット「SetZero」</summary>
        Public Sub SetZero()
            If Not [ReadOnly] AndAlso 0D >= m_decMin AndAlso 0D <= m_decMax Then Me.Value = 0D
        End Sub

        ''' <summary>ショートカット「SwitchSign」: 符号の制御に反しない場合だけ符号を反転する</summary>
        Public Sub SwitchSign()
            If [ReadOnly] OrElse Not m_decValue.HasValue OrElse ValueSign <> ValueSignControl.NoControl Then Return
            Dim dec = -m_decValue.Value
            If dec >= m_decMin AndAlso dec <= m_decMax Then Me.Value = dec
        End Sub

        ''' <summary>ショートカット「ApplyRecommendedValue」: 入力中の文字列を確定する</summary>
        Public Sub ApplyRecommendedValue()
            If Not [ReadOnly] Then CommitText() : RefreshText()
        End Sub

        Friend Overrides Sub DoShortcut(strAction As String)
            Select Case strAction
                Case "ShortcutClear" : ShortcutClear()
                Case "SetZero" : SetZero()
                Case "SwitchSign" : SwitchSign()
                Case "ApplyRecommendedValue" : ApplyRecommendedValue()
            End Select
        End Sub
    End Class
#End Region

#Region "GcComboBox"
    Public Class ListHeaderPaneSetting
        Public Property Height As Integer
        Public Property Visible As Boolean
    End Class

    Public Class GcComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property ListHeaderPane As New ListHeaderPaneSetting

        ''' <summary>ComboBox は自前のドロップダウンボタンを持つので、ボタンは一覧に保持するだけ</summary>
        Public ReadOnly Property SideButtons As New List(Of SideButtonBase)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
#End Region

#Region "拡張コンポーネント（ショートカット・IME・検証）"
    ''' <summary>キーと、そのキーで動かす対象・動作名の組</summary>
    Public Class ShortcutCollection
        Public ReadOnly Property Keys As Keys()
        Public ReadOnly Property Targets As Object()
        Public ReadOnly Property Actions As String()

        Public Sub New(arrKeys As Keys(), arrTargets As Object(), arrActions As String())
            Keys = arrKeys : Targets = arrTargets : Actions = arrActions
        End Sub
    End Class

    ''' <summary>コントロールにショートカットキーを割り当てる</summary>
    Public Class GcShortcut
        Inherits Component

        Private ReadOnly m_dic As New Dictionary(Of Control, ShortcutCollection)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetShortcuts(ctl As Control, sc As ShortcutCollection)
            If Not m_dic.ContainsKey(ctl) Then AddHandler ctl.KeyDown, AddressOf Control_KeyDown
            m_dic(ctl) = sc
        End Sub

        Private Sub Control_KeyDown(sender As Object, e As KeyEventArgs)
            Dim sc As ShortcutCollection = Nothing
            If Not m_dic.TryGetValue(CType(sender, Control), sc) OrElse sc Is Nothing Then Return
            For i As Integer = 0 To sc.Keys.Length - 1
                If sc.Keys(i) = e.KeyData AndAlso i < sc.Actions.Length Then
                    Dim target = If(i < sc.Targets.Length, sc.Targets(i), sender)
                    If TypeOf target Is GcEditBase Then
                        CType(target, GcEditBase).DoShortcut(sc.Actions(i))
                        e.Handled = True
                        e.SuppressKeyPress = True
                    End If
                    Return
                End If
            Next
        End Sub
    End Class

    ''' <summary>ふりがなの出力先の設定</summary>
    Public Class ReadingStringOutput
        Public ReadOnly Property Target As GcTextBox
        Public ReadOnly Property Mode As ReadingStringOutputMode
        Public ReadOnly Property Append As Boolean

        Public Sub New(tbxTarget As GcTextBox, enmMode As ReadingStringOutputMode, bAppend As Boolean)
            Target = tbxTarget : Mode = enmMode : Append = bAppend
        End Sub
    End Class

    ''' <summary>
    ''' 入力の読みを別のテキストボックスへ出す。IME の読みは取れないので、
    ''' 入力元に打たれたかな文字を読みとして変換して出力する。
    ''' </summary>
    Public Class GcIme
        Inherits Component

        Private ReadOnly m_dic As New Dictionary(Of Control, ReadingStringOutput)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetReadingStringOutput(ctl As Control, objOutput As ReadingStringOutput)
            If Not m_dic.ContainsKey(ctl) Then AddHandler ctl.TextChanged, AddressOf Control_TextChanged
            m_dic(ctl) = objOutput
        End Sub

        Private Sub Control_TextChanged(sender As Object, e As EventArgs)
            Dim objOut As ReadingStringOutput = Nothing
            If Not m_dic.TryGetValue(CType(sender, Control), objOut) OrElse objOut?.Target Is Nothing Then Return
            Dim str = CType(sender, Control).Text
            If str = "" OrElse Not str.All(Function(c) KanaUtil.IsKana(c) OrElse c = " "c OrElse c = "　"c) Then Return
            Dim strOut = KanaUtil.ToFullKatakana(str)
            If objOut.Mode = ReadingStringOutputMode.Hiragana Then
                strOut = New String(strOut.Select(Function(c) If(c >= ChrW(&H30A1) AndAlso c <= ChrW(&H30F6), ChrW(AscW(c) - &H60), c)).ToArray())
            End If
            objOut.Target.Text = If(objOut.Append, objOut.Target.Text & strOut, strOut)
        End Sub
    End Class

    ''' <summary>検証失敗時の動作の基底</summary>
    Public MustInherit Class ValidateAction
        Friend MustOverride Sub Execute(ctl As Control, strMessage As String, e As CancelEventArgs)
    End Class

    ''' <summary>検証失敗時にバルーンで知らせる</summary>
    Public Class GcBalloonTipNotify
        Inherits ValidateAction
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIcon As ToolTipIcon = ToolTipIcon.Warning
        Private m_ttp As ToolTip
        ''' <summary>表示中のバルーンとその対象（HideAll で消す）</summary>
        Private Shared ReadOnly s_dicShown As New Dictionary(Of ToolTip, Control)

        Friend Overrides Sub Execute(ctl As Control, strMessage As String, e As CancelEventArgs)
            If m_ttp Is Nothing Then m_ttp = New ToolTip With {.IsBalloon = True}
            m_ttp.ToolTipTitle = ToolTipTitle
            m_ttp.ToolTipIcon = ToolTipIcon
            m_ttp.Show(If(strMessage, ""), ctl, 0, ctl.Height, 3000)
            s_dicShown(m_ttp) = ctl
        End Sub

        ''' <summary>表示中のバルーンをすべて消す</summary>
        Public Shared Sub HideAll()
            For Each kv In s_dicShown
                If Not kv.Value.IsDisposed Then kv.Key.Hide(kv.Value)
            Next
            s_dicShown.Clear()
        End Sub
    End Class

    ''' <summary>検証失敗時にフォーカスを留める</summary>
    Public Class FocusProcess
        Inherits ValidateAction
        Public Property PreventFocusLeave As Boolean

        Friend Overrides Sub Execute(ctl As Control, strMessage As String, e As CancelEventArgs)
            If PreventFocusLeave Then e.Cancel = True
        End Sub
    End Class

    Public Class ValidateActionCollection
        Inherits List(Of ValidateAction)
    End Class

    Public Class ValidateItemCollection
        Inherits List(Of Object)
    End Class

    ''' <summary>検証項目の基底（失敗時のメッセージを持つ）</summary>
    Public MustInherit Class ValidateItemBase
        Public Property InvalidMessage As String = ""
        Friend MustOverride Function IsInvalid(ctl As Control) As Boolean
    End Class

    ''' <summary>検証コンポーネントの共通部分: 対象の Validating で検証項目を調べ、失敗なら動作を実行する</summary>
    Public MustInherit Class GcValidatorBase
        Inherits Component

        Public ReadOnly Property DefaultValidateActions As New ValidateActionCollection
        Public ReadOnly Property DefaultValidateItems As New ValidateItemCollection
        Private ReadOnly m_dicActions As New Dictionary(Of Control, ValidateActionCollection)
        Private ReadOnly m_dicItems As New Dictionary(Of Control, ValidateItemCollection)
        Private ReadOnly m_setUseDefActions As New HashSet(Of Control)
        Private ReadOnly m_setUseDefItems As New HashSet(Of Control)
        Private ReadOnly m_setHooked As New HashSet(Of Control)

        Private Sub Hook(ctl As Control)
            If m_setHooked.Add(ctl) Then AddHandler ctl.Validating, AddressOf Control_Validating
        End Sub

        Public Function GetValidateActions(ctl As Control) As ValidateActionCollection
            Hook(ctl)
            If Not m_dicActions.ContainsKey(ctl) Then m_dicActions(ctl) = New ValidateActionCollection
            Return m_dicActions(ctl)
        End Function

        Public Function GetValidateItems(ctl As Control) As ValidateItemCollection
            Hook(ctl)
            If Not m_dicItems.ContainsKey(ctl) Then m_dicItems(ctl) = New ValidateItemCollection
            Return m_dicItems(ctl)
        End Function

        Public Sub SetUseDefaultValidateActions(ctl As Control, bUse As Boolean)
            Hook(ctl)
            If bUse Then m_setUseDefActions.Add(ctl) Else m_setUseDefActions.Remove(ctl)
        End Sub

        Public Sub SetUseDefaultValidateItems(ctl As Control, bUse As Boolean)
            Hook(ctl)
            If bUse Then m_setUseDefItems.Add(ctl) Else m_setUseDefItems.Remove(ctl)
        End Sub

        Private Sub Control_Validating(sender As Object, e As CancelEventArgs)
            Check(CType(sender, Control), e)
        End Sub

        ''' <summary>失敗した最初の項目で動作を実行し True を返す</summary>
        Private Function Check(ctl As Control, e As CancelEventArgs) As Boolean
            Dim lstItems As New List(Of Object)
            If m_dicItems.ContainsKey(ctl) Then lstItems.AddRange(m_dicItems(ctl))
            If m_setUseDefItems.Contains(ctl) Then lstItems.AddRange(DefaultValidateItems)
            For Each objItem In lstItems.OfType(Of ValidateItemBase)()
                If objItem.IsInvalid(ctl) Then
                    Dim lstActions As New List(Of ValidateAction)
                    If m_dicActions.ContainsKey(ctl) Then lstActions.AddRange(m_dicActions(ctl))
                    If m_setUseDefActions.Contains(ctl) Then lstActions.AddRange(DefaultValidateActions)
                    For Each act In lstActions
                        act.Execute(ctl, objItem.InvalidMessage, e)
                    Next
                    Return True
                End If
            Next
            Return False
        End Function
    End Class

    ''' <summary>日付エディタの検証</summary>
    Public Class GcDateValidator
        Inherits GcValidatorBase

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>日付として不正な入力を検出する</summary>
        Public Class InvalidValue
            Inherits ValidateItemBase
            Friend Overrides Function IsInvalid(ctl As Control) As Boolean
                Return TypeOf ctl Is GcDateTime AndAlso CType(ctl, GcDateTime).HasInvalidInput
            End Function
        End Class

        ''' <summary>値が範囲外（空は対象外）</summary>
        Public Class RangeValue
            Inherits ValidateItemBase
            Public Property MinValue As Date = Date.MinValue
            Public Property MaxValue As Date = Date.MaxValue
            Friend Overrides Function IsInvalid(ctl As Control) As Boolean
                If Not TypeOf ctl Is GcDateTime Then Return False
                Dim v = CType(ctl, GcDateTime).Value
                Return v.HasValue AndAlso (v.Value < MinValue OrElse v.Value > MaxValue)
            End Function
        End Class
    End Class

    ''' <summary>数値エディタの検証</summary>
    Public Class GcNumberValidator
        Inherits GcValidatorBase

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>値が範囲外（空は対象外）</summary>
        Public Class RangeValue
            Inherits ValidateItemBase
            Public Property MinValue As Decimal = Decimal.MinValue
            Public Property MaxValue As Decimal = Decimal.MaxValue
            Friend Overrides Function IsInvalid(ctl As Control) As Boolean
                If Not TypeOf ctl Is GcNumber Then Return False
                Dim v = CType(ctl, GcNumber).Value
                Return v.HasValue AndAlso (v.Value < MinValue OrElse v.Value > MaxValue)
            End Function
        End Class
    End Class
#End Region

End Namespace
