' Shows a waiting window while a 64-bit setup program runs, then reports the result to the splash
' screen form and closes. On load, the form copies the icon, font and HarukaName from the main
' window form into its caption and labels. On each tick, Timer1 disables itself, starts
' 64setup.exe and blocks until that program exits. It then sets the splash screen's waitformres to
' True, or to False after a message box if any exception occurs. Label1's paint handler draws a
' resource bitmap, then the label text with a faded offset trail.
Option Compare Text
Option Strict On


Public Class WaitForm
  Private Sub Label1_Paint(sender As Object, e As PaintEventArgs) Handles Label1.Paint
    With e.Graphics
      Dim b As New Bitmap(My.Resources.Ixdador20072090DocumentName)
      ' The bitmap is stretched to Panel2's size rather than Label1's. It is rebuilt and disposed
      ' on every paint.
      .DrawImage(b, 0, 0, Panel2.Width, Panel2.Height)
      b.Dispose()
      Try
        .TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

        Dim Format As New StringFormat()
        Format.LineAlignment = StringAlignment.Near
        Format.Trimming = StringTrimming.EllipsisCharacter
        '白
        .DrawString(Label1.Text, Label1.Font, New SolidBrush(Color.FromArgb(25, Color.White)), New Rectangle(4, 1, Label1.Width, Label1.Height), Format)
        ' Each copy moves one pixel left and up with rising alpha (25, then 50, then 75 of 255).
        ' The lighter copies therefore trail down and to the right of the black text drawn last.
        .DrawString(Label1.Text, Label1.Font, New SolidBrush(Color.FromArgb(50, Color.LightGray)), New Rectangle(3, 0, Label1.Width, Label1.Height), Format)
        .DrawString(Label1.Text, Label1.Font, New SolidBrush(Color.FromArgb(75, Color.Gray)), New Rectangle(2, -1, Label1.Width, Label1.Height), Format)
        '実際のテキスト
        .DrawString(Label1.Text, Label1.Font, New SolidBrush(Color.Black), New Rectangle(1, -2, Label1.Width, Label1.Height), Format)
      Catch ex As Exception
      End Try
    End With
  End Sub


  Private Sub WaitForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
    'フォントの設定
    Me.Icon = My.Forms.メインウィンドウ.Icon

    Me.Text = My.Forms.メインウィンドウ.HarukaName & " の初期設定"
    Label1.Font = My.Forms.メインウィンドウ.Label1.Font
    Label1.Text = "お待ちください..."


    Label2.Text = My.Forms.メインウィンドウ.HarukaName & " は、64ビット環境での初回起動のために設定中です。途中ユーザーアカウントコントロールの昇格ウィンドウが表示されることがあります。" & vbCrLf & _
                  vbCrLf & _
                  "これは " & My.Forms.メインウィンドウ.HarukaName & " の更新後にも表示されます。"

    ' Forces an immediate repaint so the new texts show before the timer's blocking work begins.
    Me.Refresh()

  End Sub

  Private Sub WaitForm_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

  End Sub

  Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
    '起動（一回のみ)
    Timer1.Enabled = False

    Try
      '64bitソフトウェアを初期設定する
      Dim p As Process = System.Diagnostics.Process.Start("64setup.exe")
      ' Blocks the UI thread until the setup exits. The exit code is not read, so any normal exit
      ' counts as success.
      p.WaitForExit()
      p.Dispose()

      Me.Opacity = 0
      '成功したらスプラッシュスクリーンにのみ結果を通知してから終了
      My.Forms.スプラッシュスクリーン.waitformres = True
      Me.Close()

    Catch ex As Exception
      MessageBox.Show("初期設定が正常に行えませんでした。" & My.Forms.メインウィンドウ.HarukaName & " は、正常に動作しない可能性があります。管理者権限を取得し、再設定を行ってください。", My.Forms.メインウィンドウ.HarukaName, MessageBoxButtons.OK)
      ' Reached for any exception, for example when Process.Start cannot find the file or
      ' elevation is declined.
      My.Forms.スプラッシュスクリーン.waitformres = False
      Me.Close()
    End Try

  End Sub
End Class
