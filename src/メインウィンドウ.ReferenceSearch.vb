Imports System.IO
Imports System.Web

Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The &lt;name&gt; placeholder is replaced with the first engine's file name when a menu
    ''' opens.
    ''' </summary>
    Private websearch As String = "選択された単語で<name>を検索"
    ''' <summary>
    ''' The {0} placeholders in these strings are filled with String.Format.
    ''' </summary>
    Private websearchfail As String = "ブラウザーでページを開けませんでした。次のアドレスをブラウザーで開いてください。" & vbCrLf & "{0}"
    Private selectedcount As String = "選択された文字数は {0} 文字です。"
    Private replaceword As String = "置換する単語を入力してください。"
    Private replacenew As String = "「{0}」を置き換える単語を入力してください。"
    ''' <summary>参照ペインの同期で、最後に読んだときのページの更新日時</summary>
    Private sanshotime As Date

#Region "参照ペイン"
    ''' <summary>
    ''' メニューが選択範囲を扱う箱: 本文のメニュー (ContextMenuStrip2) は RichTextBox1、参照ペインのメニューは RichTextBox4。
    ''' </summary>
    Private Function 選択の箱(ByVal menu As ToolStrip) As RichTextBox
        ' Any menu other than ContextMenuStrip2, such as ContextMenuStrip3, resolves to the
        ' reference pane's box.
        Return If(menu Is ContextMenuStrip2, RichTextBox1, RichTextBox4)
    End Function

    ''' <summary>
    ''' 選択範囲が要る項目は選択があるときだけ使えるようにし、ネット検索に検索エンジン (search フォルダーの *.bthksf) を並べます。
    ''' </summary>
    Private Sub ContextMenuStrip3_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip3.Opening, ContextMenuStrip2.Opening
        ' The menu that is opening is passed as a ToolStrip, and its text box decides whether any
        ' text is selected.
        Dim selected As Boolean = 選択の箱(sender).SelectionLength > 0
        ' One shared list is toggled for either menu, so items that belong to the other menu are
        ' toggled too.
        For Each item As ToolStripItem In New ToolStripItem() {ToolStripMenuItem1, ToolStripMenuItem5, ToolStripMenuItem8, 選択された単語で検索, 選択された文字数の計算ToolStripMenuItem}
            item.Enabled = selected
        Next
        Dim web As ToolStripMenuItem = If(sender Is ContextMenuStrip2, ネット検索, ToolStripMenuItem7)
        ' Engines are read again on every opening, so files added to the search folder show up
        ' without a restart. bootup creates this folder when it is missing.
        Dim engines As String() = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\search\", "*.bthksf")
        ' The list is cleared first so that repeated openings do not add the same engines twice.
        web.DropDownItems.Clear()
        For Each engine As String In engines
            ' Text shows the bare file name, while Name keeps the full path that ネットで検索 reads the
            ' address from.
            web.DropDownItems.Add(Path.GetFileNameWithoutExtension(engine)).Name = engine
        Next
        ' The label names the first engine, which is the one used when the parent item itself is
        ' clicked. With no engines found, the text is left as it was.
        If engines.Length > 0 Then web.Text = websearch.Replace("<name>", Path.GetFileNameWithoutExtension(engines(0)))
        web.Enabled = selected AndAlso engines.Length > 0
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        RichTextBox4.Copy()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' The page is saved first, so the reference pane reads the version that is now on disk.
        savefile()
        参照ペインに表示(TextBox1.Text)
    End Sub

    Private Sub 参照ペインを閉じてメインペインに表示するMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 参照ペインを閉じてメインペインに表示するMToolStripMenuItem.Click
        ' The path is read before sanshoclose, because sanshoclose empties TextBox2.
        Dim sansho As String = TextBox2.Text
        sanshoclose()
        savefile()
        ファイルを開く(sansho)
    End Sub

    Private Sub Sansho_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sansho_Close.Click
        sanshoclose()
    End Sub

    ''' <summary>
    ''' ストリーミングモード: 別のアプリケーションが編集中のページを参照ペインで読み直します。編集が終わったら、メインペインで開くかを尋ねます。
    ''' </summary>
    Private Sub FileStreamTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileStreamTimer.Tick
        Dim sansho As String = TextBox2.Text
        ' Label4 ending in sansho_stream marks streaming mode. Without that marker, or without a
        ' reference page, the timer stops itself.
        If sansho = "" OrElse Not Label4.Text.EndsWith(sansho_stream) Then
            FileStreamTimer.Enabled = False
            Exit Sub
        End If
        Try
            ' Opening for ReadWrite while allowing only shared reads throws IOException as long as
            ' another process still has the file open for writing. That makes this empty Using
            ' block a check for whether editing has finished.
            Using check As New FileStream(sansho, FileMode.Open, FileAccess.ReadWrite, FileShare.Read)
            End Using
        Catch ex As IOException
            参照ペインに表示(sansho)
            ' The marker is appended again after reloading, so that Label4 still ends with it at
            ' the next tick's check.
            Label4.Text &= sansho_stream
            Exit Sub
        End Try
        ' Once the file opens, the timer stops and the page is reloaded one last time before the
        ' prompt.
        FileStreamTimer.Enabled = False
        参照ペインに表示(sansho)
        If MessageBox.Show(filelockend, HarukaName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            sanshoclose()
            savefile()
            ファイルを開く(sansho)
        End If
    End Sub

    Private Sub Sansho_Sync_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sansho_Sync.CheckedChanged
        Timer2.Enabled = Sansho_Sync.Checked
        Sansho_Sync.Image = If(Sansho_Sync.Checked, My.Resources.sansho_sync_stop, My.Resources.sansho_sync_start)
        ' Nothing is Date's minimum value, so the first Timer2 tick after a change always sees a
        ' different time and reloads at once.
        sanshotime = Nothing
    End Sub

    ''' <summary>
    ''' 参照ペインの同期: ページが書き換えられたら参照ペインに読み直します。
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' The page is reloaded only when its last write time differs from the one recorded at the
        ' previous reload.
        If File.GetLastWriteTime(TextBox2.Text) <> sanshotime Then
            sanshotime = File.GetLastWriteTime(TextBox2.Text)
            参照ペインに表示(TextBox2.Text)
        End If
    End Sub
#End Region

#Region "検索"
    ''' <summary>
    ''' 検索ボックスに入力できるようにし、文字が入っていればノートブックの検索を始めます。
    ''' </summary>
    Private Sub 検索_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 検索.Click, 検索ToolStripMenuItem.Click, ToolStripButton3.Click
        検索文字.Panel1.Hide()
        検索ペイン.Focus()
        ' Resetting searchcount makes the next Search tick clear the list and start again from the
        ' first page.
        searchcount = 0
        Search.Enabled = True
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click, 選択された単語で検索.Click
        検索ペイン.Text = 選択の箱(sender.Owner).SelectedText
        検索_Click(sender, e)
    End Sub

    ''' <summary>
    ''' エクスプローラペインのノートブックから、検索ボックスの文字を含むページを 1 回に 1 ページずつ探して ListBox1 に並べます。
    ''' 暗号化されたページと、別のアプリケーションが書き込み中で読めないページは探しません。
    ''' </summary>
    Private Sub Search_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Search.Tick
        ' The search stops when there is no text to find or no folder to search.
        If 検索ペイン.Text = "" OrElse TextBox4.Text = "" Then
            Search.Enabled = False
            Exit Sub
        End If
        ' The page list is read again on every tick, and searchcount picks the single page checked
        ' on that tick.
        Dim pages As String() = Directory.GetFiles(Path.GetDirectoryName(TextBox4.Text), "*.hrk")
        ' Only the first tick clears old results and puts the searchwait placeholder at the top.
        If searchcount = 0 Then
            ListBox1.Items.Clear()
            ListBox1.Items.Add(searchwait)
        End If
        If searchcount < pages.Length Then
            Try
                ' A page counts as a match only when ページを読む returns True after loading it into the
                ' hidden RichTextBox3.
                If ページを読む(pages(searchcount), RichTextBox3) AndAlso RichTextBox3.Text.Contains(検索ペイン.Text) Then
                    ListBox1.Items.Add(pages(searchcount))
                End If
            Catch ex As IOException
                '別のアプリケーションが書き込み中のページは読めません。
            End Try
            searchcount += 1
            ' Exiting here leaves one page per tick, so the window stays responsive during long
            ' searches.
            Exit Sub
        End If
        Search.Enabled = False
        searchcount = 0
        ListBox1.Items.Remove(searchwait)
        ' After the placeholder is removed, Count holds only the matches. Zero gives search404
        ' with the search word filled in; otherwise searchremove is put on top. For example, with
        ' 3 pages and 1 match, the fourth tick leaves searchremove, the match and listspace.
        ListBox1.Items.Insert(0, If(ListBox1.Items.Count = 0, search404.ToString.Replace("{0}", 検索ペイン.Text), searchremove))
        ListBox1.Items.Add(listspace)
    End Sub

    ''' <summary>
    ''' Clicking the parent item uses the first engine, which is the one its label names.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click, ネット検索.Click
        ネットで検索(sender, sender.DropDownItems(0))
    End Sub

    Private Sub ToolStripMenuItem7_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStripMenuItem7.DropDownItemClicked, ネット検索.DropDownItemClicked
        ネットで検索(sender, e.ClickedItem)
    End Sub

    ''' <summary>
    ''' 選択された単語で検索エンジンを開きます。エンジンのファイル (engine.Name) はアドレスで、{0} に単語が URL エンコードして入ります。
    ''' </summary>
    Private Sub ネットで検索(ByVal item As ToolStripItem, ByVal engine As ToolStripItem)
        ' The trimmed file text is the format string, and the URL-encoded selection fills {0}. For
        ' example, "a b" is inserted as "a+b".
        Dim address As String = String.Format(File.ReadAllText(engine.Name).Trim(), HttpUtility.UrlEncode(選択の箱(item.Owner).SelectedText))
        Try
            ' Starting an address opens it with the shell's default handler. When that fails, the
            ' address is shown so it can be opened by hand.
            Process.Start(address)
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show(String.Format(websearchfail, address), HarukaName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click, 選択された文字数の計算ToolStripMenuItem.Click
        MessageBox.Show(String.Format(selectedcount, 選択の箱(sender.Owner).SelectionLength), HarukaName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' 本文の単語をすべて別の単語に置き換えます。書式はそのままです (Mono の SelectedText は前の文字の書式にするので、戻します)。
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click, 置換RToolStripMenuItem.Click
        Dim word As String = InputBox(replaceword, ToolStripButton4.Text)
        ' Cancelling either prompt returns "", which stops the replacement before any text
        ' changes.
        If word = "" Then Exit Sub
        Dim newword As String = InputBox(String.Format(replacenew, word), ToolStripButton4.Text)
        If newword = "" Then Exit Sub
        ' Find returns -1 when the word is absent, so the loop body never runs.
        Dim found As Integer = RichTextBox1.Find(word, 0, RichTextBoxFinds.None)
        Do While found >= 0
            RichTextBox1.Select(found, word.Length)
            ' The formatting is read before the replacement, so it can be put back on the new
            ' text.
            Dim font As Font = RichTextBox1.SelectionFont
            Dim color As Color = RichTextBox1.SelectionColor
            Dim marker As Color = RichTextBox1.SelectionBackColor
            RichTextBox1.SelectedText = newword
            ' The inserted text is reselected so that the saved formatting covers all of it, even
            ' when the new word has a different length.
            RichTextBox1.Select(found, newword.Length)
            RichTextBox1.SelectionFont = font
            RichTextBox1.SelectionColor = color
            RichTextBox1.SelectionBackColor = marker
            ' The search resumes after the inserted text. For example, replacing "cat" with "cats"
            ' does not find the "cat" inside "cats" again.
            found = RichTextBox1.Find(word, found + newword.Length, RichTextBoxFinds.None)
        Loop
    End Sub
#End Region

End Class
