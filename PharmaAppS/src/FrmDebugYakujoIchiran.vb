''' <summary>
''' Class body adds no fields, methods or event handlers.
''' </summary>
Class FrmDebugYakujoIchiran

End Class
