' Exception with no message of its own, told apart from other exceptions only by its type.
Imports System

Public Class ClsNetUnavailException
    Inherits Exception
    Sub New()
    End Sub
End Class
