Imports System.Drawing
Imports System.IO

''' <summary>Editing, formatting, inserting and viewing the note from the ribbon, the menus and the note's own menu.</summary>
Public Class EditTests
    ''' <summary>
    ''' Registry key under the current user whose "right" value the expand test sets to each hand in
    ''' turn. The test deletes that value at the end, so later tests start without it.
    ''' </summary>
    Private Const Haruka As String = "Software\DALDEZA\Shinkansen\Haruka"

    ''' <summary>
    ''' Gives a fresh note book holding one page named メモ with the given text, and returns the main
    ''' window opened on that page; most tests in this class start from here.
    ''' </summary>
    Private Shared Function Open(ByVal text As String) As looseleaf.メインウィンドウ
        Return Ui.Start(Page(NoteBook(), "メモ", text))
    End Function

    ''' <summary>
    ''' Selects the first occurrence of word, so in "一段" &amp; vbLf &amp; "二段" picking "一" selects
    ''' index 0 for one character. IndexOf gives -1 for an absent word, so callers only pass words
    ''' the note holds.
    ''' </summary>
    Private Shared Sub Pick(ByVal main As looseleaf.メインウィンドウ, ByVal word As String)
        main.RichTextBox1.Select(main.RichTextBox1.Text.IndexOf(word), word.Length)
    End Sub

    ''' <summary>Saves the page as the autosave does and opens it again.</summary>
    Private Shared Sub Reopen(ByVal main As looseleaf.メインウィンドウ)
        ' Writes the page with savefile and opens the same path again from TextBox1. The
        ' assertions that follow then read formatting back from the file, so a style that is shown
        ' on screen but not written fails.
        main.savefile()
        main.ファイルを開く(main.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub UndoAndRedoReverseAndRepeatTypingWithALineBreak()
        Ui.Run(Sub()
                   Dim main = Open("Delta line")
                   ' SendKeys types into whatever has focus, so the window is activated and the
                   ' note focused before any key is sent.
                   Ui.Activate(main)
                   main.RichTextBox1.Focus()
                   Dim before As String = main.RichTextBox1.Text
                   ' Puts the caret just after "line": its index plus its four letters, which is
                   ' the end of "Delta line".
                   main.RichTextBox1.Select(before.IndexOf("line") + 4, 0)
                   SendKeys.SendWait("abc{ENTER}def")
                   Dim typed As String = main.RichTextBox1.Text
                   ' The ENTER key shows up in the RichTextBox text as vbLf, so the expected text
                   ' is "Delta lineabc" & vbLf & "def".
                   Assert.Equal(before.Replace("line", "lineabc" & vbLf & "def"), typed)
                   ' One undo must take back the whole typed run, line break included, and one
                   ' redo must bring all of it back.
                   main.元に戻す.PerformClick()
                   Assert.Equal(before, main.RichTextBox1.Text)
                   main.やり直しToolStripMenuItem.PerformClick()
                   Assert.Equal(typed, main.RichTextBox1.Text)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteMoveTextThroughTheClipboard()
        Ui.Run(Sub()
                   Dim main = Open("日本語 と 英語")
                   Pick(main, "英語")
                   ' Copying 英語 leaves the note unchanged but puts 英語 on the clipboard. Cutting
                   ' 日本語 then replaces the clipboard and leaves " と 英語".
                   main.コピー.PerformClick()
                   Assert.Equal("英語", Clipboard.GetText())
                   Pick(main, "日本語")
                   main.切り取りUToolStripButton.PerformClick()
                   Assert.Equal("日本語", Clipboard.GetText())
                   ' The caret goes after 英語 (its index + 2), which is the end of the remaining
                   ' text, so the paste appends to give " と 英語日本語"; Trim only drops line feeds at
                   ' either end.
                   main.RichTextBox1.Select(main.RichTextBox1.Text.IndexOf("英語") + 2, 0)
                   main.貼り付けToolStripMenuItem.PerformClick()
                   Assert.Equal(" と 英語日本語", main.RichTextBox1.Text.Trim(ControlChars.Lf))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheKeysCopyCutAndPasteJapanese()
        Ui.Run(Sub()
                   Dim main = Open("日本語 と 英語")
                   Ui.Activate(main)
                   main.RichTextBox1.Focus()
                   Pick(main, "英語")
                   SendKeys.SendWait("^c")
                   Pick(main, "日本語")
                   SendKeys.SendWait("^x")
                   ' A zero-length selection at TextLength is the end of " と 英語", the same place
                   ' the menu test pastes into, so both tests expect the same text.
                   main.RichTextBox1.Select(main.RichTextBox1.TextLength, 0)
                   SendKeys.SendWait("^v")
                   Assert.Equal(" と 英語日本語", main.RichTextBox1.Text.Trim(ControlChars.Lf))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditMenuShowsWhatCanBeDoneNowAndSelectsAndDeletes()
        Ui.Run(Sub()
                   Dim main = Open("消す文")
                   ' Each Enabled check is made while the 編集 drop-down is open, and the drop-down
                   ' is closed again afterwards.
                   main.編集EToolStripMenuItem.ShowDropDown()
                   ' With nothing selected and nothing done yet, copy, delete and undo must all be
                   ' off; because of Or, any single enabled item fails the check.
                   Assert.False(main.コピーToolStripMenuItem.Enabled Or main.削除ToolStripMenuItem.Enabled Or main.元に戻すToolStripMenuItem.Enabled)
                   main.編集EToolStripMenuItem.HideDropDown()
                   main.すべて選択ToolStripMenuItem.PerformClick()
                   Assert.Equal(main.RichTextBox1.TextLength, main.RichTextBox1.SelectionLength)
                   main.編集EToolStripMenuItem.ShowDropDown()
                   Assert.True(main.コピーToolStripMenuItem.Enabled And main.切り取りToolStripMenuItem.Enabled And main.削除ToolStripMenuItem.Enabled)
                   main.編集EToolStripMenuItem.HideDropDown()
                   ' Deleting the whole selection empties the note. The next check shows the
                   ' deletion is then undoable.
                   main.削除ToolStripMenuItem.PerformClick()
                   Assert.Equal("", main.RichTextBox1.Text)
                   main.編集EToolStripMenuItem.ShowDropDown()
                   Assert.True(main.元に戻すToolStripMenuItem.Enabled)
                   main.編集EToolStripMenuItem.HideDropDown()
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub BoldItalicUnderlineAndStrikeoutAreKeptInThePage()
        Ui.Run(Sub()
                   Dim main = Open("太い 斜め 下線 取消 普通")
                   ' Each word gets exactly one style from its own button; 普通 gets none and acts
                   ' as the control.
                   For Each pair In {Tuple.Create("太い", main.太字), Tuple.Create("斜め", main.斜体), Tuple.Create("下線", main.下線), Tuple.Create("取消", main.取り消し線)}
                       Pick(main, pair.Item1)
                       pair.Item2.PerformClick()
                   Next
                   ' 太字 is clicked again over a mixed selection: 太い is already bold and 斜め is
                   ' italic. The later checks expect Bold on 太い and Bold Or Italic on 斜め, so the
                   ' click adds bold to both rather than toggling it off.
                   Pick(main, "太い 斜め")
                   main.太字.PerformClick()
                   Reopen(main)
                   Pick(main, "太い 斜め")
                   ' A RichTextBox gives Nothing for SelectionFont when the selection spans more
                   ' than one font. This proves the two words still carry different styles after
                   ' reopening.
                   Assert.True(main.RichTextBox1.SelectionFont Is Nothing)
                   Pick(main, "太い")
                   Assert.Equal(FontStyle.Bold, main.RichTextBox1.SelectionFont.Style)
                   Pick(main, "斜め")
                   Assert.Equal(FontStyle.Bold Or FontStyle.Italic, main.RichTextBox1.SelectionFont.Style)
                   Pick(main, "下線")
                   Assert.Equal(FontStyle.Underline, main.RichTextBox1.SelectionFont.Style)
                   Pick(main, "取消")
                   Assert.Equal(FontStyle.Strikeout, main.RichTextBox1.SelectionFont.Style)
                   Pick(main, "普通")
                   ' 普通 stays Regular, which shows no style spread past the word it was applied
                   ' to.
                   Assert.Equal(FontStyle.Regular, main.RichTextBox1.SelectionFont.Style)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ASecondClickTakesTheStyleOff()
        Ui.Run(Sub()
                   Dim main = Open("太い 文字")
                   Pick(main, "太い")
                   ' Two clicks on the same selection turn bold on and then off again, so Regular
                   ' must survive the save.
                   main.太字.PerformClick()
                   main.太字.PerformClick()
                   Reopen(main)
                   Pick(main, "太い")
                   Assert.Equal(FontStyle.Regular, main.RichTextBox1.SelectionFont.Style)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub APickedFontAndSizeAreKeptInThePage()
        Ui.Run(Sub()
                   Dim main = Open("明朝 大きい")
                   ' Takes the first face in the font list that differs from the note's own font,
                   ' so a change is visible; First throws if the list holds no other face.
                   Dim face As String = main.ToolStripComboBox1.Items.Cast(Of String).First(Function(name) name <> main.RichTextBox1.Font.Name)
                   Pick(main, "明朝")
                   main.ToolStripComboBox1.SelectedItem = face
                   Pick(main, "大きい")
                   ' The size is chosen as the list item "24"; the assertion compares it with the
                   ' Single value SelectionFont.Size.
                   main.ToolStripComboBox2.SelectedItem = "24"
                   Reopen(main)
                   Pick(main, "明朝")
                   Assert.Equal(face, main.RichTextBox1.SelectionFont.Name)
                   Pick(main, "大きい")
                   Assert.Equal(24, main.RichTextBox1.SelectionFont.Size)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ColourMarkerAndTypedSizeAreKeptInThePage()
        Ui.Run(Sub()
                   Dim main = Open("赤い 目立つ 大きい")
                   Pick(main, "赤い")
                   ' The lambda chooses red in ColorDialog1 and ends with OK; the later check
                   ' expects 赤い in red.
                   Ui.Answer(Sub(window)
                                 main.ColorDialog1.Color = Color.Red
                                 window.DialogResult = DialogResult.OK
                             End Sub)
                   main.フォント色の設定.PerformClick()
                   Pick(main, "目立つ")
                   main.マーカー.PerformClick()
                   Pick(main, "大きい")
                   ' The size here is typed as text and confirmed with Enter, a different path
                   ' from choosing an item as in the previous test.
                   main.ToolStripComboBox2.Text = "20"
                   Raise(main.ToolStripComboBox2, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                   Reopen(main)
                   Pick(main, "赤い")
                   ' Colours are compared by ToArgb because Color equality also compares the
                   ' colour's name; Color.Red and a colour read back from the control can differ
                   ' there even with the same ARGB value.
                   Assert.Equal(Color.Red.ToArgb(), main.RichTextBox1.SelectionColor.ToArgb())
                   ' 赤い must not carry the yellow marker, which shows マーカー changed only its own
                   ' selection.
                   Assert.NotEqual(Color.Yellow.ToArgb(), main.RichTextBox1.SelectionBackColor.ToArgb())
                   Pick(main, "目立つ")
                   Assert.Equal(Color.Yellow.ToArgb(), main.RichTextBox1.SelectionBackColor.ToArgb())
                   Pick(main, "大きい")
                   Assert.Equal(20, main.RichTextBox1.SelectionFont.Size)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub AlignmentAndIndentsOfTheCaretsParagraphAreKeptInThePage()
        Ui.Run(Sub()
                   ' Three paragraphs split by vbLf, each picked by its first character.
                   Dim main = Open("一段" & vbLf & "二段" & vbLf & "三段")
                   Pick(main, "一")
                   main.中央揃え.PerformClick()
                   ' ToolStripTextBox1 holds the amount, 40, used by both the left indent and the
                   ' right indent below.
                   main.ToolStripTextBox1.Text = "40"
                   main.インデント.PerformClick()
                   ' A zero-length selection inside 二段 shows that the paragraph commands act on
                   ' the caret's paragraph without needing a selection.
                   main.RichTextBox1.Select(main.RichTextBox1.Text.IndexOf("二"), 0)
                   main.右揃え.PerformClick()
                   main.RightIndentToolstripButton.PerformClick()
                   Pick(main, "三")
                   main.インデント.PerformClick()
                   ' Indenting 三段 and then removing the indent must bring its left indent back to
                   ' 0.
                   main.インデントの解除.PerformClick()
                   Reopen(main)
                   Pick(main, "一")
                   Assert.Equal(HorizontalAlignment.Center, main.RichTextBox1.SelectionAlignment)
                   ' The arrays compare element by element: a left indent of 40 and a right indent
                   ' of 0.
                   Assert.Equal({40, 0}, {main.RichTextBox1.SelectionIndent, main.RichTextBox1.SelectionRightIndent})
                   Pick(main, "二")
                   Assert.Equal(HorizontalAlignment.Right, main.RichTextBox1.SelectionAlignment)
                   Assert.Equal({0, 40}, {main.RichTextBox1.SelectionIndent, main.RichTextBox1.SelectionRightIndent})
                   Pick(main, "三")
                   ' 三段 is set to left alignment after reopening, and the assertion reads the
                   ' alignment straight back.
                   main.左揃え.PerformClick()
                   Assert.Equal(HorizontalAlignment.Left, main.RichTextBox1.SelectionAlignment)
                   Assert.Equal(0, main.RichTextBox1.SelectionIndent)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub DateAndTimeLandAtTheCaret()
        Ui.Run(Sub()
                   Dim main = Open("前後")
                   ' Puts the caret between 前 and 後.
                   main.RichTextBox1.Select(1, 0)
                   main.日付と時刻TToolStripMenuItem.PerformClick()
                   Dim text As String = main.RichTextBox1.Text.Trim()
                   ' Everything between the first and last characters must parse as a date and
                   ' time within one minute of now; the whole text is passed as the failure
                   ' message.
                   Assert.True(Math.Abs((DateTime.Parse(text.Substring(1, text.Length - 2)) - DateTime.Now).TotalMinutes) < 1, text)
                   ' The first and last characters must still be 前 and 後, so the insert neither
                   ' replaced them nor moved them.
                   Assert.Equal("前後", text(0) & text(text.Length - 1))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnotherPagesContentLandsAtTheCaret()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   ' A second page, 他, in the same book; its two lines and line break must arrive
                   ' intact.
                   Dim other As String = Page(book, "他", "一行目" & vbLf & "二行目")
                   Dim main = Ui.Start(Page(book, "メモ", "前後"))
                   main.RichTextBox1.Select(1, 0)
                   Ui.AnswerFile(main.OpenFileDialog2, other)
                   main.ファイルFToolStripMenuItem1.PerformClick()
                   ' The other page's text lands between 前 and 後; TrimEnd ignores trailing line
                   ' feeds.
                   Assert.Equal("前一行目" & vbLf & "二行目後", main.RichTextBox1.Text.TrimEnd(ControlChars.Lf))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ZoomItemsSetTheZoomAndShowItChecked()
        Ui.Run(Sub()
                   Dim main = Open("拡大")
                   main.CToolStripMenuItem.PerformClick()
                   ' The 160% item sets ZoomFactor to 1.6.
                   Assert.Equal(1.6F, main.RichTextBox1.ZoomFactor)
                   main.拡縮ZToolStripMenuItem.ShowDropDown()
                   ' Exactly one zoom item may be checked, and it must be the one whose text is
                   ' "160%(&C)".
                   Assert.Equal({"160%(&C)"}, main.拡縮ZToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem).Where(Function(i) i.Checked).Select(Function(i) i.Text))
                   main.拡縮ZToolStripMenuItem.HideDropDown()
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExpandGivesTheNoteTheExplorersRoomAndGivesItBackOnEitherHand()
        Ui.Run(Sub()
                   ' The strings "False" and "True" are written to "right" so the expand and
                   ' restore run with the explorer pane on each side.
                   For Each hand As String In {"False", "True"}
                       Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Haruka).SetValue("right", hand)
                       Dim main = Open("広く")
                       ' The pane is found through SubPain's parent, so the same checks work
                       ' whichever side the pane sits on.
                       Dim pane As Control = main.SubPain.Parent
                       main.ノートの領域を拡大.PerformClick()
                       Raise(main.RichTextBox1, "OnEnter", EventArgs.Empty)
                       ' The note panel must reach within 10 pixels of SplitContainer1's width,
                       ' and the pane must be hidden; because of Or, either failure fails the
                       ' check.
                       Assert.False(main.notepanel.Width < main.SplitContainer1.Width - 10 Or pane.Visible)
                       main.表示ToolStripMenuItem.ShowDropDown()
                       Assert.True(main.ノートの領域を拡大NToolStripMenuItem.Checked)
                       main.表示ToolStripMenuItem.HideDropDown()
                       ' Clicking the menu twice of the expand pair restores the layout: the pane
                       ' and the note must both be visible again.
                       main.ノートの領域を拡大NToolStripMenuItem.PerformClick()
                       Assert.True(pane.Visible And main.RichTextBox1.Visible)
                       Ui.Close(main)
                   Next
                   ' The value is deleted once both hands are done, so later tests start without
                   ' it.
                   Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Haruka).DeleteValue("right")
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsPictureWritesAnImageOfTheNote()
        Ui.Run(Sub()
                   Dim main = Open("図にする文字")
                   Dim file As String = Path.Combine(NoteBook(), "図.png")
                   Ui.AnswerFile(main.図の保存, file)
                   main.図として保存ToolStripMenuItem.PerformClick()
                   Using picture As New Bitmap(file)
                       ' The image must be exactly the size of the note control.
                       Assert.Equal(main.RichTextBox1.Size, picture.Size)
                       ' Scans 400 pixels as ten rows of 40 (column i Mod 40, row i \ 40, so i =
                       ' 85 reads x 5, y 2). At least one pixel must have brightness under 0.5,
                       ' which means some dark text was drawn.
                       Assert.True(Enumerable.Range(0, 400).Any(Function(i) picture.GetPixel(i Mod 40, i \ 40).GetBrightness() < 0.5))
                   End Using
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub KeysActInTheMainPane()
        Ui.Run(Sub()
                   Dim main = Open("鍵")
                   ' F11 pressed in the note hides Panel4. F12 checks ノートの領域を拡大, as clicking it
                   ' would.
                   Raise(main.RichTextBox1, "OnKeyDown", New KeyEventArgs(Keys.F11))
                   Assert.False(main.Panel4.Visible)
                   Raise(main.RichTextBox1, "OnKeyDown", New KeyEventArgs(Keys.F12))
                   Assert.True(main.ノートの領域を拡大.Checked)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ALinkWithNoProgramToOpenItSaysSo()
        Ui.Run(Sub()
                   Dim main = Open("http://example.com/")
                   ' Collects the text of each message window shown while the link is clicked.
                   Dim said As New List(Of String)
                   Ui.Answer(Sub(window)
                                 said.Add(Ui.Message(window))
                                 window.Close()
                             End Sub)
                   Raise(main.RichTextBox1, "OnLinkClicked", New LinkClickedEventArgs("http://example.com/"))
                   ' Clicking the link must show exactly one message.
                   Assert.Equal(1, said.Count)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub CommandsWithNoSelectionOrNoNumberChangeNothing()
        Ui.Run(Sub()
                   Dim main = Open("そのまま")
                   ' The clipboard is filled first, so any copy or cut that did copy would replace
                   ' this text.
                   Clipboard.SetText("前のまま")
                   main.RichTextBox1.Select(2, 0)
                   ' The whole Rtf is captured, so both text and formatting must stay unchanged.
                   Dim before As String = main.RichTextBox1.Rtf
                   ' With an empty selection at index 2, each of these commands must leave the
                   ' note unchanged.
                   For Each item As ToolStripItem In {main.太字, main.下線, main.マーカー, main.コピー, main.切り取り, main.削除ToolStripMenuItem, main.インデント}
                       item.PerformClick()
                   Next
                   Pick(main, "その")
                   ' "大" is not a number, so typing it as a size with Enter must change nothing.
                   main.ToolStripComboBox2.Text = "大"
                   Raise(main.ToolStripComboBox2, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                   ' "abc" is not a number, so neither indent button may change the paragraph.
                   main.ToolStripTextBox1.Text = "abc"
                   main.インデント.PerformClick()
                   main.RightIndentToolstripButton.PerformClick()
                   main.RichTextBox1.Select(2, 0)
                   Assert.Equal(before, main.RichTextBox1.Rtf)
                   ' The clipboard must still hold the text set at the start, so neither copy nor
                   ' cut ran with nothing selected.
                   Assert.Equal("前のまま", Clipboard.GetText())
                   Ui.Close(main)
               End Sub)
    End Sub
End Class
