Imports System.IO
Imports System.Xml
Imports Microsoft.Win32

Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shown by ファイルを開く when the file can't be opened for writing; on OK the page goes to the
    ''' reference pane instead.
    ''' </summary>
    Private pageinuse As String = "このページは、別のアプリケーションもしくは別のユーザーが編集中です。「OK」をクリックすると、編集が終わるまで参照ペインに読み取り専用で表示します。"
    Private passwordwrong As String = "パスワードが正しくないため、このページを開けません。"
    Private pageencoded As String = "このページは暗号化されているため、参照ペインには表示できません。"

    ''' <summary>
    ''' A file name set at startup is opened first; otherwise the page recorded under opennote is
    ''' opened again if it still exists.
    ''' </summary>
    Private Sub メインウィンドウ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bootup()
        'Mono はツールバーのテキストボックスの幅を 0 にするので、デザイナーの幅を最小の幅にします。
        ToolStripTextBox1.TextBox.MinimumSize = New Size(50, 0)
        検索ペイン.TextBox.MinimumSize = New Size(117, 0)
        'Mono のドロップダウンはコンボボックスより狭くなるので、大きさの一覧をコンボボックスの幅にします。
        ToolStripComboBox2.DropDownWidth = ToolStripComboBox2.Width
        'リボンのブックマーク ボタンには、ブックマーク メニューを表示します。
        ToolStripSplitButton2.DropDown = お気に入りメニュー.DropDown
        If filenamelong <> "" Then
            ファイルを開く(filenamelong)
        Else
            Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", False)
            Dim opennote As Object = regkey.GetValue("opennote")
            regkey.Close()
            ' A stored value that no longer names an existing file is skipped, so startup never
            ' fails on a stale setting.
            If opennote IsNot Nothing AndAlso File.Exists(opennote) Then
                ファイルを開く(opennote)
            End If
        End If
        ' If nothing opened, the window is set to its no-page state.
        If TextBox1.Text = "" Then
            textbox1textclear()
        End If
    End Sub

    Private Sub メインウィンドウ_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the read lock so the page file isn't left held after the window closes.
        fileunlock()
    End Sub

