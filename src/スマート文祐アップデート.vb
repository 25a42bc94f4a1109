''' <summary>
''' 更新があることを知らせます。パスには更新のある場所が入ります。閉じても再通知できるように隠すだけにします。
''' </summary>
Public Class スマート文祐アップデート

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' 更新の再通知 is disabled only when Process.Start succeeds. On failure its message is
            ' shown, and in both cases the form is then hidden.
            Process.Start(パス.Text)
            '入手した更新は再通知しません。
            My.Forms.メインウィンドウ.更新の再通知.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Forms.メインウィンドウ.HarukaName)
        End Try
        Me.Hide()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Hide()
    End Sub
End Class
