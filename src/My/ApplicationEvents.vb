Imports Microsoft.Win32

Namespace My

    ' 次のイベントは MyApplication に対して利用できます:
    ' Startup: アプリケーションが開始されたとき、スタートアップ フォームが作成される前に発生します。
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Only the first command-line argument is kept. Any further arguments are ignored.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            'メインウィンドウはこのキーをすぐに開くため、最初に作成します。
            If Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", False) Is Nothing Then
                ' Close frees the handle at once, because only the key's existence matters here.
                ' 初回 is set only when the key was missing, so later runs skip the setup dialog.
                Registry.CurrentUser.CreateSubKey("Software\DALDEZA\Shinkansen\Haruka").Close()
                メインウィンドウ.初回 = True
            End If
            'コマンドラインで指定されたページ
            If e.CommandLine.Count > 0 Then
                メインウィンドウ.filenamelong = e.CommandLine(0)
            End If
            '初回起動時はスプラッシュスクリーンの表示中に初期設定を行います。
            If メインウィンドウ.初回 Then
                ' ShowDialog blocks, so startup waits here until WaitForm closes.
                WaitForm.ShowDialog()
            End If
        End Sub
    End Class
End Namespace