#Region "ページを開く"
    ''' <summary>
    ''' ページを box に読み込みます。XML のページは notertf を、以前の Haruka 2006 のページは RTF を、
    ''' それ以外はテキストを読み込みます。暗号化されたページは読み込まずに False を返します。
    ''' box はメインペインの lsfrtfbox か参照ペインの RichTextBox で、それぞれの Rtf を使います。
    ''' </summary>
    Private Function ページを読む(ByVal path As String, ByVal box As Object) As Boolean
        ' Reads in three steps: XML, then RTF, then plain text. Only XmlException and
        ' ArgumentException move on to the next step; any other exception goes to the caller, and
        ' both callers catch Exception.
        Try
            Dim xmlDoc As New XmlDocument
            xmlDoc.Load(path)
            Dim root As XmlElement = xmlDoc.DocumentElement
            Dim nodeList2 As XmlNodeList = root.GetElementsByTagName("encode")
            ' A page without an encode element counts as not encrypted; an encrypted page returns
            ' False before box is touched.
            If nodeList2.Count > 0 AndAlso CType(nodeList2.Item(0).InnerText, Boolean) = True Then
                Return False
            End If
            ' box is typed Object, so Rtf and LoadFile are late-bound and work on either kind of
            ' box.
            box.Rtf = root.GetElementsByTagName("notertf").Item(0).InnerText
        Catch exxml As XmlException
            Try
                box.LoadFile(path, RichTextBoxStreamType.RichText)
            Catch exrtf As ArgumentException
                ' RichTextBox.LoadFile throws ArgumentException when the file isn't valid RTF, so
                ' such files load as plain text.
                box.LoadFile(path, RichTextBoxStreamType.PlainText)
            End Try
        End Try
        Return True
    End Function

    ''' <summary>
    ''' ページをメインペインで開きます。開く前のページは呼び出し元が保存します。
    ''' </summary>
    Public Sub ファイルを開く(ByVal path As String)
        If Not File.Exists(path) Then
            MessageBox.Show(fileopenalart, HarukaName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The page's own lock uses FileShare.Read, which would make the ReadWrite check below
        ' fail, so it is released first.
        fileunlock()
        '別のアプリケーションが編集中かどうか
        Try
            ' The check succeeds only if no other handle keeps the file from being opened for
            ' writing; the stream is closed at once.
            Using check As New FileStream(path, FileMode.Open, FileAccess.ReadWrite, FileShare.Read)
            End Using
        Catch ex As IOException
            ' The page shown so far stays open, so its lock is taken back.
            filelock(TextBox1.Text)
            OpenFileAlerts.Text = HarukaName
            OpenFileAlerts.Label1.Text = pageinuse
            If OpenFileAlerts.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                参照ペインに表示(path)
                Label4.Text &= sansho_stream
                FileStreamTimer.Enabled = True
            End If
            Exit Sub
        Catch ex As UnauthorizedAccessException
            '最終版のページは読み取り専用で開きます。
        End Try

        Try
            ' False means the page is encrypted and needs a password first.
            If ページを読む(path, RichTextBox1) = False Then
                '取り消したときは、開いているページのパスワードに戻します。
                Dim openpassword As String = 復号化.TextBox1.Text
                復号化.TextBox1.Text = ""
                If 復号化.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then
                    復号化.TextBox1.Text = openpassword
                    ' On cancel, the previous page and its password stay in effect.
                    filelock(TextBox1.Text)
                    Exit Sub
                End If
                TextBox1.Text = path
                RichTextBox1.Clear()
                復号()
                Dim xmlDoc As New XmlDocument
                xmlDoc.Load(path)
                ' Empty decrypted text with a stored length that isn't "0" is taken as a wrong
                ' password. For example, notelength "120" with an empty box fails, while an empty
                ' page saved with "0" opens with any password.
                If RichTextBox1.TextLength = 0 AndAlso xmlDoc.DocumentElement.GetElementsByTagName("notelength").Item(0).InnerText <> "0" Then
                    MessageBox.Show(passwordwrong, HarukaName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    TextBox1.Text = ""
                    textbox1textclear()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ' On any failure, the page that was open before is locked again.
            MessageBox.Show(fileopenalart, HarukaName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            filelock(TextBox1.Text)
            Exit Sub
        End Try

        TextBox1.Text = path
        filepath = path
        filelock(path)
        ' The editor mirrors the file's ReadOnly attribute, which also keeps the encryption menu
        ' off for final versions.
        RichTextBox1.ReadOnly = (File.GetAttributes(path) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly
        ' A page that has just been loaded starts as unmodified.
        RichTextBox1.Modified = False
        ページ名の表示()
        Label3.Text = File.GetCreationTime(path).ToString()
        LinkLabel1.Text = changename

        notnote.Panel3.Hide()
        SubPain.Show()
        ToolStrip2.Enabled = True
        ToolStripSplitButton2.Enabled = True
        Panel4.Visible = True
        編集EToolStripMenuItem.Enabled = True
        ListBox1.Visible = True
        ListBox2.Visible = True
        RichTextBox1.ContextMenuStrip = ContextMenuStrip2

        ' The explorer pane then lists the folder of the newly opened page.
        TextBox4.Text = path
        explorer()
        openselect()
        hybkanren(path)
    End Sub

    ''' <summary>
    ''' 開いているページの名前をタイトルと Label1 に表示します。
    ''' </summary>
    Private Sub ページ名の表示()
        ' Example: "C:\notes\memo.hrk" gives "memo" in Label1 and "memo - " followed by the
        ' program name as the window title.
        Label1.Text = Path.GetFileNameWithoutExtension(TextBox1.Text)
        Text = Label1.Text & " - " & HarukaName
    End Sub

    ''' <summary>
    ''' ページを参照ペインに読み取り専用で表示します。
    ''' </summary>
    Public Sub 参照ペインに表示(ByVal path As String)
        ' An empty path shows nothing and leaves the pane unchanged.
        If path = "" Then Exit Sub
        Try
            ' Instead of the encrypted content, the pane shows the pageencoded message.
            If ページを読む(path, RichTextBox4) = False Then
                RichTextBox4.Text = pageencoded
            End If
        Catch ex As Exception
            MessageBox.Show(fileopenalart, HarukaName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        TextBox2.Text = path
        Label4.Text = IO.Path.GetFileNameWithoutExtension(path)
        ' A collapsed reference pane is opened at half the container's height, using integer
        ' division, for example 601 gives 300; an already visible pane keeps its size.
        If SplitContainer2.Panel2Collapsed Then
            SplitContainer2.Panel2Collapsed = False
            SplitContainer2.SplitterDistance = SplitContainer2.Height \ 2
        End If
    End Sub

    ''' <summary>
    ''' 開いているページを、ほかのアプリケーションが書き換えられないようにします。
    ''' </summary>
    Private Sub filelock(ByVal path As String)
        ' Closing any earlier stream first means only one page is held at a time.
        fileunlock()
        Try
            ' Opening with read access and FileShare.Read lets others read the page but not write
            ' it; a missing or empty path leaves fs as Nothing, so no page is locked.
            fs = New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.Read)
        Catch ex As Exception
            fs = Nothing
        End Try
    End Sub

    Private Sub fileunlock()
        If fs IsNot Nothing Then
            fs.Close()
            fs = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Set for the rest of one click, so a second call from the same click doesn't ask again.
    ''' </summary>
    Private renameasked As Boolean

    ''' <summary>
    ''' 開いているページの名前を変更します。name が空のときは新しい名前を尋ねます。
    ''' </summary>
    Public Sub 名前の変更(ByVal name As String)
        If TextBox1.Text = "" OrElse renameasked Then Exit Sub
        If name = "" Then
            name = InputBox(filenametempch, changename, Path.GetFileNameWithoutExtension(TextBox1.Text))
            'リンクの 1 回のクリックは LinkClicked と MouseClick の両方から呼ぶので、そのクリックの間は二度尋ねません。
            renameasked = True
            ' BeginInvoke queues the reset to run after the current click has been handled, so the
            ' flag blocks only the duplicate call.
            BeginInvoke(New MethodInvoker(Sub() renameasked = False))
            If name = "" Then Exit Sub
        End If
        ' Keeps the folder and the extension. Example: "C:\notes\a.hrk" renamed to "b" becomes
        ' "C:\notes\b.hrk".
        Dim newpath As String = Path.Combine(Path.GetDirectoryName(TextBox1.Text), name & Path.GetExtension(TextBox1.Text))
        If newpath = TextBox1.Text Then Exit Sub
        ' The page is saved and unlocked before File.Move, because the held stream would stop the
        ' move.
        savefile()
        fileunlock()
        Try
            ' Fails when the target exists or the name is invalid; the page then stays under its
            ' old path and is locked again.
            File.Move(TextBox1.Text, newpath)
        Catch ex As Exception
            MessageBox.Show(ex.Message, HarukaName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            'メッセージボックスの間に上の取り消しが済んだので、このクリックの終わりまでもう一度尋ねないようにします。
            renameasked = True
            BeginInvoke(New MethodInvoker(Sub() renameasked = False))
            filelock(TextBox1.Text)
            Exit Sub
        End Try
        TextBox1.Text = newpath
        filepath = newpath
        filelock(newpath)
        ページ名の表示()
        TextBox4.Text = newpath
        explorer()
    End Sub
#End Region

    ''' <summary>
    ''' エクスプローラペインと関連検索で選んだページを開きます。Ctrl キーを押しながらのときは参照ペインに表示します。
    ''' 検索結果の案内をクリックすると、一覧を元に戻します。
    ''' </summary>
    Private Sub ListBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.Click, ListBox2.Click
        ' One handler serves both lists; only entries that name an existing file open a page.
        Dim list As ListBox = CType(sender, ListBox)
        If list.SelectedItem Is Nothing Then Exit Sub
        Dim item As String = list.SelectedItem.ToString()
        If File.Exists(item) Then
            If (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then
                参照ペインに表示(item)
            ElseIf item <> TextBox1.Text Then
                savefile()
                ファイルを開く(item)
            End If
        ElseIf item = searchremove OrElse item = search404.ToString.Replace("{0}", 検索ペイン.Text) Then
            explorer()
        End If
    End Sub

    Private Sub jumplistcommon()
        ' Any failure building the jump list is ignored, so it can't stop the window from working.
        Try
            Dim jump As New Windows7Jump
            jump.hello7()
        Catch ex As Exception
        End Try
    End Sub

#Region "場所"
    ''' <summary>
    ''' レジストリの sidebar0 から sidebar100 の場所を ToolStrip4 に並べます。
    ''' </summary>
    Private Sub toolstrip4_update()
        ToolStrip4.Items.Clear()
        Dim Toolstrip4Key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", False)
        ' Reads 101 numbered slots, 0 through 100; empty slots are skipped, so the numbering may
        ' have gaps.
        For count As Integer = 0 To 100
            Dim place As Object = Toolstrip4Key.GetValue("sidebar" & CStr(count))
            If place IsNot Nothing Then
                Dim add1 As New ToolStripButton()
                add1.Text = Path.GetFileName(place)
                ' The full folder path kept in Name is what toolstrip4_placeopen opens.
                add1.Name = place
                add1.ToolTipText = place
                add1.Image = My.Resources.foldericon
                add1.TextImageRelation = TextImageRelation.ImageAboveText
                ToolStrip4.Items.Add(add1)
            End If
        Next
        Toolstrip4Key.Close()
    End Sub

    ''' <summary>
    ''' 場所のフォルダーをエクスプローラペインに表示します。Ctrl キーを押しながらのときは場所を閉じます。
    ''' </summary>
    Private Sub toolstrip4_placeopen(ByVal item As ToolStripItem)
        If item Is Nothing Then Exit Sub
        If (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then
            contexttemptoolstrip4item = item
            Toolstrip2_PlaceDelete(item, EventArgs.Empty)
            Exit Sub
        End If
        If Directory.Exists(item.Name) = False Then
            MessageBox.Show(diropenalart, HarukaName)
            Exit Sub
        End If
        ListBox1.Visible = True
        ' TextBox4 otherwise holds a page's full path, so a file name is added to the folder to
        ' give the same form before explorer runs.
        TextBox4.Text = item.Name & "\" & "hoge.hrk"
        explorer()
    End Sub
#End Region

#Region "フォントの一覧"
    Private Sub ToolStripComboBox1_ComboBox_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
        ' Index is -1 when there is no item to draw.
        If e.Index < 0 Then Exit Sub
        e.DrawBackground()
        Dim name As String = ToolStripComboBox1.Items(e.Index).ToString()
        Dim font As Font
        Try
            ' Each font name is drawn in its own face at 12 points; a name that can't make a Font
            ' falls back to the control's font.
            font = New Font(name, 12)
        Catch ex As ArgumentException
            font = New Font(e.Font, FontStyle.Regular)
        End Try
        e.Graphics.DrawString(name, font, New SolidBrush(e.ForeColor), e.Bounds.X, e.Bounds.Y)
        ' Each preview font is made for one item and disposed right after drawing it.
        font.Dispose()
        e.DrawFocusRectangle()
    End Sub

    Private Sub ToolStripComboBox1_ComboBox_MeasureItem(ByVal sender As Object, ByVal e As MeasureItemEventArgs)
        ' 24 pixels gives room for the 12-point preview in every row.
        e.ItemHeight = 24
    End Sub

    Private Sub ToolStripComboBox2_ComboBox_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
        If e.Index < 0 Then Exit Sub
        e.DrawBackground()
        e.Graphics.DrawString(ToolStripComboBox2.Items(e.Index).ToString(), e.Font, New SolidBrush(e.ForeColor), e.Bounds.X, e.Bounds.Y)
        e.DrawFocusRectangle()
    End Sub
#End Region

#Region "レイアウト"
    ''' <summary>
    ''' エクスプローラペインの幅
    ''' </summary>
    Private Const explorerwidth As Integer = 207

    ''' <summary>
    ''' レジストリの right が True のときはエクスプローラペインを左側に、それ以外は右側に置きます。
    ''' </summary>
    Public Sub 利き手()
        Dim rk As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", False)
        ' Only the exact string "True" puts the explorer pane on the left, as Panel1; anything
        ' else, including a missing value, puts it on the right.
        If rk.GetValue("right") = "True" Then
            SplitContainer1.Panel1.Controls.Add(SubPain)
            SplitContainer1.Panel2.Controls.Add(SplitContainer2)
        Else
            SplitContainer1.Panel1.Controls.Add(SplitContainer2)
            SplitContainer1.Panel2.Controls.Add(SubPain)
        End If
        rk.Close()
        ' The explorer pane has changed sides, so the splitter and fixed panel are set up again.
        resizeendeve()
    End Sub

    ''' <summary>
    ''' ウィンドウの大きさが変わった後で、エクスプローラペインの幅を保ち、一覧の行の高さを測り直します。
    ''' </summary>
    Private Sub resizeendeve()
        locate = Me.Size
        If Me.WindowState = FormWindowState.Maximized Then
            ' A minimized window leaves menowstate unchanged.
            menowstate = mewinstate(0)
        ElseIf Me.WindowState = FormWindowState.Normal Then
            menowstate = mewinstate(1)
        End If
        Dim rk As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", False)
        Try
            If rk.GetValue("right") = "True" Then
                ' The explorer's panel is fixed, so resizing the window changes only the page side
                ' and keeps the explorer at explorerwidth.
                SplitContainer1.FixedPanel = FixedPanel.Panel1
                SplitContainer1.Panel1MinSize = 100
                SplitContainer1.SplitterDistance = explorerwidth
                SplitContainer1.Panel2MinSize = 400
            Else
                SplitContainer1.FixedPanel = FixedPanel.Panel2
                SplitContainer1.Panel2MinSize = 100
                ' Example: a container 1000 pixels wide with a 4-pixel splitter gives 1000 − 207 −
                ' 4 = 789, leaving 207 for the explorer on the right.
                SplitContainer1.SplitterDistance = SplitContainer1.Width - explorerwidth - SplitContainer1.SplitterWidth
                SplitContainer1.Panel1MinSize = 400
            End If
        Catch ex As Exception
        End Try
        rk.Close()
        For Each list As ListBox In New ListBox() {ListBox1, ListBox2}
            ' The items are copied out, the list is cleared and the items are added back, which
            ' makes the list measure its rows again; an empty list gives a zero-length array and
            ' stays empty.
            Dim items(list.Items.Count - 1) As Object
            list.Items.CopyTo(items, 0)
            list.Items.Clear()
            list.Items.AddRange(items)
        Next
    End Sub

    ''' <summary>
    ''' ページ名の行の高さを、そのフォントの高さに合わせます。
    ''' </summary>
    Private Sub LineHeight()
        ' Math.Max only ever grows the row, so a smaller font never shrinks it.
        Panel4.Height = Math.Max(Panel4.Height, Label1.Font.Height + Label3.Height + Panel11.Height)
    End Sub
#End Region

End Class
