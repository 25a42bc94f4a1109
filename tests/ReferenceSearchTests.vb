Imports System.Drawing
Imports System.IO

''' <summary>The reference pane and its menu, streaming, sync, search, web search, count and replace.</summary>
Public Class ReferenceSearchTests
    ''' <summary>
    ''' Suffix the pane's label shows after a page's name while that page is streamed.
    ''' </summary>
    Private Const Stream As String = "- ストリーミングモード"

    ''' <summary>Starts with page open and shows it in the reference pane, the word 京都 selected there.</summary>
    Private Shared Function WithPane(ByVal page As String) As looseleaf.メインウィンドウ
        ' The engines are copied before the window starts.
        Engines()
        Dim main = Ui.Start(page)
        ' This item shows the main page in the reference pane. IndexOf gives -1 if 京都 is not in
        ' the text, and Select then fails, so the page must hold the word.
        main.ToolStripMenuItem2.PerformClick()
        main.RichTextBox4.Select(main.RichTextBox4.Text.IndexOf("京都"), 2)
        Return main
    End Function

    ''' <summary>The engines that bootup copies from the program's folder (here the test host's) into the search folder.</summary>
    Private Shared Sub Engines()
        ' Copying with overwrite set to True lets the tests run again over files left from earlier
        ' runs.
        Dim search As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\search\"
        Directory.CreateDirectory(search)
        For Each engine As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.bthksf")
            File.Copy(engine, search & Path.GetFileName(engine), True)
        Next
    End Sub

    <Fact>
    Public Sub ReferenceMenuEnablesWithASelectionCopiesAndListsTheEngines()
        Ui.Run(Sub()
                   Dim main = WithPane(Page(NoteBook(), "旅行", "京都へ行く"))
                   Assert.Equal("京都へ行く", main.RichTextBox4.Text.Trim())
                   ' The menu is opened on the pane so its items' states can be read; with a
                   ' selection, items 1, 5, 7 and 8 are enabled, and with none, all four are
                   ' disabled.
                   main.ContextMenuStrip3.Show(main.RichTextBox4, Point.Empty)
                   Assert.True(main.ToolStripMenuItem1.Enabled AndAlso main.ToolStripMenuItem5.Enabled AndAlso main.ToolStripMenuItem7.Enabled AndAlso main.ToolStripMenuItem8.Enabled)
                   ' The names are sorted, so the order of the engine files does not matter.
                   Assert.Equal({"Wikipedia", "Wiktionary"}, main.ToolStripMenuItem7.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).OrderBy(Function(t) t))
                   Assert.Matches("^選択された単語でWik.+を検索$", main.ToolStripMenuItem7.Text)
                   main.ToolStripMenuItem1.PerformClick()
                   main.ContextMenuStrip3.Close()
                   ' Item 1 copies the selection in the pane to the clipboard.
                   Assert.Equal("京都", Clipboard.GetText())
                   main.RichTextBox4.Select(0, 0)
                   main.ContextMenuStrip3.Show(main.RichTextBox4, Point.Empty)
                   Assert.False(main.ToolStripMenuItem1.Enabled OrElse main.ToolStripMenuItem5.Enabled OrElse main.ToolStripMenuItem7.Enabled OrElse main.ToolStripMenuItem8.Enabled)
                   main.ContextMenuStrip3.Close()
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub APageGoesIntoTheReferencePaneOutIntoTheMainPaneAndClosing()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim plan As String = Page(book, "計画", "京都へ行く")
                   Dim main = WithPane(plan)
                   Assert.Equal(plan, main.TextBox2.Text)
                   main.ファイルを開く(Page(book, "買い物", "牛乳"))
                   ' Another page is opened in the main pane first; this command then puts the
                   ' pane's page there instead and collapses the pane.
                   main.参照ペインを閉じてメインペインに表示するMToolStripMenuItem.PerformClick()
                   Assert.Equal(plan, main.TextBox1.Text)
                   Assert.Equal("京都へ行く", main.RichTextBox1.Text.Trim())
                   Assert.True(main.SplitContainer2.Panel2Collapsed)
                   main.ToolStripMenuItem2.PerformClick()
                   Assert.False(main.SplitContainer2.Panel2Collapsed)
                   ' Closing the pane collapses it and clears its path box.
                   main.Sansho_Close.PerformClick()
                   Assert.True(main.SplitContainer2.Panel2Collapsed)
                   Assert.Equal("", main.TextBox2.Text)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub APageInUseStreamsInTheReferencePaneAndOpensWhenFree()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim plan As String = Page(book, "計画", "京都へ行く")
                   Dim main = Ui.Start(Page(book, "買い物", "牛乳"))
                   ' FileShare.Read lets others read the page but not write it, so the program
                   ' cannot open it for editing. The alert is accepted, and the page is then
                   ' streamed in the pane.
                   Dim holder As New FileStream(plan, FileMode.Open, FileAccess.Read, FileShare.Read)
                   Ui.Answer(Sub(alert) CType(alert.AcceptButton, Button).PerformClick())
                   main.ファイルを開く(plan)
                   Assert.Equal("計画" & Stream, main.Label4.Text)
                   main.FileStreamTimer.Interval = 100
                   holder.Close()
                   ' The holder is closed so Page can rewrite the file, then opened again; the
                   ' pane shows the new text while the page is still held and still streaming.
                   Page(book, "計画", "大阪へ行く")
                   holder = New FileStream(plan, FileMode.Open, FileAccess.Read, FileShare.Read)
                   Wait(Function() main.RichTextBox4.Text.Contains("大阪"))
                   Assert.Equal("計画" & Stream, main.Label4.Text)
                   Dim said As New List(Of String)
                   Ui.AnswerMessage(DialogResult.Yes, said)
                   ' Releasing the page brings exactly one question, answered Yes, and the page
                   ' then moves into the main pane.
                   holder.Close()
                   Wait(Function() main.TextBox1.Text = plan)
                   Assert.Equal("このページの、別のアプリケーションもしくは別のユーザーからの編集が終了しました。参照ペインを閉じてメインペインで開きますか?", said.Single())
                   Assert.Equal("大阪へ行く", main.RichTextBox1.Text.Trim())
                   Assert.True(main.SplitContainer2.Panel2Collapsed)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub SyncReadsThePageAgainWhenItChanges()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim plan As String = Page(book, "計画", "京都へ行く")
                   Dim main = Ui.Start(Page(book, "買い物", "牛乳"))
                   main.参照ペインに表示(plan)
                   main.Sansho_Sync.Checked = True
                   ' The test waits a second before rewriting, so the file's new write time is
                   ' clearly later than the pane's read.
                   Dim read As Date = Date.Now.AddSeconds(1)
                   Wait(Function() Date.Now > read)
                   Page(book, "計画", "大阪へ行く")
                   Wait(Function() main.RichTextBox4.Text.Contains("大阪"))
                   Assert.Equal("大阪へ行く", main.RichTextBox4.Text.Trim())
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchListsThePagesThatHoldTheWordOrSaysItIsNotFound()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim plan As String = Page(book, "計画", "京都へ行く")
                   Dim memo As String = Page(book, "メモ", "京都の寺")
                   Dim other As String = Page(book, "買い物", "牛乳")
                   Dim main = WithPane(plan)
                   main.ToolStripMenuItem5.PerformClick()
                   ' The search is treated as done once Search is no longer enabled.
                   Wait(Function() Not main.Search.Enabled)
                   Assert.Equal("京都", main.検索ペイン.Text)
                   ' The list is sorted with the header line first, 余白 last and the pages by path
                   ' between them, so the check does not depend on listing order; the page without
                   ' the word is absent.
                   Assert.Equal({"このビューを元に戻すにはここをクリックしてください。", memo, plan, "余白"}, Items(main.ListBox1).OrderBy(Function(i) i <> "このビューを元に戻すにはここをクリックしてください。").ThenBy(Function(i) i = "余白").ThenBy(Function(i) i))
                   main.検索ペイン.Text = "大阪"
                   main.ToolStripButton3.PerformClick()
                   Wait(Function() Not main.Search.Enabled)
                   ' A word that is not found leaves only the message line and 余白.
                   Assert.Equal({"大阪 は見つかりませんでした。このビューを元に戻すにはここをクリックしてください。", "余白"}, Items(main.ListBox1))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub WebSearchOpensTheEngineWithTheEncodedWord()
        Ui.Run(Sub()
                   Dim main = WithPane(Page(NoteBook(), "旅行", "京都へ行く"))
                   main.ContextMenuStrip3.Show(main.RichTextBox4, Point.Empty)
                   Dim said As New List(Of String)
                   Ui.AnswerMessage(DialogResult.OK, said)
                   ' The message that appears contains the search URL with the selected word
                   ' percent-encoded.
                   main.ToolStripMenuItem7.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = "Wiktionary").PerformClick()
                   Assert.Contains("https://ja.wiktionary.org/wiki/Special:Search?search=%e4%ba%ac%e9%83%bd", said.Single())
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub CountShowsTheSelectionsLength()
        Ui.Run(Sub()
                   Dim main = WithPane(Page(NoteBook(), "旅行", "京都へ行く"))
                   Dim said As New List(Of String)
                   Ui.AnswerMessage(DialogResult.OK, said)
                   main.ToolStripMenuItem8.PerformClick()
                   Assert.Equal("選択された文字数は 2 文字です。", said.Single())
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReplaceChangesEveryMatchAndNothingElse()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Page(NoteBook(), "旅行", "京都と京都の間に東京都"))
                   ' Characters 3 and 4 are the second 京都 in "京都と京都…"; they are made bold. After
                   ' replacement, the same range is still bold, so replacing a word of the same
                   ' length keeps its formatting. 東京都 becoming 東大阪 shows that matches inside
                   ' longer words are replaced too.
                   main.RichTextBox1.Select(3, 2)
                   main.RichTextBox1.SelectionFont = New Font(main.RichTextBox1.SelectionFont, FontStyle.Bold)
                   ' Two input answers are queued in the order of the prompts: the word to find,
                   ' then its replacement.
                   Ui.AnswerInput("京都")
                   Ui.AnswerInput("大阪")
                   main.ToolStripButton4.PerformClick()
                   Assert.Equal("大阪と大阪の間に東大阪", main.RichTextBox1.Text.Trim())
                   main.RichTextBox1.Select(3, 2)
                   Assert.True(main.RichTextBox1.SelectionFont.Bold)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptySearchOrReplaceChangesNothing()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Page(NoteBook(), "旅行", "京都へ行く"))
                   ' The list is kept so the empty search can be shown to leave it unchanged; it
                   ' does hide the 検索文字 panel.
                   Dim list As List(Of String) = Items(main.ListBox1)
                   Assert.True(looseleaf.My.MyProject.Forms.検索文字.Panel1.Visible)
                   main.検索.PerformClick()
                   Wait(Function() Not main.Search.Enabled)
                   Assert.Equal(list, Items(main.ListBox1))
                   Assert.False(looseleaf.My.MyProject.Forms.検索文字.Panel1.Visible)
                   ' An empty word to find stops the replace. Then a word with an empty
                   ' replacement also leaves the text as it was.
                   Ui.AnswerInput("")
                   main.置換RToolStripMenuItem.PerformClick()
                   Ui.AnswerInput("京都")
                   Ui.AnswerInput("")
                   main.置換RToolStripMenuItem.PerformClick()
                   Assert.Equal("京都へ行く", main.RichTextBox1.Text.Trim())
                   Ui.Close(main)
               End Sub)
    End Sub
End Class
