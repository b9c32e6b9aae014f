' Fills an about dialog with the system name and the version strings of the product, app, client,
' libraries and web API, and closes with an OK result.
Imports PharmaLibUtility

Public Class DlgVersion
    Private Sub DlgVersion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The target width is a third of the current screen's width, rounded down, so a 1366-pixel
        ' screen gives 455.
        ControlModule.ResizeFormByWidthKeepRatio(Me, CInt(Math.Floor(Screen.GetBounds(Me).Width / 3)))

        lblTitle.Text = ClientDefines.c_strSystemName
        lblProductVer.Text = ClientDefines.c_clsVersions.VersionPharmaProduct

        lblCaptionVer.Text = ClientDefines.c_clsVersions.FileNamePharmaApp
        lblVer.Text = ClientDefines.c_clsVersions.VersionPharmaApp
        lblLibClientVer.Text = ClientDefines.c_clsVersions.VersionPharmaLibClient
        lblLibGlobalVer.Text = ClientDefines.c_clsVersions.VersionPharmaLibGlobal
        lblLibUtilVer.Text = ClientDefines.c_clsVersions.VersionPharmaLibUtility

        lblApiVer.Text = ClientDefines.c_clsVersions.VersionPharmaWebApi
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult lets a caller that used ShowDialog see OK after Close.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
