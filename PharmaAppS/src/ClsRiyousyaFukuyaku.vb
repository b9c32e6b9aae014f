Imports PharmaLibGlobal

''' <summary>
''' 服薬時点（入居者一覧）FS1100の一覧1行分（入居者1人分）
''' </summary>
''' <remarks>StuFukuyakuStatusIchiran_v2から作成し、一覧のDataPropertyNameで表示項目をバインドする</remarks>
Public Class ClsRiyousyaFukuyaku

    Public Property RiyouCD As String       '利用者CD
    Public Property RiyouNm As String       '利用者名(漢字)
    Public Property RiyouKana As String     '利用者名(カナ)
    Public Property RoomNm As String        '居室名
    Public Property YakujoCnt As String     '薬情書部数（一覧の表示に合わせて文字列で保持）
    Public Property YakkyokuNum As String   '処方薬局数
    Public Property NReJikou As String      '施設内連絡事項
    Public Property Comment As String       '対応メモ
    Public Property RenrakuStoY As String   '連絡事項（施設→薬局）
    Public Property RenrakuYtoS As String   '連絡事項（薬局→施設）

    ''' <summary>
    ''' Text of the source No, converted with CStr so the grid can bind it like the other display
    ''' columns.
    ''' </summary>
    Public Property DispNo As String
    ''' <summary>
    ''' Holds the kana reading above the kanji name; the constructor joins the two with a line break
    ''' so one cell shows both.
    ''' </summary>
    Public Property DispRiyouKanaNm As String

    '服薬時点ごとの状態（表示用）
    Public Property DispFJiten起床時 As String
    ''' <summary>
    ''' Each timing column holds the mark from ConvFJitenToMark: empty when nothing is scheduled,
    ''' otherwise a legend mark or the raw code.
    ''' </summary>
    Public Property DispFJiten朝食_前 As String
    Public Property DispFJiten朝食_直前 As String
    Public Property DispFJiten朝食_間 As String
    Public Property DispFJiten朝食_直後 As String
    Public Property DispFJiten朝食_後 As String
    Public Property DispFJiten朝食_他 As String
    Public Property DispFJiten昼食_前 As String
    Public Property DispFJiten昼食_直前 As String
    Public Property DispFJiten昼食_間 As String
    Public Property DispFJiten昼食_直後 As String
    Public Property DispFJiten昼食_後 As String
    Public Property DispFJiten昼食_他 As String
    Public Property DispFJiten夕食_前 As String
    Public Property DispFJiten夕食_直前 As String
    Public Property DispFJiten夕食_間 As String
    Public Property DispFJiten夕食_直後 As String
    Public Property DispFJiten夕食_後 As String
    Public Property DispFJiten夕食_他 As String
    Public Property DispFJiten寝る前 As String
    Public Property DispFJitenその他 As String

    ''' <summary>
    ''' Nothing from the JSON becomes "", so the comparers and the kana filter never see Nothing.
    ''' </summary>
    Public Sub New(stu As StuFukuyakuStatusIchiran_v2)
        RiyouCD = If(stu.RiyouCD, "")
        RiyouNm = If(stu.RiyouNm, "")
        RiyouKana = If(stu.RiyouKana, "")
        RoomNm = If(stu.RoomNm, "")
        ' The count is converted with CStr rather than defaulted with If like the text fields
        ' around it.
        YakujoCnt = CStr(stu.YakujoCnt)
        YakkyokuNum = If(stu.YakkyokuNum, "")
        NReJikou = If(stu.NReJikou, "")
        Comment = If(stu.Comment, "")
        ' The notes for each direction are flattened from per-prescription arrays into one
        ' multi-line cell.
        RenrakuStoY = JoinContacts(stu.ArrGReJikouS)
        RenrakuYtoS = JoinContacts(stu.ArrGReJikouY)

        DispNo = CStr(stu.No)
        ' Built from the properties already set above, so a missing kana leaves an empty first
        ' line above the name.
        DispRiyouKanaNm = RiyouKana & vbCrLf & RiyouNm

        DispFJiten起床時 = ConvFJitenToMark(stu.FJitenKisyou)
        ' The source suffix digits do not follow display order: 1 is 前, 4 直前, 3 間, 5 直後, 2 後 and 9
        ' 他, so FJitenAsa4 fills the 直前 column. Lunch and dinner use the same mapping.
        DispFJiten朝食_前 = ConvFJitenToMark(stu.FJitenAsa1)
        DispFJiten朝食_直前 = ConvFJitenToMark(stu.FJitenAsa4)
        DispFJiten朝食_間 = ConvFJitenToMark(stu.FJitenAsa3)
        DispFJiten朝食_直後 = ConvFJitenToMark(stu.FJitenAsa5)
        DispFJiten朝食_後 = ConvFJitenToMark(stu.FJitenAsa2)
        DispFJiten朝食_他 = ConvFJitenToMark(stu.FJitenAsa9)
        DispFJiten昼食_前 = ConvFJitenToMark(stu.FJitenHiru1)
        DispFJiten昼食_直前 = ConvFJitenToMark(stu.FJitenHiru4)
        DispFJiten昼食_間 = ConvFJitenToMark(stu.FJitenHiru3)
        DispFJiten昼食_直後 = ConvFJitenToMark(stu.FJitenHiru5)
        DispFJiten昼食_後 = ConvFJitenToMark(stu.FJitenHiru2)
        DispFJiten昼食_他 = ConvFJitenToMark(stu.FJitenHiru9)
        DispFJiten夕食_前 = ConvFJitenToMark(stu.FJitenYuu1)
        DispFJiten夕食_直前 = ConvFJitenToMark(stu.FJitenYuu4)
        DispFJiten夕食_間 = ConvFJitenToMark(stu.FJitenYuu3)
        DispFJiten夕食_直後 = ConvFJitenToMark(stu.FJitenYuu5)
        DispFJiten夕食_後 = ConvFJitenToMark(stu.FJitenYuu2)
        DispFJiten夕食_他 = ConvFJitenToMark(stu.FJitenYuu9)
        DispFJiten寝る前 = ConvFJitenToMark(stu.FJitenNeru)
        DispFJitenその他 = ConvFJitenToMark(stu.FJitenSonota)
    End Sub

    ''' <summary>服薬時点の状態コード → 表示記号（凡例：服薬〇、内服済●、一部内服済▲、中止×）</summary>
    Private Shared ReadOnly m_dicFJitenMark As New Dictionary(Of String, String) From {
        {"0", "〇"}, {"1", "●"}, {"2", "▲"}, {"9", "×"}}

    ''' <summary>
    ''' 状態コードを表示記号にする。空（予定なし）は空、表にないコードはそのまま
    ''' </summary>
    Private Shared Function ConvFJitenToMark(strStatus As String) As String
        ' For example, Nothing or "" gives "", "1" gives ●, and an unlisted code such as "7" is
        ' returned as "7".
        If String.IsNullOrEmpty(strStatus) Then Return ""
        Dim strMark As String = Nothing
        If m_dicFJitenMark.TryGetValue(strStatus, strMark) Then Return strMark
        Return strStatus
    End Function

    ''' <summary>
    ''' 処方ごとの連絡事項を改行で連結する（空の連絡事項は除く）
    ''' </summary>
    Private Shared Function JoinContacts(arr() As StuFukuyakuIchiranContacts) As String
        ' A missing array gives an empty cell instead of an exception from Select.
        If arr Is Nothing Then Return ""
        ' Empty notes are dropped before joining, so entries "A", "", "B" give "A" and "B" on two
        ' lines with no blank line between them.
        Return String.Join(vbCrLf, arr.Select(Function(stu) stu.Contacts).Where(Function(str) Not String.IsNullOrEmpty(str)))
    End Function

End Class
