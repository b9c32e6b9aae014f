''' <summary>
''' 共通グループボックス
''' </summary>
Public Class CtmGroupBox
    Inherits System.Windows.Forms.GroupBox

End Class
