''' <summary>
''' As a Structure, every assignment or read from a list copies the record, so setting a property on
''' an item read from a List(Of T) changes only that copy; store the changed copy back.
''' </summary>
Public Structure StuRiyousyaIchiranData

  '共通項目
  Public Property No As Integer
  ''' <summary>
  ''' In a new instance the String members hold Nothing rather than an empty string until they are
  ''' set.
  ''' </summary>
  Public Property Key As String '内部Key
  Public Property SistuCD As String   '施設コード
  Public Property SistuNm As String   '施設名
  Public Property RiyouCD As String   '利用者コード
  Public Property RiyouNm As String   '利用者名
  Public Property RiyouKana As String   '利用者名カナ
  Public Property RoomCD As String   '居室コード
  Public Property RoomNm As String   '居室名
  Public Property GenCD As String  '現歴区分

  ''' <summary>
  ''' BirthDate is plain text, so no date format or range is checked when it is set.
  ''' </summary>
  Public Property BirthDate As String '生年月日
  Public Property BloodType As String '血液型
  Public Property pict As String '写真
  Public Property CreateOPCD As String '作成OP
  Public Property LastUpdateOPCD As String '更新OP

End Structure


''' <summary>
''' 医療機関情報用
''' </summary>
Public Structure StuIryoukikanInfData
  Public Property No As Integer
  Public Property Key As String '内部Key
  Public Property IryouKCD As String   '医療機関コード
  Public Property IryouKNm As String   '医療機関名
  Public Property IryouKKana As String   '医療機関名カナ
  Public Property PostNo As String   '郵便番号
  Public Property Syozai As String '所在地
  Public Property TelNo As String '電話番号
  Public Property FaxNo As String
  Public Property KaisetsuNm As String
  Public Property KanrichaNm As String
  Public Property CreateOPCD As String '作成OP
  Public Property LastUpdateOPCD As String '更新OP

End Structure


''' <summary>
''' 利用者台帳情報用
''' </summary>
Public Structure StuRiyousyaDaichoInfoData

  '共通項目
  Public Property No As Integer
  Public Property Key As String '内部Key
  Public Property RekiCD As String   '現歴区分
  Public Property SistuCD As String   '施設コード
  Public Property RiyouCD As String   '利用者コード
  Public Property RiyouMyj As String   '利用者名
  Public Property RiyouNme As String   '利用者名
  Public Property RiyouNm As String   '利用者名
  Public Property RiyouKana As String   '利用者名
  Public Property RoomCD As String   '居室コード
  Public Property RoomNm As String   '居室名
  Public Property Taikyo As String   '退去
  Public Property GenCD As String  '現歴区分

  Public Property BirthDate As String   '生年月日
  Public Property BloodType As String   '血液型
  Public Property Pict As String   '写真
  ''' <summary>
  ''' StDate and EdDate are plain strings, so this type does not keep the start date on or before
  ''' the end date.
  ''' </summary>
  Public Property StDate As String '使用開始日
  Public Property EdDate As String   '使用終了日
  Public Property Biko As String '備考
  Public Property CreateOPCD As String '作成OP
  Public Property LastUpdateOPCD As String '更新OP

End Structure

''' <summary>
''' 施設‐薬局一覧T(拡張）
''' </summary>
Public Structure StuYakkyokuInfData
  Public Property No As Integer
  Public Property SistuCD As String
  Public Property IryouKCD As String
  Public Property IryouKNm As String
  Public Property IryouKRyk As String
  Public Property IryouKKana As String
  Public Property IryouKTel As String
  Public Property IryouKAdd As String
  Public Property Biko As String
  ''' <summary>
  ''' Checked and Flg both start as False in a new instance.
  ''' </summary>
  Public Property Checked As Boolean
  Public Property Flg As Boolean

End Structure

''' <summary>
''' 居室情報
''' </summary>
Public Structure StuKyoshitsuInfData
  Public Property No As Integer
  Public Property Key As String '内部Key
  Public Property SistuCD As String   '施設コード
  Public Property RoomCD As String   '居室コード
  Public Property RoomNm As String   '居室名
  Public Property RoomTpCD As String   '居室タイプコード
  Public Property RoomTpNM As String   '居室タイプ名
  ''' <summary>
  ''' Teiin defaults to 0, so an unset capacity reads the same as a capacity of zero.
  ''' </summary>
  Public Property Teiin As Integer   '定員
  Public Property Biko As String '備考
  Public Property CreateOPCD As String '作成OP
  Public Property LastUpdateOPCD As String '更新OP

End Structure


''' <summary>
''' 複写用コメントデータ構造体
''' </summary>
Public Structure StuFukuyakuCommentData
  Public Property No As Integer
  Public Property Key As String
  Public Property RiyouCD As String
  Public Property SistuCD As String
  Public Property Nengappi As String
  Public Property Comment As String
  Public Property Yobi1 As String
  Public Property Yobi2 As String
  Public Property Yobi3 As String
  Public Property CreateOPCD As String '作成OP
  Public Property LastUpdateOPCD As String '更新OP
End Structure
