''' <summary>
''' 連絡事項一覧（FS1400）の各明細：年月日の和暦表示
''' </summary>
Partial Public Structure StuContactIchiranItem
    ''' <summary>
    ''' 年月日（和暦）：一覧の年月日列が表示する。Nengappi (yyyyMMdd) から作る。
    ''' </summary>
    <Newtonsoft.Json.JsonIgnore>
    Public ReadOnly Property NengappiWareki() As String
        Get
            ' The value is worked out from Nengappi on every read, so it always follows the
            ' current Nengappi. JsonIgnore keeps it out of the JSON, both when sending and when
            ' reading.
            Return PharmaLibUtility.ConvertModule.GetWarekiFromStr(Nengappi)
        End Get
    End Property
End Structure

Partial Public Structure StuCollaboContactIchiranItem
    ''' <summary>
    ''' 年月日（和暦）：一覧の年月日列が表示する。Nengappi (yyyyMMdd) から作る。
    ''' </summary>
    <Newtonsoft.Json.JsonIgnore>
    Public ReadOnly Property NengappiWareki() As String
        Get
            ' Uses the same conversion as the contact list, so both lists show dates in the same
            ' format.
            Return PharmaLibUtility.ConvertModule.GetWarekiFromStr(Nengappi)
        End Get
    End Property
End Structure

Partial Public Structure StuYakujoTokkiIchiranItem
    ''' <summary>
    ''' 処方日（和暦）：一覧の処方日列が表示する。Nengappi (yyyyMMdd) から作る。
    ''' </summary>
    <Newtonsoft.Json.JsonIgnore>
    Public ReadOnly Property NengappiWareki() As String
        Get
            ' The list labels this column as the prescription date, but the value still comes from
            ' Nengappi.
            Return PharmaLibUtility.ConvertModule.GetWarekiFromStr(Nengappi)
        End Get
    End Property
End Structure
