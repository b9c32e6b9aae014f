Imports System

''' <summary>
''' Thrown when a DELETE request fails, so callers can catch it separately from GET and POST
''' failures.
''' </summary>
Public Class ClsServerDeleteException
    Inherits System.Exception
    '--------------------------------------------------------------------------------
    ' Function Name   : Public Sub New(byval message As string))
    ' Class Name      : clsServerDeleteException
    ' Overview        :
    ' Argument        :
    '                   In :  message    :（I/ )エラーメッセージ
    ' Return Value    : なし
    ' Note            :
    '--------------------------------------------------------------------------------
    Sub New(ByVal message As String)
        ' Only the message is passed on; no inner exception is kept.
        MyBase.New(message)   ' 親クラスの構築子を呼ぶ
    End Sub
End Class
