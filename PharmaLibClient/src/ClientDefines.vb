Imports PharmaLibGlobal

''' <summary>
''' クライアント共通の定義（グローバル変数・列挙体・構造体）
''' </summary>
Public Module ClientDefines

#Region "列挙体"

    ''' <summary>
    ''' SetLoadDataToControl でコントロールのどのプロパティに値を設定するか
    ''' </summary>
    Public Enum EnmControlPropetyType
        ''' <summary>既定（CheckBox：Checked、ComboBox：SelectedValue、その他：Text/Value）</summary>
        def = 0
        ''' <summary>値（既定と同じ）</summary>
        Value = def
        ''' <summary>CheckBox：CheckState、ComboBox：SelectedIndex</summary>
        CheckState = 1
        ''' <summary>ComboBox：SelectedIndex（CheckState と同じ）</summary>
        Index = CheckState
        ''' <summary>ComboBox：Text（比較用の値は「テキスト + 改行 + 2」で保存される）</summary>
        Text = 2
    End Enum

    ''' <summary>
    ''' 服薬時点（数値が時点コードの1桁目になる）
    ''' </summary>
    Public Enum EnmFukuJiten
        ''' <summary>起床時（01）</summary>
        Kisyo = 0
        ''' <summary>朝食（1x）</summary>
        Asa = 1
        ''' <summary>昼食（2x）</summary>
        Hiru = 2
        ''' <summary>夕食（3x）</summary>
        Yuu = 3
        ''' <summary>寝る前（41）</summary>
        Syusin = 4
        ''' <summary>その他（99）</summary>
        etc = 9
    End Enum

#End Region

#Region "構造体"

    ''' <summary>
    ''' 画面表示用の利用者情報
    ''' </summary>
    Public Structure StuDispRiyousyaInfo
        Dim strBirthDate As String  '生年月日（和暦）
        Dim nAge As Integer         '年齢
        Dim strRiyouNm As String    '氏名
        Dim strRiyouCD As String    '利用者コード
        Dim strRiyouKana As String  'カナ（半角）
        Dim strGender As String     '性別
        Dim strRoomNm As String     '居室名
        Dim imgFace As Image        '顔写真
    End Structure

    ''' <summary>
    ''' 画面表示用の患者情報（医療機関側）
    ''' </summary>
    Public Structure StuDispKanjaInfo
        Dim strBirthDate As String  '生年月日（和暦）
        Dim nAge As Integer         '年齢
        Dim strRiyouNm As String    '氏名
        Dim strRiyouCD As String    '利用者コード
        Dim strRiyouKana As String  'カナ（半角）
        Dim strGender As String     '性別
        Dim strSistuNm As String    '施設名
        Dim imgFace As Image        '顔写真
    End Structure

    ''' <summary>
    ''' 機能の有効・無効
    ''' </summary>
    Public Structure StuFeatures
        ''' <summary>CSV出力に施設コードを含める設定を表示する</summary>
        Dim CsvExport_IncludeShisetsuCd As Boolean
    End Structure

#End Region

#Region "グローバル変数"

    ''' <summary>WEB API のベースURL（末尾は "/"。ClsSetting.LoadSetting が設定する）</summary>
    Public c_strApiBaseUrl As String = ""
    ''' <summary>ログインした施設の機関コード</summary>
    Public c_strKikanCode As String = ""
    ''' <summary>WEB API のトークン取得ID（「施設アカウント/担当者コード」）</summary>
    Public c_strAccessID As String = ""
    ''' <summary>WEB API のトークン取得パスワード</summary>
    Public c_strAccessPass As String = ""
    ''' <summary>システム名（画面のタイトル）</summary>
    Public c_strSystemName As String = ""
    ''' <summary>設定（Setting.xml）</summary>
    Public c_clsSetting As ClsSetting
    ''' <summary>バージョン情報</summary>
    Public c_clsVersions As ClsVersions
    ''' <summary>機能の有効・無効</summary>
    Public c_stuFeatures As StuFeatures
    ''' <summary>ログインした担当者</summary>
    Public c_stuOperator As StuOperator
    ''' <summary>親フォーム</summary>
    Public c_frmParent As FrmParent

#End Region

End Module
