'----------------------------------------
'副作用一覧-ステータス一覧情報構造体定義
'----------------------------------------
Public Structure StuFukuyakuStatusIchiran_v2
   ''' <summary>
   ''' Because this is a Structure, assigning an instance copies every property, but ArrSyohoDay,
   ''' ArrGReJikouY and ArrGReJikouS are array references, so copies share the same arrays; those
   ''' arrays stay Nothing until assigned.
   ''' </summary>
   Public Property No As Integer

   '------------------------------
   '結合キー（患者ID_処方日_処方月_処方年）
   '------------------------------
   Public Property Key As String

   '------------------------------
   '療養病棟一覧
   '------------------------------
   '療養病棟基本情報構造体
   Public Property RekiCD As String   '歴CD
   Public Property SistuCD As String   '室CD
   Public Property RiyouCD As String   '利用者CD
   Public Property RiyouNm As String   '利用者名(漢字)
   Public Property RiyouKana As String   '利用者名(カナ)
   Public Property RoomNm As String   '部屋名
   ''' <summary>
   ''' Unlike the code fields around it, this is an Integer, so a default instance holds 0 rather
   ''' than Nothing.
   ''' </summary>
   Public Property YakujoCnt As Integer   '薬上カウント色
   ''' <summary>
   ''' Held as a String, so ordinal comparison is textual: "10" sorts before "9".
   ''' </summary>
   Public Property YakkyokuNum As String   '薬局数
   '療養病棟処方情報構造体
   Public ArrSyohoDay() As StuFukuyakuIchiranSyohoInfo   '処方日付随時情報
   ''指示
   Public Property FJitenKisyou As String   '指示薬歴区分
   '----朝
   Public Property FJitenAsa1 As String   '朝1
   ''' <summary>
   ''' Each time slot is its own String property with no backing array, so code that handles every
   ''' morning slot must name Asa1 through Asa5 and Asa9 one by one.
   ''' </summary>
   Public Property FJitenAsa2 As String   '朝2
   Public Property FJitenAsa3 As String   '朝3
   Public Property FJitenAsa4 As String   '朝4
   Public Property FJitenAsa5 As String   '朝5
   Public Property FJitenAsa9 As String   '朝9
   '----昼
   Public Property FJitenHiru1 As String   '昼1
   ''' <summary>
   ''' Same layout as the morning block: slots 1 to 5 plus 9, each set separately.
   ''' </summary>
   Public Property FJitenHiru2 As String   '昼2
   Public Property FJitenHiru3 As String   '昼3
   Public Property FJitenHiru4 As String   '昼4
   Public Property FJitenHiru5 As String   '昼5
   Public Property FJitenHiru9 As String   '昼9
   '----夕
   Public Property FJitenYuu1 As String   '夕1
   ''' <summary>
   ''' Same six-slot layout again; nothing ties these values to the morning or midday slots.
   ''' </summary>
   Public Property FJitenYuu2 As String   '夕2
   Public Property FJitenYuu3 As String   '夕3
   Public Property FJitenYuu4 As String   '夕4
   Public Property FJitenYuu5 As String   '夕5
   Public Property FJitenYuu9 As String   '夕9
   '----就寝
   Public Property FJitenNeru As String   '就寝時
   '----その他
   Public Property FJitenSonota As String   'その他
   '薬局連絡コメント
   Public Comment As String
   '薬局連絡内容構造体
   Public ArrGReJikouY() As StuFukuyakuIchiranContacts   '薬局連絡内容
   '荷待ち中連絡内容構造体
   Public ArrGReJikouS() As StuFukuyakuIchiranContacts   '荷待ち中内容
   '荷待ち中連絡内容
   Public Property NReJikou As String   '荷待ち中
   '作成者操作員コード
   Public Property CreateOPCD As String   '作成者操作員コード
   '最終更新者操作員コード
   Public Property LastUpdateOPCD As String   '最終更新者操作員コード
End Structure

