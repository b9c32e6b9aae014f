Imports PharmaLibGlobal

''' <summary>
''' ログイン確認用の定義
''' </summary>
Public Class ClsCheckLogin

    ''' <summary>
    ''' 仮トークン用の API キー（ログイン前に AC0010 を呼ぶための ID とパスワード）
    ''' </summary>
    Public Shared ReadOnly cWebAPIP As StuApiKeyInfo = New StuApiKeyInfo With {.ID = "PharmaClient", .PASSWORD = "provisional"}

End Class
