'WEB-APIサーバーから返される認証情報の格納に適した構造体

Public Structure StuAccessToken
    ''' <summary>
    ''' TokenType and Token are separate strings, and no code here joins them into a single header
    ''' value.
    ''' </summary>
    Dim TokenType As String     '|認証キーの初期値
    Dim Token As String         '認証キー（access_token)
    ''' <summary>
    ''' Until it is assigned, Expire keeps the Date default, which is its minimum value, so an unset
    ''' token compares as earlier than any current time.
    ''' </summary>
    Dim Expire As Date          '認証キーの有効期限
    Dim Msg As String           'Message
End Structure

''' <summary>
''' Structures are value types, so assigning this one copies its nested StuAccessToken and
''' StuOperator rather than sharing them, and changes to a copy do not reach the original.
''' </summary>
Public Structure StuLoginedDataForiOS
    Dim AccessToken As StuAccessToken
    Dim OperaterInfo As StuOperator
    Dim APIVersion As String
    Dim Msg As String           'Message
End Structure

Public Structure StuOperator
    Dim bIslogined As Boolean
    Dim strAccountID As String
    ''' <summary>
    ''' Byte limits this level to 0–255, while StuLoginUserInfData keeps KengenLv as Integer, so
    ''' converting an Integer outside that range into this field overflows.
    ''' </summary>
    Dim nAccessLevel As Byte
    Dim strOPID As String
    Dim strOPCD As String
    Dim strOPName As String
    Dim strKanouFlg As String
    Dim strSyubetu As String
End Structure

Public Structure StuApiKeyInfo
    Dim ID As String
    Dim PASSWORD As String
End Structure
''' <summary>
''' A general row of up to nine string slots with a sequence number; nothing here gives any slot a
''' fixed meaning.
''' </summary>
Public Structure StuGetValuesData
    Dim No As Integer
    Dim Value1 As String
    Dim Value2 As String
    Dim Value3 As String
    Dim Value4 As String
    Dim Value5 As String
    Dim Value6 As String
    Dim Value7 As String
    Dim Value8 As String
    Dim Value9 As String
End Structure

Public Structure StuLoginInfo
    Dim TDATE As String
    Dim AUIID As String        'アカウントID
    Dim KIKID As String        '機関コード
    Dim ID As String
    Dim PASSWORD As String
End Structure
Public Structure StuLoginUserInfData
    Dim No As Integer
    Dim Key As String
    Dim KiSbtCD As String
    Dim KikanCD As String
    Dim OPCD As String
    Dim UserID As String
    Dim Password As String
    Dim KengenLv As Integer
    Dim OpName As String
    Dim UseFlg As String
    Dim RootFlg As String
    Dim Biko As String
    Dim CreateOPCD As String
    Dim LastUpdateOPCD As String
End Structure

''' <summary>
''' Apart from No, every field is a String, so numeric or time handling must parse it and cope with
''' Nothing, the default for unset fields.
''' </summary>
Public Structure StuVitalInfoData
    Dim No As Integer
    Dim Key As String
    Dim RiyouCD As String
    Dim SistuCD As String
    Dim RiyouNm As String
    Dim RiyouKana As String
    Dim Nengappi As String
    Dim Jikoku As String
    Dim DevID As String
    Dim WeekNo As String
    Dim SJunban As String
    Dim Myaku As String
    Dim Hketsu As String
    Dim Lketsu As String
    Dim Taion As String
    Dim Spo2 As String
    Dim WeekCD As String
    Dim Komoku1 As String
    Dim Komoku2 As String
    Dim Komoku3 As String
    Dim Komoku4 As String
    Dim Komoku5 As String
    Dim Yobi1 As String
    Dim Yobi2 As String
    Dim Yobi3 As String
    Dim Comment As String
    Dim Threshold As String
    Dim CreateOPCD As String
    Dim LastUpdateOPCD As String
End Structure
Public Structure StuVitalContactData
    Dim No As Integer
    Dim Key As String
    Dim SistuCD As String
    Dim RiyouCD As String
    Dim RiyouNm As String
    Dim RiyouKana As String
    Dim Nengappi As String
    Dim NReJikou As String
    Dim CreateOPCD As String
    Dim LastUpdateOPCD As String
End Structure

Public Structure StuCodeAndVals
    Dim nNo As Integer
    Dim strCode As String
    Dim strName As String
End Structure

''' <summary>
''' Both array fields start as Nothing, and copying this structure copies only the array references,
''' so the copies share the same elements.
''' </summary>
Public Structure StuFukuyakuStatusDetailInfo
    ''' <summary>
    ''' 処方の投与状況（待機）
    ''' </summary>
    ''' <remarks></remarks>
    Dim ArrDateInfo() As StuSyohoCalIinfo
    ''' <summary>
    ''' 施設患者毎の投与一覧
    ''' </summary>
    ''' <remarks></remarks>
    Dim ArrDetaiFukuyakuDates() As StuDatailFukuyakuDates
End Structure
