' Stand-in for the commercial GrapeCity control suite (InputMan): date field definitions and the Japanese era formatting they use.
Imports System.Collections.ObjectModel
Imports System.Text
Imports System.Text.RegularExpressions

Namespace GrapeCity.Win.Editors.Fields

    ''' <summary>日付書式の部品（編集用・表示用で共用）</summary>
    Friend Enum DatePartKind
        Era         ' ggg/gg/g
        EraYear     ' ee/e
        Year        ' yyyy/yy
        Month       ' MM/M
        Day         ' dd/d
        Hour        ' HH/H
        Minute      ' mm/m
        Second      ' ss/s
        Literal
    End Enum

    ''' <summary>和暦の元号表（開始日）</summary>
    Friend Module EraTable
        Friend ReadOnly Names As String() = {"明治", "大正", "昭和", "平成", "令和"}
        Friend ReadOnly Letters As String() = {"M", "T", "S", "H", "R"}
        Friend ReadOnly Starts As Date() = {New Date(1868, 9, 8), New Date(1912, 7, 30), New Date(1926, 12, 25), New Date(1989, 1, 8), New Date(2019, 5, 1)}

        ''' <summary>元号の番号（明治より前は -1）</summary>
        Friend Function EraIndex(d As Date) As Integer
            For i As Integer = Starts.Length - 1 To 0 Step -1
                If d.Date >= Starts(i) Then Return i
            Next
            Return -1
        End Function

        Friend Function EraYear(d As Date) As Integer
            Dim i = EraIndex(d)
            If i < 0 Then Return d.Year
            Return d.Year - Starts(i).Year + 1
        End Function

        ''' <summary>元号名・略字から番号を得る（見つからなければ -1）</summary>
        Friend Function FindEra(s As String) As Integer
            For i As Integer = 0 To Names.Length - 1
                If s = Names(i) OrElse s = Names(i).Substring(0, 1) OrElse String.Equals(s, Letters(i), StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>日付書式（ggg ee年MM月dd日 など）を部品に分解する</summary>
        Friend Function ParsePattern(strPattern As String) As List(Of Tuple(Of DatePartKind, Integer, String))
            Dim lst As New List(Of Tuple(Of DatePartKind, Integer, String))
            Dim sbLit As New StringBuilder
            Dim i As Integer = 0
            While i < strPattern.Length
                Dim c = strPattern(i)
                Dim n As Integer = 1
                While i + n < strPattern.Length AndAlso strPattern(i + n) = c
                    n += 1
                End While
                Dim kind As DatePartKind = DatePartKind.Literal
                Select Case c
                    Case "g"c : kind = DatePartKind.Era
                    Case "e"c : kind = DatePartKind.EraYear
                    Case "y"c : kind = DatePartKind.Year
                    Case "M"c : kind = DatePartKind.Month
                    Case "d"c : kind = DatePartKind.Day
                    Case "H"c : kind = DatePartKind.Hour
                    Case "m"c : kind = DatePartKind.Minute
                    Case "s"c : kind = DatePartKind.Second
                End Select
                If kind = DatePartKind.Literal Then
                    sbLit.Append(c, n)
                Else
                    If sbLit.Length > 0 Then lst.Add(Tuple.Create(DatePartKind.Literal, 0, sbLit.ToString())) : sbLit.Clear()
                    lst.Add(Tuple.Create(kind, n, ""))
                End If
                i += n
            End While
            If sbLit.Length > 0 Then lst.Add(Tuple.Create(DatePartKind.Literal, 0, sbLit.ToString()))
            Return lst
        End Function

        ''' <summary>部品1つ分の文字列</summary>
        Friend Function FormatPart(kind As DatePartKind, nLen As Integer, bZero As Boolean, strText As String, d As Date) As String
            Dim strPad As String = If(bZero, "00", "0")
            Select Case kind
                Case DatePartKind.Era
                    Dim i = EraIndex(d)
                    If i < 0 Then Return ""
                    Select Case nLen
                        Case 1 : Return Letters(i)
                        Case 2 : Return Names(i).Substring(0, 1)
                        Case Else : Return Names(i)
                    End Select
                Case DatePartKind.EraYear : Return EraYear(d).ToString(strPad)
                Case DatePartKind.Year : Return If(nLen <= 2, (d.Year Mod 100).ToString("00"), d.Year.ToString("0000"))
                Case DatePartKind.Month : Return d.Month.ToString(strPad)
                Case DatePartKind.Day : Return d.Day.ToString(strPad)
                Case DatePartKind.Hour : Return d.Hour.ToString(strPad)
                Case DatePartKind.Minute : Return d.Minute.ToString(strPad)
                Case DatePartKind.Second : Return d.Second.ToString(strPad)
                Case Else : Return strText
            End Select
        End Function

        ''' <summary>部品の並びに合わせて文字列を日付に戻す（省略した部品は dteBase の値）</summary>
        Friend Function TryParseParts(parts As IEnumerable(Of Tuple(Of DatePartKind, String)), strText As String, dteBase As Date, ByRef r_dte As Date) As Boolean
            Dim sbRe As New StringBuilder("^\s*")
            Dim lstKind As New List(Of DatePartKind)
            For Each p In parts
                If p.Item1 = DatePartKind.Literal Then
                    ' 区切り（年・月・日など）は打たなくても、/ . - で代えてもよい（S150105、S15.1.5 → 昭和15年01月05日）
                    If p.Item2.Trim() <> "" Then sbRe.Append("\s*(?:" & Regex.Escape(p.Item2.Trim()) & "|[/.\-])?\s*") Else sbRe.Append("\s*")
                ElseIf p.Item1 = DatePartKind.Era Then
                    sbRe.Append("(" & String.Join("|", Names) & "|[明大昭平令]|[MTSHRmtshr])\s*") : lstKind.Add(p.Item1)
                ElseIf p.Item1 = DatePartKind.EraYear Then
                    sbRe.Append("(\d{1,2}|元)") : lstKind.Add(p.Item1)
                ElseIf p.Item1 = DatePartKind.Year Then
                    sbRe.Append("(\d{1,4})") : lstKind.Add(p.Item1)
                Else
                    sbRe.Append("(\d{1,2})") : lstKind.Add(p.Item1)
                End If
            Next
            sbRe.Append("\s*$")
            If lstKind.Count = 0 Then Return False
            Dim m = Regex.Match(strText, sbRe.ToString())
            If Not m.Success Then Return False

            Dim nEra As Integer = -1, nEraYear As Integer = -1
            Dim nYear = dteBase.Year, nMonth = dteBase.Month, nDay = dteBase.Day
            Dim nHour = dteBase.Hour, nMin = dteBase.Minute, nSec = dteBase.Second
            For i As Integer = 0 To lstKind.Count - 1
                Dim s = m.Groups(i + 1).Value
                Select Case lstKind(i)
                    Case DatePartKind.Era : nEra = FindEra(s)
                    Case DatePartKind.EraYear : nEraYear = If(s = "元", 1, CInt(s))
                    Case DatePartKind.Year : nYear = CInt(s) : If s.Length <= 2 Then nYear += 2000
                    Case DatePartKind.Month : nMonth = CInt(s)
                    Case DatePartKind.Day : nDay = CInt(s)
                    Case DatePartKind.Hour : nHour = CInt(s)
                    Case DatePartKind.Minute : nMin = CInt(s)
                    Case DatePartKind.Second : nSec = CInt(s)
                End Select
            Next
            If nEraYear >= 0 Then
                If nEra < 0 Then nEra = EraIndex(dteBase)
                If nEra < 0 OrElse nEraYear < 1 Then Return False
                nYear = Starts(nEra).Year + nEraYear - 1
            End If
            If nYear < 1 OrElse nYear > 9999 OrElse nMonth < 1 OrElse nMonth > 12 OrElse nHour > 23 OrElse nMin > 59 OrElse nSec > 59 Then Return False
            ' 日を省略した書式（年月だけ等）で月末を越える日は月末にする
            Dim nLast = Date.DaysInMonth(nYear, nMonth)
            If nDay < 1 Then Return False
            If nDay > nLast Then
                If lstKind.Contains(DatePartKind.Day) Then Return False
                nDay = nLast
            End If
            r_dte = New Date(nYear, nMonth, nDay, nHour, nMin, nSec)
            ' 元号と年の組み合わせがその元号の範囲外なら不正（日を含まない書式では元号の初日に寄せる）
            If nEra >= 0 AndAlso nEraYear >= 0 AndAlso EraIndex(r_dte) <> nEra Then
                If lstKind.Contains(DatePartKind.Day) OrElse r_dte > Starts(nEra) OrElse r_dte.Year <> Starts(nEra).Year Then Return False
                r_dte = Starts(nEra).Add(r_dte.TimeOfDay)
            End If
            Return True
        End Function
    End Module

    ''' <summary>編集用の日付フィールド</summary>
    Public MustInherit Class DateField
        Public Property Font As Font
        Friend MustOverride ReadOnly Property Kind As DatePartKind
        Friend Overridable ReadOnly Property Literal As String
            Get
                Return ""
            End Get
        End Property
        Friend Property Length As Integer = 2

        Friend Function Format(d As Date) As String
            Return FormatPart(Kind, Length, Length >= 2, Literal, d)
        End Function
    End Class

    Public Class DateEraField
        Inherits DateField
        Public Property DropDownEnabled As Boolean = True
        Public Sub New()
            Length = 3
        End Sub
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.Era
    End Class

    Public Class DateEraYearField
        Inherits DateField
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.EraYear
    End Class

    Public Class DateYearField
        Inherits DateField
        Public Sub New()
            Length = 4
        End Sub
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.Year
    End Class

    Public Class DateMonthField
        Inherits DateField
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.Month
    End Class

    Public Class DateDayField
        Inherits DateField
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.Day
    End Class

    Public Class DateLiteralField
        Inherits DateField
        Public Property Text As String = ""
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.Literal
        Friend Overrides ReadOnly Property Literal As String
            Get
                Return Text
            End Get
        End Property
    End Class

    ''' <summary>時刻など、上記以外の部品（書式文字列から作る）</summary>
    Friend Class DatePartField
        Inherits DateField
        Private ReadOnly m_enmKind As DatePartKind
        Friend Sub New(enmKind As DatePartKind)
            m_enmKind = enmKind
        End Sub
        Friend Overrides ReadOnly Property Kind As DatePartKind
            Get
                Return m_enmKind
            End Get
        End Property
    End Class

    ''' <summary>表示用の日付フィールド</summary>
    Public MustInherit Class DateDisplayField
        Public Property ShowLeadingZero As Boolean
        Public Property Font As Font
        Friend MustOverride ReadOnly Property Kind As DatePartKind
        Friend Overridable ReadOnly Property Literal As String
            Get
                Return ""
            End Get
        End Property
        Friend Property Length As Integer = 1

        Friend Function Format(d As Date) As String
            Return FormatPart(Kind, Length, ShowLeadingZero, Literal, d)
        End Function
    End Class

    Public Class DateEraDisplayField
        Inherits DateDisplayField
        Public Sub New()
            Length = 3
        End Sub
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.Era
    End Class

    Public Class DateEraYearDisplayField
        Inherits DateDisplayField
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.EraYear
    End Class

    Public Class DateYearDisplayField
        Inherits DateDisplayField
        Public Sub New()
            Length = 4
        End Sub
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.Year
    End Class

    Public Class DateMonthDisplayField
        Inherits DateDisplayField
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.Month
    End Class

    Public Class DateDayDisplayField
        Inherits DateDisplayField
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.Day
    End Class

    Public Class DateLiteralDisplayField
        Inherits DateDisplayField
        Public Property Text As String = ""
        Friend Overrides ReadOnly Property Kind As DatePartKind = DatePartKind.Literal
        Friend Overrides ReadOnly Property Literal As String
            Get
                Return Text
            End Get
        End Property
    End Class

    Friend Class DatePartDisplayField
        Inherits DateDisplayField
        Private ReadOnly m_enmKind As DatePartKind
        Friend Sub New(enmKind As DatePartKind)
            m_enmKind = enmKind
        End Sub
        Friend Overrides ReadOnly Property Kind As DatePartKind
            Get
                Return m_enmKind
            End Get
        End Property
    End Class

    ''' <summary>変更を持ち主へ知らせるフィールド一覧</summary>
    Public MustInherit Class FieldCollectionBase(Of T)
        Inherits Collection(Of T)
        Friend Changed As Action

        Public Sub AddRange(arr As IEnumerable(Of T))
            For Each objField In arr
                Items.Add(objField)
            Next
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed?.Invoke()
        End Sub
    End Class

    Public Class DateFieldCollection
        Inherits FieldCollectionBase(Of DateField)

        ''' <summary>書式文字列（例: ggg ee年MM月dd日）からフィールドを追加する</summary>
        Public Overloads Sub AddRange(strPattern As String)
            Dim lst As New List(Of DateField)
            For Each p In EraTable.ParsePattern(strPattern)
                Dim f As DateField
                Select Case p.Item1
                    Case DatePartKind.Era : f = New DateEraField()
                    Case DatePartKind.EraYear : f = New DateEraYearField()
                    Case DatePartKind.Year : f = New DateYearField()
                    Case DatePartKind.Month : f = New DateMonthField()
                    Case DatePartKind.Day : f = New DateDayField()
                    Case DatePartKind.Literal : f = New DateLiteralField() With {.Text = p.Item3}
                    Case Else : f = New DatePartField(p.Item1)
                End Select
                If p.Item1 <> DatePartKind.Literal Then f.Length = p.Item2
                lst.Add(f)
            Next
            AddRange(lst)
        End Sub
    End Class

    Public Class DateDisplayFieldCollection
        Inherits FieldCollectionBase(Of DateDisplayField)

        Public Overloads Sub AddRange(strPattern As String)
            Dim lst As New List(Of DateDisplayField)
            For Each p In EraTable.ParsePattern(strPattern)
                Dim f As DateDisplayField
                Select Case p.Item1
                    Case DatePartKind.Era : f = New DateEraDisplayField()
                    Case DatePartKind.EraYear : f = New DateEraYearDisplayField()
                    Case DatePartKind.Year : f = New DateYearDisplayField()
                    Case DatePartKind.Month : f = New DateMonthDisplayField()
                    Case DatePartKind.Day : f = New DateDayDisplayField()
                    Case DatePartKind.Literal : f = New DateLiteralDisplayField() With {.Text = p.Item3}
                    Case Else : f = New DatePartDisplayField(p.Item1)
                End Select
                If p.Item1 <> DatePartKind.Literal Then
                    f.Length = p.Item2
                    f.ShowLeadingZero = (p.Item2 >= 2)
                End If
                lst.Add(f)
            Next
            AddRange(lst)
        End Sub
    End Class

End Namespace
