Option Compare Text
Option Explicit On
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.ComponentModel
Imports System.Threading
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports Microsoft.WindowsAPICodePack.Dialogs
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports Microsoft.WindowsAPICodePack.Shell
Partial Public Class メインウィンドウ

    ''' <summary>
    ''' Hovering over the shortcut bar shows a tooltip saying that a shortcut is removed by
    ''' Ctrl+click.
    ''' </summary>
    Private Sub ToolStrip4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip4.MouseHover
        ToolTip1.Show("ここにはよく使うノート(フォルダー)へのショートカットを置きます。" & vbCrLf & _
                          "置いた後でノートへのショートカットを削除したい場合は、" & vbCrLf & _
                          "「Ctrl」キーを押しながらクリックしてください。", _
                          ToolStrip4)
    End Sub
    ''' <summary>
    ''' This runs on a background thread for both the manual and the automatic update workers. It
    ''' reports through e.Result with a small string protocol: "更新あり" followed by the update
    ''' location, "最新", "ネットなし", or an empty string when the version ID cannot be read.
    ''' </summary>
    Private Sub 手動更新_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles 手動更新.DoWork, 自動更新.DoWork
        Try
            ' If this registry key is absent, OpenSubKey returns Nothing and GetValue below
            ' throws. The outer Catch then sets an empty result and shows the reinstall message.
            Dim HarukaReg As Microsoft.Win32.RegistryKey = Registry.LocalMachine.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", False)
            ' The update file's URL embeds the stored version ID, so each installed version
            ' fetches its own file.
            Dim VersionWebRequest As System.Net.HttpWebRequest = _
            DirectCast(System.Net.HttpWebRequest.Create(String.Format("http://www.noteapp.example/app/shinkansen/haruka2007/{0}/update.bin", CStr(HarukaReg.GetValue("Version ID")))), System.Net.HttpWebRequest)
            Try
                Dim VersionWebResponse As System.Net.HttpWebResponse = _
                DirectCast(VersionWebRequest.GetResponse(), System.Net.HttpWebResponse)
                Dim VersionEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift-jis")
                Dim VersionResStream As System.IO.Stream = VersionWebResponse.GetResponseStream()
                Dim VersionSR As System.IO.StreamReader = New System.IO.StreamReader(VersionResStream, VersionEnc)
                ' The response is accepted only when its first line starts with the marker; the
                ' second line is then appended to "更新あり" as the update location. Anything else
                ' throws, and the inner Catch takes over.
                If VersionSR.ReadLine().StartsWith("For Haruka Update") Then
                    e.Result = "更新あり" & VersionSR.ReadLine()
                Else
                    VersionWebResponse.Close()
                    Throw New ApplicationException("Try Soltalia Web Site Lifeed")
                End If
                VersionResStream.Close()
                VersionSR.Close()
            Catch ex As Exception
                ' When the update file cannot be read, the site root is tried. If it answers, the
                ' server is reachable and the result is "最新"; if it fails, or the machine has no
                ' network, the result is "ネットなし".
                If My.Computer.Network.IsAvailable() Then
                    Try
                        Dim Web2 As System.Net.HttpWebRequest = _
                        DirectCast(System.Net.HttpWebRequest.Create("http://www.noteapp.example/"), System.Net.HttpWebRequest)
                        Dim ResWeb2 As System.Net.HttpWebResponse = _
                        DirectCast(Web2.GetResponse(), System.Net.HttpWebResponse)
                        Dim EncWeb2 As System.Text.Encoding = _
                            System.Text.Encoding.GetEncoding("shift-jis")
                        Dim ResStrWeb2 As System.IO.Stream = ResWeb2.GetResponseStream()
                        Dim Web2SR As System.IO.StreamReader = _
                            New System.IO.StreamReader(ResStrWeb2, EncWeb2)
                        ResWeb2.Close()
                        e.Result = "最新"
                    Catch ex2 As Exception
                        e.Result = "ネットなし"
                    End Try
                Else
                    e.Result = "ネットなし"
                End If
            End Try
        Catch ex As Exception
            e.Result = ""
            MessageBox.Show("バージョンIDが記録されていないため、自動更新のチェックが行えませんでした。" & HarukaName & "を再インストールする必要がある可能性があります。", _
                            HarukaName, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This handles only 手動更新's completion, and the wait dialog is closed first in every case.
    ''' </summary>
    Private Sub 手動更新_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles 手動更新.RunWorkerCompleted
        お待ちください.Close()
        Try
            ' The "更新あり" prefix is stripped to leave the location sent by DoWork. An empty result
            ' matches none of the branches, because DoWork has already shown its own message. If
            ' the worker itself failed, reading e.Result throws and the Catch below reports it.
            If e.Result.ToString().StartsWith("更新あり") Then
                スマート文祐アップデート.パス.Text = e.Result.ToString().Replace("更新あり", "")
                スマート文祐アップデート.Show()
                更新状況を消す.Enabled = True
                更新の再通知.Enabled = True
            ElseIf e.Cancelled Then
            ElseIf e.Result = "最新" Then
                System.Windows.Forms.MessageBox.Show("現在必要な更新はございません。", _
                                                        HarukaName)
            ElseIf e.Result = "ネットなし" Then
                System.Windows.Forms.MessageBox.Show("noteapp.exampleサーバに接続できませんでした。お使いのコンピュータがグローバルネットワークに接続されていない可能性もしくは一時的にnoteapp.exampleサーバが使用できない可能性がございます。", HarukaName)
            End If
        Catch ex As Exception
            MessageBox.Show("更新確認時にエラーが発生しました。ネットワークに問題がある可能性もあります。" & ex.ToString(), _
                            HarukaName)
        End Try

    End Sub

    ''' <summary>
    ''' This opens a subfolder chosen from the split button. Each item's Name holds the folder's
    ''' full path, as set when the drop-down is rebuilt below.
    ''' </summary>
    Private Sub ToolStripDropDownButton1_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStripSplitButton1.DropDownItemClicked
        ListBox1.Items.Clear()

        Try
            ' An IOException while the folder still exists is treated as temporary: the code waits
            ' 100 ms, lets the UI process messages and retries with no limit. Any other failure,
            ' or a folder that has gone, reaches the outer Catch.
            While True
                Try
                    Dim files As String()
                    files = Directory.GetFiles(e.ClickedItem.Name, "*.hrk")
                    Dim file As String
                    For Each file In files
                        ' TextBox4 ends at the last page found. The parent-folder button and the
                        ' save dialogs work from its folder.
                        TextBox4.Text = file
                        ListBox1.Items.Add(file)
                    Next
                    'だったら。
                    If ListBox1.Items.Count = 0 Then
                        'リストボックスに「非文祐ノート」と表示する。
                        ListBox1.Items.Add(nonhrk)
                        'テキストボックスにhoge.hrkのリンクを生成。
                        TextBox4.Text = e.ClickedItem.Name & "\" & "hoge.hrk"
                    End If
                    RichTextBox2.Clear()
                    Exit While
                Catch ex As IOException When Directory.Exists(e.ClickedItem.Name)
                    Thread.Sleep(100)
                    Application.DoEvents()
                End Try
            End While
            ' The page count is shown, with the Integer converted to text implicitly.
            TextBox3.Text = Directory.GetFiles(e.ClickedItem.Name, "*.hrk").Length
        Catch ex As Exception
            'なくなったフォルダーや読めないフォルダーは、待っても開けません。
            MessageBox.Show(diropenalart, HarukaName)
            Exit Sub
        End Try
        '新たに、ファイリングしていたツールバーを書き換えます。
        ToolStripSplitButton1.DropDownItems.Clear()
        Dim folder As String()
        ' The drop-down is rebuilt with this folder's subfolders, and each item's Name is set to
        ' the full path so the next click goes one level deeper.
        folder = Directory.GetDirectories(e.ClickedItem.Name)
        Dim dir As String
        For Each dir In folder
            Dim add1 As New ToolStripMenuItem()
            add1.Text = Path.GetFileName(dir)
            add1.Name = dir
            add1.Image = My.Resources.foldericon
            add1.TextImageRelation = TextImageRelation.ImageBeforeText
            ToolStripSplitButton1.DropDownItems.Add(add1)
        Next
        ' Search is disposed and re-enabled, and searchcount is reset for the new folder; any
        ' exception here is ignored.
        Try
            Search.Dispose()
            Search.Enabled = True

            searchcount = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This moves to the parent folder. TextBox4 holds a page path, so two ".." steps are needed:
    ''' "C:\a\b\x.hrk\..\..\hoge.hrk" resolves to "C:\a\hoge.hrk", and the folder listed is C:\a.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick, ToolStripButton26.Click
        '前のフォルダは伝家の宝刀Pathいじりで解決。
        '親ディレクトリの親ディレクトリにhoge.hrkとして振り当てる。
        ListBox1.Items.Clear()
        Try
            While True
                Try
                    TextBox4.Text = System.IO.Path.GetFullPath(TextBox4.Text & "\..\..\" & "hoge.hrk")
                    Dim files As String()
                    files = Directory.GetFiles(Path.GetDirectoryName(TextBox4.Text), "*.hrk")
                    Dim file As String
                    For Each file In files
                        ListBox1.Items.Add(file)
                        TextBox4.Text = file
                    Next
                    'だったら。
                    If ListBox1.Items.Count = 0 Then
                        'リストボックスに「非文祐ノート」と表示する。
                        ListBox1.Items.Add(nonhrk)
                        'テキストボックスにhoge.hrkのリンクを生成。
                        TextBox4.Text = Path.GetDirectoryName(TextBox4.Text) & "\" & "hoge.hrk"
                    End If
                    RichTextBox2.Clear()
                    Exit While
                Catch ex As Exception When Path.GetDirectoryName(TextBox4.Text) <> Path.GetPathRoot(TextBox4.Text)
                    Thread.Sleep(100)
                    Application.DoEvents()
                End Try
            End While
            TextBox3.Text = Directory.GetFiles(Path.GetDirectoryName(TextBox4.Text), "*.hrk").Length
        Catch ex As Exception
            '読めるフォルダーが一番上まで一つもないときは、開けません。
            MessageBox.Show(diropenalart, HarukaName)
            Exit Sub
        End Try
        '新たに、ファイリングしていたツールバーを書き換えます。
        ToolStripSplitButton1.DropDownItems.Clear()
        Dim folder As String()
        ' This is the same rebuild as in the subfolder handler, listing the folder now held in
        ' TextBox4.
        folder = Directory.GetDirectories(Path.GetDirectoryName(TextBox4.Text))
        Dim dir As String
        For Each dir In folder
            Dim add1 As New ToolStripMenuItem()
            add1.Text = Path.GetFileName(dir)
            add1.Name = dir
            add1.Image = My.Resources.foldericon
            add1.TextImageRelation = TextImageRelation.ImageBeforeText
            ToolStripSplitButton1.DropDownItems.Add(add1)
        Next
        Try
            Search.Dispose()
            Search.Enabled = True

            searchcount = 0
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The four save dialogs are pointed at the current page's folder; for example,
    ''' "D:\notes\a.hrk" gives D:\notes. A path under the startup folder, matched case-insensitively
    ''' by lowering both, or an empty path sends them to the Documents folder instead.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        If TextBox4.Text <> "" Then
            If TextBox4.Text.ToLower().Contains(Application.StartupPath.ToLower()) = False Then
                SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(TextBox4.Text)
                SaveFileDialog2.InitialDirectory = Path.GetDirectoryName(TextBox4.Text)
                SaveFileDialog3.InitialDirectory = Path.GetDirectoryName(TextBox4.Text)
                SaveFileDialog4.InitialDirectory = Path.GetDirectoryName(TextBox4.Text)
            Else
                SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\"
                SaveFileDialog2.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\"
                SaveFileDialog3.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\"
                SaveFileDialog4.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\"
            End If
        Else
            SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\"
            SaveFileDialog2.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\"
            SaveFileDialog3.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\"
            SaveFileDialog4.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\"
        End If
    End Sub

    Private Sub SoltaliaShinkansenHaruka2007の終了XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.Click, 終了XToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Any exception is swallowed. If one happens during the save step, the counter stays at 20
        ' and the save is tried again on every tick.
        Try
            ' Each tick adds 1 and RichTextBox1_TextChanged sets the count back to 0. After the
            ' last edit the count goes 0, 1, … up to 20, and the 21st tick saves.
            If timer3count = 20 Then
                ' The page is saved only when TextBox1 still equals filepath; otherwise the
                ' counter is reset without saving.
                If TextBox1.Text = filepath Then
                    savefile()
                    ' The saved page is recorded as "opennote" in the application's key under
                    ' HKEY_CURRENT_USER. If that key is missing, OpenSubKey returns Nothing and
                    ' SetValue throws.
                    Dim regkey As Microsoft.Win32.RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", True)
                    regkey.SetValue("opennote", TextBox1.Text)
                    regkey.Close()
                    timer3count = 0
                Else
                    timer3count = 0
                End If
            ElseIf timer3count = 1 Then
                timer3count += 1

            Else
                timer3count += 1
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub プロダクトID監査_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles プロダクトID監査.Tick
        ' This runs on every tick: the form is made transparent while 起動中 is True and fully opaque
        ' otherwise.
        If 起動中 = False Then
            Me.Opacity = 1
        Else
            Me.Opacity = 0
            Me.Refresh()
        End If
        Dim regkey As Microsoft.Win32.RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", False)
        ' The "right" setting decides the side: "True" puts SubPain in Panel1 and the note area in
        ' Panel2, and anything else does the reverse. Controls.Add moves a control out of its old
        ' parent, and because this repeats each tick, a changed setting applies on the next tick.
        If regkey.GetValue("right") = "True" Then
            SplitContainer1.Panel1.Controls.Add(SubPain)
            SplitContainer1.Panel2.Controls.Add(SplitContainer2)
        Else
            SplitContainer1.Panel1.Controls.Add(SplitContainer2)
            SplitContainer1.Panel2.Controls.Add(SubPain)
        End If
    End Sub

    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Only the left button restores or maximizes the window.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            NotifyClick()
        End If
    End Sub

    ''' <summary>
    ''' The default form instance is disposed after the dialog closes, so the next open gets a new
    ''' one.
    ''' </summary>
    Private Sub このソフトウェアについてAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        このプログラムについて.ShowDialog(Me)
        このプログラムについて.Dispose()
    End Sub

    Private Sub SoltaliaShinkansenHaruka2007BToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            NotifyClick()
        End If
    End Sub
    Private Sub NotifyClick()
        ' When menowstate equals the second entry of mewinstate the window returns to Normal; any
        ' other value maximizes it.
        If menowstate = mewinstate(1) Then
            Me.WindowState = FormWindowState.Normal
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub ヘルプLToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemHelp.Click, ヘルプとサポートHToolStripMenuItem.Click
        OpenHelp()
    End Sub

    Private Sub 設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 設定ToolStripMenuItem.Click, 設定CToolStripMenuItem.Click
        ' The settings dialog's default instance is likewise disposed after use. Any exception is
        ' shown with its full text.
        Try
            設定.ShowDialog(Me)
            設定.Dispose()
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString)
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        名前の変更("")
    End Sub
    Private Sub LinkLabel1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LinkLabel1.MouseClick
        名前の変更("")
    End Sub
    Private Sub 参照ペインと本文を入れ替えるNToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 参照ペインと本文を入れ替えるNToolStripMenuItem.Click, 参照ペインと本文を入れ替えるNToolStripMenuItem1.Click
        Try
            ' Both paths are copied before anything runs, because ファイルを開く changes the text boxes.
            ' The current page is saved first so the swap loses nothing.
            Dim yobiTextBox2 As Object = TextBox2.Text
            Dim yobiTextBox1 As Object = TextBox1.Text
            savefile()
            ファイルを開く(yobiTextBox2)
            ' If opening left TextBox1 unchanged, the old page is not put in the reference pane.
            ' An IOException anywhere in the swap is ignored.
            If Not TextBox1.Text = yobiTextBox1 Then
                参照ペインに表示(yobiTextBox1)
            End If
        Catch ex As System.IO.IOException
        End Try
    End Sub

    Private Sub RichTextBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.Enter
        ' While expanded mode is on, focusing the note collapses the explorer pane again if it was
        ' reopened.
        If ノートの領域を拡大.Checked = True Then
            エクスプローラペインを畳む(True)
        End If
    End Sub

    ''' <summary>
    ''' Shortcuts for both boxes: Ctrl+F4 closes the reference pane, F4 swaps panes, F12 toggles
    ''' expanded mode, F11 shows or hides Panel4, F5 calls explorer, F1 opens help and F3 focuses
    ''' the search pane. PerformClick reuses the menu handlers, so Checked states change exactly as
    ''' with the mouse.
    ''' </summary>
    Private Sub RichTextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox4.KeyDown, RichTextBox1.KeyDown
        If e.KeyCode = Keys.F4 Then
            If e.Control = True Then
                sanshoclose()
            Else
                参照ペインと本文を入れ替えるNToolStripMenuItem1.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F12 Then
            ノートの領域を拡大NToolStripMenuItem.PerformClick()
        ElseIf e.KeyCode = Keys.F11 Then
            If Panel4.Visible = True Then
                Panel4.Hide()
            Else
                Panel4.Show()
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            explorer()
        ElseIf e.KeyCode = Keys.F1 Then
            OpenHelp()
        ElseIf e.KeyCode = Keys.F3 Then
            検索ペイン.Focus()
        End If
    End Sub

    Private Sub お気に入りメニュー_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles お気に入りメニュー.DropDownOpening, ToolStripSplitButton2.DropDownOpening

        Dim fileinfo As SHFILEINFO = New SHFILEINFO
        ' The executable's small icon is fetched through SHGetFileInfo and used as the picture for
        ' every bookmark item.
        Dim hSuccess As IntPtr = SHGetFileInfo(System.Windows.Forms.Application.ExecutablePath, _
        0, fileinfo, Marshal.SizeOf(fileinfo), SHGFI_ICON Or SHGFI_SMALLICON)
        Dim exeicon As Icon = Icon.FromHandle(fileinfo.hIcon)
        Try
            ブックマーク一覧DToolStripMenuItem.DropDownItems.Clear()
            Dim hozon As String = String.Empty
            ' Each .hrklnk file holds a target page path as text. The item text is the bookmark
            ' file's name without its extension, which is how the click handler finds the file
            ' again. Bookmarks whose target no longer exists are listed but disabled.
            For Each FILE As String In Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\bookmark", "*.hrklnk")
                Dim JLFILE = My.Computer.FileSystem.ReadAllText(FILE)
                If System.IO.File.Exists(JLFILE) Then
                    ブックマーク一覧DToolStripMenuItem.DropDownItems.Add(Path.GetFileNameWithoutExtension(FILE), exeicon.ToBitmap())
                Else
                    Dim bookmarkitem As ToolStripDropDownItem = _
                        ブックマーク一覧DToolStripMenuItem.DropDownItems.Add(Path.GetFileNameWithoutExtension(FILE), exeicon.ToBitmap())
                    bookmarkitem.Enabled = False
                End If
            Next
        Catch ex As Exception
            ' On any failure the bookmark folder is created if it does not exist, so later
            ' openings and additions find it.
            If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\bookmark\") Then

            Else
                Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\bookmark")
            End If
        Finally
        End Try
        Try
            ' The bookmark list is enabled only when the folder holds at least one file of any
            ' kind; errors leave it as it was.
            If My.Computer.FileSystem.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\bookmark").Count = 0 Then
                ブックマーク一覧DToolStripMenuItem.Enabled = False
            Else
                ブックマーク一覧DToolStripMenuItem.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ブックマークに追加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ブックマークに追加AToolStripMenuItem.Click, ToolStripSplitButton2.ButtonClick
        ' With no page open, no bookmark is added.
        If TextBox1.Text = "" Then Exit Sub
        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\bookmark\") _
        Then
        Else
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\bookmark\")
        End If
        ' The bookmark file is named after the page's file name without its extension and is
        ' written with append False. Pages with the same name in different folders therefore share
        ' one bookmark, and the last one added wins. Example: "D:\a\memo.hrk" and then
        ' "D:\b\memo.hrk" leave a single memo.hrklnk pointing to D:\b.
        My.Computer.FileSystem.WriteAllText(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\bookmark\" & Path.GetFileNameWithoutExtension(TextBox1.Text) & ".hrklnk", TextBox1.Text, False)
        jumplistcommon()
    End Sub

    Private Sub ブックマーク一覧DToolStripMenuItem_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ブックマーク一覧DToolStripMenuItem.DropDownItemClicked, ToolStripSplitButton2.DropDownItemClicked
        ' The current page is saved before the jump, since the branches below may replace it.
        savefile()
        ブックマーク一覧DToolStripMenuItem.HideDropDown()
        Try
            Dim JumpFile As String = My.Computer.FileSystem.ReadAllText(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\bookmark\" & e.ClickedItem.Text & ".hrklnk")
            ' Modifier keys are read at click time. Ctrl shows the bookmark only in the reference
            ' pane; Shift moves the current page to the reference pane and opens the bookmark in
            ' the main pane; a plain click opens it in the main pane. A missing or unreadable
            ' bookmark file is ignored.
            If (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then
                参照ペインに表示(JumpFile)
            ElseIf (System.Windows.Forms.Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                参照ペインに表示(TextBox1.Text)
                ファイルを開く(JumpFile)
            Else
                ファイルを開く(JumpFile)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ブックマークを整理SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ブックマークを整理SToolStripMenuItem.Click
        ブックマークの整理.ShowDialog(Me)
        ブックマークの整理.Dispose()
        jumplistcommon()
    End Sub

    Private Sub Toolstrip2_PlaceOpen(ByVal sender As Object, ByVal e As System.EventArgs) Handles 開くOToolStripMenuItem.Click
        ' This uses the item stored by the context menu's Opening handler, then clears it so a
        ' stale item is not reused.
        toolstrip4_placeopen(contexttemptoolstrip4item)
        contexttemptoolstrip4item = Nothing
    End Sub

    Private Sub ToolStrip4_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip4.ItemClicked
        toolstrip4_placeopen(e.ClickedItem)
    End Sub

    Private Sub Toolstrip4Context_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Toolstrip2Context.Opening
        Dim exit1 As Integer = 0
        ' The item under the pointer is found by its bounds. Each miss clears the state and
        ' disables both commands, and the first hit exits with them enabled. With no items the
        ' loop does not run, and the previous state stays.
        For exit1 = 0 To ToolStrip4.Items.Count - 1
            '右クリックした場所です。Mono は右クリックで Selected にしません。
            If ToolStrip4.Items(exit1).Bounds.Contains(ToolStrip4.PointToClient(MousePosition)) Then
                contexttemptoolstrip4item = ToolStrip4.Items(exit1)
                開くOToolStripMenuItem.Enabled = True
                このフォルダーをここから削除DToolStripMenuItem.Enabled = True
                Exit Sub
            Else
                contexttemptoolstrip4item = Nothing
                開くOToolStripMenuItem.Enabled = False
                このフォルダーをここから削除DToolStripMenuItem.Enabled = False
            End If

        Next

    End Sub

    Private Sub Toolstrip2_PlaceDelete(ByVal sender As Object, ByVal e As System.EventArgs) Handles このフォルダーをここから削除DToolStripMenuItem.Click
        ' The right-clicked item is removed, and the stored list is then rewritten to match what
        ' is left.
        ToolStrip4.Items.Remove(contexttemptoolstrip4item)
        Dim Toolstrip4Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", True)
        Dim deletecount As Integer
        Try
            deletecount = 0
            ' DeleteValue throws for a name that does not exist, so this clears sidebar0, sidebar1
            ' and so on up to the first gap, at most through sidebar100.
            Do
                Toolstrip4Key.DeleteValue("sidebar" & CStr(deletecount))
                deletecount = deletecount + 1
            Loop Until deletecount = 101
        Catch ex As Exception
        End Try
        Try
            deletecount = 0
            ' One value is written per remaining item in toolbar order, and the loop ends when
            ' Items runs out and throws. Example: with three items left, sidebar0 to sidebar2 are
            ' written.
            Do
                Toolstrip4Key.SetValue("sidebar" & CStr(deletecount), ToolStrip4.Items(deletecount).Name)
                deletecount = deletecount + 1
            Loop Until deletecount = 101
        Catch ex As Exception
        End Try
        Toolstrip4Key.Close()
        ' toolstrip4_update then rebuilds the bar from the stored list.
        toolstrip4_update()
    End Sub

    Private Sub toolstrip4場所の編集EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 場所の編集EToolStripMenuItem.Click
        ' When the edit dialog closes, its default instance is disposed and the bar is rebuilt.
        Toolstrip4ItemAddDeleteMove.ShowDialog(Me)
        Toolstrip4ItemAddDeleteMove.Dispose()
        toolstrip4_update()
    End Sub
#Region "関連ファイルの表示がどうこう"
    ''' <summary>
    ''' This lists pages in the current page's folder whose names share enough characters with the
    ''' current page's name. The name compared is always taken from TextBox1, and 関連検索work stops a
    ''' second search from starting while one is running.
    ''' </summary>
    Private Sub 関連検索(ByVal filepath As String)
        ListBox2.Items.Clear()
        Try
            Dim kanrentyui As String = String.Empty

            ListBox2.Items.Add(searchwait)
            If 関連検索work = False Then
                関連検索work = True
                Dim NowSearch As Integer = 0
                Dim RelationSearchList As New ArrayList
                Dim SearchCount As Integer = 0
                SearchCount = Path.GetFileNameWithoutExtension(TextBox1.Text).Length
                ' The threshold is fixed at 6.
                SearchCount = 6
                'フォルダを調べるすべて
                For Each filepath2 As String In Directory.GetFiles(Path.GetDirectoryName(TextBox1.Text))
                    'hrkのみに限定。
                    If Path.GetExtension(filepath2).ToLower = ".hrk" Then
                        '一致検索回数
                        Dim kensakucount As Integer = 0
                        'フィルタ用に露出させる宣言
                        Dim filepath0 As String = TextBox1.Text
                        'ファイルパス
                        Dim filepath1 As String = filepath2

                        '随時消去
                        RelationSearchList.Clear()
                        '第1文字～第nまで。
                        For NowSearch = 0 To Path.GetFileNameWithoutExtension(filepath1).Length - 1
                            ' A character counts when it appears in the current page's name, has
                            ' not been counted yet for this file, is not a half- or full-width
                            ' space, and the file is not the current page. Contains and the list
                            ' lookup are case-sensitive.
                            If Path.GetFileNameWithoutExtension(filepath0).Contains(Path.GetFileNameWithoutExtension(filepath1).Substring(NowSearch, 1)) Then
                                '随時当てはまる値をコレクションに追加
                                If RelationSearchList.Contains(Path.GetFileNameWithoutExtension(filepath1).Substring(NowSearch, 1)) Then
                                    Continue For
                                Else
                                    If filepath2 = TextBox1.Text Then
                                        Continue For
                                    Else
                                        RelationSearchList.Add(Path.GetFileNameWithoutExtension(filepath1).Substring(NowSearch, 1))
                                        kanrentyui = Path.GetFileNameWithoutExtension(filepath1).Substring(NowSearch, 1)
                                        If kanrentyui = " " Then
                                            Continue For
                                        ElseIf kanrentyui = "　" Then
                                            Continue For
                                        Else
                                            ' The first six counted characters only raise
                                            ' kensakucount, and the seventh adds the file and ends
                                            ' its scan. Example: for current "projectnotes" and
                                            ' candidate "project-plan", p, r, o, j, e and c bring
                                            ' the count to 6, and t adds the file.
                                            If kensakucount <> SearchCount Then
                                                kensakucount += 1 '例え関連に引っかかったとしても一致しない限り追加はしない。
                                            Else
                                                ' The wait placeholder is removed before the first
                                                ' result is added.
                                                If ListBox2.Items.Item(0).ToString() = searchwait Then
                                                    ListBox2.Items.RemoveAt(0)
                                                End If
                                                ListBox2.Items.Add(filepath2)
                                                RelationSearchList.Clear()
                                                Exit For
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    End If
                Next
                ' If the placeholder is still first, nothing matched and it is replaced with the
                ' not-found message. After an exception the placeholder stays.
                If ListBox2.Items.Item(0).ToString() = searchwait Then
                    If ListBox2.Items.Item(0).ToString() = searchwait Then
                        ListBox2.Items.RemoveAt(0)
                    End If
                    ListBox2.Items.Add(kanren404)
                End If

            End If
        Catch ex As Exception
        End Try
        関連検索work = False
        ' The spacer entry is appended last in every case, including after a failure or when a
        ' search was already running.
        ListBox2.Items.Add(listspace)
    End Sub

    Private Sub hybkanren(ByVal filepath As String)

        ' This waits about 1.1 s in eleven 100 ms sleeps, pumping messages between them so the
        ' window stays responsive, and then searches for the page in TextBox1.
        For i = 0 To 10
            Thread.Sleep(100)
            Application.DoEvents()
        Next
        関連検索(TextBox1.Text)
    End Sub
#End Region

End Class
