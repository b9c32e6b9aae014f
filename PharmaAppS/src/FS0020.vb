Imports PharmaLibClient

''' <summary>
''' メニュー画面。ログイン後にFrmParentのスタックの一番下に置かれる。
''' </summary>
Public Class FS0020

    ''' <summary>
    ''' フォームロード時処理。画面ごとにメニューボタンを1行で追加する。
    ''' </summary>
    Private Sub FS0020_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' All buttons are added inside one Try. If one AddMenuButton call throws, the buttons
        ' after it are not added, and the error goes to OutputException.
        Try
            ' 例: AddMenuButton("画面名", Sub() ClientDefines.c_frmParent.SetForm(New FSxxxx, New FrmParent.ClsFormSetting(True)))
            AddMenuButton("服薬時点（入居者一覧）", Sub() ClientDefines.c_frmParent.SetForm(New FS1100, New FrmParent.ClsFormSetting(True)))
            ' Each click runs the lambda again, so a new form instance is created and handed to
            ' SetForm every time the button is pressed.
            AddMenuButton("利用者台帳", Sub() ClientDefines.c_frmParent.SetForm(New FS9010, New FrmParent.ClsFormSetting(True)))
            AddMenuButton("バイタル測定項目", Sub() ClientDefines.c_frmParent.SetForm(New FS9040, New FrmParent.ClsFormSetting(True)))
            AddMenuButton("関連薬局", Sub() ClientDefines.c_frmParent.SetForm(New FS9050, New FrmParent.ClsFormSetting(True)))
        Catch ex As Exception
            ClientModules.OutputException(Me, ex)
        End Try
    End Sub

    ''' <summary>
    ''' メニューボタンを追加する
    ''' </summary>
    ''' <param name="strText">ボタンの表示名</param>
    ''' <param name="actOpen">押下時に画面を開く処理</param>
    Private Sub AddMenuButton(ByVal strText As String, ByVal actOpen As Action)
        ' Name is based on how many controls are already in flpMenu, so buttons are named btn1,
        ' btn2 and so on in the order they are added. The size is fixed at 300 by 40.
        Dim btnMenu As New Button With {.Text = strText, .Size = New Size(300, 40), .Name = "btn" & (flpMenu.Controls.Count + 1).ToString}
        ' The Try inside the handler reports a failure to open a screen through OutputException
        ' instead of letting it escape the Click event.
        AddHandler btnMenu.Click, Sub()
                                      Try
                                          actOpen()
                                      Catch ex As Exception
                                          ClientModules.OutputException(Me, ex)
                                      End Try
                                  End Sub
        ' flpMenu places each new button after the previous ones, so the order of the
        ' AddMenuButton calls is the on-screen order.
        flpMenu.Controls.Add(btnMenu)
    End Sub

End Class