'------------------------
'副作用一覧_患者一覧構造体
'------------------------
Public Structure StuFukuyakuStatusKanjaIchiran
   ''' <summary>
   ''' This Structure holds only strings and integers, so an assigned copy shares no mutable state
   ''' with its source.
   ''' </summary>
   Public Property No As Integer

   '------------------------------
   '結合キー（患者ID_処方日_処方月_処方年）
   '------------------------------
   Public Property Key As String

   '------------------------------
   '療養病棟一覧
   '------------------------------
   '療養病棟基本情報構造体
   Public Property RekiCD As String   '歴CD
   Public Property SistuCD As String   '室CD
   Public Property SistuNm As String   '室名
   Public Property RiyouCD As String   '利用者CD
   Public Property RiyouNm As String   '利用者名(漢字)
   Public Property RiyouKana As String   '利用者名(カナ)
   Public Property RoomNm As String   '部屋名
   Public Property SyohouCD As String   '処方種類CD
   ''' <summary>
   ''' Both dates are kept as plain strings; nothing here parses or validates their format.
   ''' </summary>
   Public Property SyohouDate As String   '処方日付（DT型処方受付日)
   Public Property SyohouHakkouDate As String   '処方発行日(処方発行日から）
   Public Property TeikiZanNissuS As String  '定期残日数(処方残、使用前)
   Public Property TeikiZanNissuY As String  '定期残日数(処方残、使用中)
   ''' <summary>
   ''' Nothing keeps this total equal to the S and Y values; the caller must set all three. Since
   ''' they are strings, joining "3" and "4" with + gives "34", not 7, so they must be parsed before
   ''' adding.
   ''' </summary>
   Public Property TeikiZanNissuTotal As String   '定期残日数(合計)
   ''' <summary>
   ''' An Integer, unlike the string remaining-day fields above, so 0 is also the unset value.
   ''' </summary>
   Public Property ZanNissu As Integer   '残日数
   Public Property SyohoTFukuCnt As Integer   '処方薬(注射)服用カウント
   Public Property SyohoEFukuCnt As Integer   '処方薬(内服)服用カウント
   ''' <summary>
   ''' The FJiten and YType values are separate properties with gaps in their numbering, so a caller
   ''' must set each one by name.
   ''' </summary>
   Public Property FJiten0 As String
   Public Property FJiten1 As String
   Public Property FJiten2 As String
   Public Property FJiten3 As String
   Public Property FJiten4 As String
   Public Property FJiten9 As String
   Public Property YType1 As String
   Public Property YType2 As String
   Public Property YType3 As String
   Public Property YType4 As String
   Public Property YType5 As String
   Public Property YType6 As String
   Public Property YType9 As String
   Public Property Tonpuku As String   '頓服
   Public Property GReJikouY As String   '薬局連絡内容
   Public Property GReJikouS As String   '荷待ち中内容
   Public Property Biko As String   '備考情報
   Public Property CreateOPCD As String   '作成者操作員コード
   Public Property LastUpdateOPCD As String   '最終更新者操作員コード

End Structure

''' <summary>
''' 副作用連絡板一覧表示用:PMA_T_Collaboをくっつけた連絡板リスト
''' </summary>
Public Structure StuCollaboContactIchiranItem
   Public Property No As Integer
   ''' <summary>
   ''' Fields ending in S and Y form two parallel sets, each holding contact text, the last
   ''' updater's code and that updater's name.
   ''' </summary>
   Public Property Nengappi As String
   Public Property SyohouCD As String
   Public Property ShisetsuName As String
   Public Property ContactTextS As String
   ''' <summary>
   ''' The operator code and its display name are stored independently; nothing here keeps the name
   ''' in step with the code.
   ''' </summary>
   Public Property LastUpdateOPCD_S As String
   Public Property LastUpdateOPNameS As String
   Public Property YakkyokuName As String
   Public Property ContactTextY As String
   Public Property LastUpdateOPCD_Y As String
   Public Property LastUpdateOPNameY As String
End Structure
