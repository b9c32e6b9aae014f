' Stand-in for the product's installer (Setup.exe, which the updater downloads and starts): it installs nothing; it shows where it was started from and whether Setup.msi lies beside it.
Imports System.IO

Module Setup

    Sub Main()
        Dim strDir As String = Path.GetDirectoryName(Application.ExecutablePath)
        ' 起動した印（テストがこのプロセスを確かめて閉じるため、プロセスIDを書く）
        File.WriteAllText(Path.Combine(strDir, "Setup.started"), Process.GetCurrentProcess().Id.ToString())
        MessageBox.Show("この Setup.exe は製品のインストーラの代わり（スタンドイン）です。何もインストールしません。" & vbCrLf & vbCrLf &
                        "起動元: " & Application.ExecutablePath & vbCrLf &
                        "Setup.msi: " & If(File.Exists(Path.Combine(strDir, "Setup.msi")), "同じフォルダにあります", "同じフォルダにありません"),
                        "Setup（スタンドイン）")
    End Sub

End Module
