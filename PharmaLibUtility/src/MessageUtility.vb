''' <summary>
''' メッセージ作成関数
''' </summary>
Public Module MessageUtility

    ''' <summary>
    ''' 例外の発生した処理を示すメッセージを作る
    ''' </summary>
    ''' <param name="nDepth">呼び出し階層（1：この関数、2：この関数を呼んだ処理、…）</param>
    ''' <returns>例：「ClientFunctions.GetRiyousyaInfoFromJson で例外が発生しました。」</returns>
    Public Function MakeExceptionMsg(ByVal nDepth As Integer) As String
        ' Frame 0 is this function, hence the minus one: nDepth 1 means this function, and 2 means
        ' its caller.
        Dim objMethod = New System.Diagnostics.StackFrame(nDepth - 1).GetMethod()
        ' A depth past the end of the stack yields no method, so only the generic message is
        ' returned.
        If objMethod Is Nothing Then
            Return "例外が発生しました。"
        End If
        Dim strType As String = objMethod.DeclaringType.Name
        Dim strMethod As String = objMethod.Name
        ' Async 関数は状態マシン（VB$StateMachine_n_関数名.MoveNext）になるので、元の関数名に戻す
        If strType.StartsWith("VB$StateMachine_") Then
            ' For example, "VB$StateMachine_3_LoadRiyousyaInfoAsync" gives
            ' "LoadRiyousyaInfoAsync", because the search for "_" starts after the prefix. The
            ' class holding the async method is the state machine's outer type.
            strMethod = strType.Substring(strType.IndexOf("_"c, "VB$StateMachine_".Length) + 1)
            strType = objMethod.DeclaringType.DeclaringType.Name
        End If
        Return String.Format("{0}.{1} で例外が発生しました。", strType, strMethod)
    End Function

End Module
