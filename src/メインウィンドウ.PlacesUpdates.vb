Imports Microsoft.Win32

Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

#Region "場所"
    ''' <summary>
    ''' フォルダーを場所の最後に加え、レジストリの sidebarN に続けて記録します。
    ''' </summary>
    Private Sub 場所の追加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 場所の追加AToolStripMenuItem.Click, ToolStripButton2.Click
        ' The Places entry is added only when the dialog returns OK and the strip holds at most
        ' 100 items. The value name is built from the current item count, so with 3 items on the
        ' strip the folder is stored under sidebar3.
        If FolderBrowserDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK AndAlso ToolStrip4.Items.Count < 101 Then
            Dim Toolstrip4Key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", True)
            Toolstrip4Key.SetValue("sidebar" & CStr(ToolStrip4.Items.Count), FolderBrowserDialog1.SelectedPath)
            Toolstrip4Key.Close()
            ' The strip is rebuilt only after the value has been written and the key closed.
            toolstrip4_update()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' エクスプローラペインに開いているページのフォルダーを表示します。
    ''' </summary>
    Private Sub ToolStripButton28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton28.Click
        ' With no page open there is no folder to list, so explorer is not called.
        If TextBox1.Text = "" Then Exit Sub
        ' explorer lists the folder returned by GetDirectoryName of TextBox4's path, so copying
        ' the open page's path here makes it show the folder that holds that page.
        TextBox4.Text = TextBox1.Text
        explorer()
    End Sub

    ''' <summary>
    ''' フォルダの場所の矢印でサブフォルダの一覧を開きます。Mono は矢印の位置を項目の座標で、クリックをツールバーの座標で
    ''' 比べるので、ツールバーの上端にない分割ボタンの矢印では開きません。
    ''' </summary>
    Private Sub ToolStripSplitButton1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStripSplitButton1.MouseUp
        ' A click right of ButtonBounds lies over the arrow. When DropDownButtonBounds already
        ' contains the point, the split button opens its own list, so ShowDropDown runs only for
        ' the clicks that its own hit test misses.
        If e.X > ToolStripSplitButton1.ButtonBounds.Right AndAlso Not ToolStripSplitButton1.DropDownButtonBounds.Contains(e.Location) Then
            ToolStripSplitButton1.ShowDropDown()
        End If
    End Sub

    ''' <summary>
    ''' ウィンドウの大きさか状態が変わって 1 秒そのままになったら、ペインを並べ直します。
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' A minimized window keeps its last size and state, so the panes are not rearranged for
        ' it.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub
        ' Index 0 of mewinstate stands for maximized and index 1 for any other non-minimized
        ' state.
        Dim state As String = mewinstate(If(Me.WindowState = FormWindowState.Maximized, 0, 1))
        ' This is a two-step debounce. A tick that sees a new size or state records it and arms
        ' resizecount. The next tick that sees no change calls resizeendeve once and disarms it,
        ' so continued dragging keeps re-arming instead of firing.
        If locate <> Me.Size OrElse menowstate <> state Then
            locate = Me.Size
            menowstate = state
            resizecount = 1
        ElseIf resizecount = 1 Then
            resizecount = 0
            resizeendeve()
        End If
    End Sub

#Region "更新"
    ''' <summary>
    ''' 起動時の更新の確認では、更新があるときだけ知らせます。
    ''' </summary>
    Private Sub 自動更新_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles 自動更新.RunWorkerCompleted
        ' Only results that begin with "更新あり" go on to the manual handler, so a silent check at
        ' startup shows nothing when there is no update.
        If CStr(e.Result).StartsWith("更新あり") Then
            手動更新_RunWorkerCompleted(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' This timer is a one-shot: it disables itself as soon as the notice is hidden.
    ''' </summary>
    Private Sub 更新状況を消す_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 更新状況を消す.Tick
        更新状況を消す.Enabled = False
        スマート文祐アップデート.Hide()
    End Sub

    ''' <summary>
    ''' Each renotify tick shows the notice again and restarts the one-shot hide timer.
    ''' </summary>
    Private Sub 更新の再通知_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 更新の再通知.Tick
        スマート文祐アップデート.Show()
        更新状況を消す.Enabled = True
    End Sub
#End Region

End Class
