Imports System.IO
Imports System.Threading
Imports System.Xml

''' <summary>
''' The page commands of the Looseleaf menu (and the File menu that shares their handlers): new, open,
''' open in the reference pane, save a copy, final version, encrypt, send, print, delete, guide, exit.
''' </summary>
Public Class PageCommandTests

    ''' <summary>The inner text of an element of a page file; Nothing when it has none.</summary>
    Private Shared Function Element(ByVal file As String, ByVal name As String) As String
        ' Element loads the file from disk on every call, so it reads what the program last wrote
        ' and not what the window holds in memory. DocumentElement.Item(name) looks only at direct
        ' children of the root, which suits the flat layout that XmlSerializer writes for a page.
        Dim xml As New XmlDocument
        xml.Load(file)
        Dim node As XmlNode = xml.DocumentElement.Item(name)
        ' Returning Nothing for a missing element keeps "absent" apart from "empty":
        ' Assert.Equal("", ...) fails on Nothing.
        Return If(node Is Nothing, Nothing, node.InnerText)
    End Function

    ''' <summary>The text that an RTF holds, read as the program reads it.</summary>
    Private Shared Function TextOf(ByVal rtf As String) As String
        ' The RTF goes back through the program's own rich text box type, so assertions compare
        ' plain text and do not depend on how the RTF markup is laid out. Trim removes surrounding
        ' whitespace, such as a trailing line break.
        Using box As New lsfrtfboxx.lsfrtfbox()
            box.Rtf = rtf
            Return box.Text.Trim()
        End Using
    End Function

    <Fact>
    Public Sub NewPageAppearsInTheFolderAndOpens()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim main = Ui.Start(Page(book, "旅行", "京都へ行く"))
                   Dim created As String = Path.Combine(book, "新しいページ.hrk")
                   ' The answer for the save dialog is registered before the click that shows it.
                   Ui.AnswerFile(main.SaveFileDialog3, created)
                   main.新規作成NToolStripButton.PerformClick()
                   Assert.Equal(created, main.TextBox1.Text)
                   Assert.Equal("", main.RichTextBox1.Text)
                   ' A new page is written at once as a file, and the file is marked as not
                   ' encrypted.
                   Assert.Equal("false", Element(created, "encode"))
                   Assert.Contains(created, Ui.Items(main.ListBox1))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenSavesTheOpenPageThenShowsTheChosenOne()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim plan As String = Page(book, "旅行", "京都へ行く")
                   Dim other As String = Page(book, "買い物", "牛乳")
                   Dim main = Ui.Start(plan)
                   ' The edit is made in the editor only, so the assertion on the old file below
                   ' shows whether Open saved it before switching pages.
                   main.RichTextBox1.Text = "奈良へ行く"
                   Ui.AnswerFile(main.OpenFileDialog1, other)
                   main.開くOToolStripButton.PerformClick()
                   Assert.Equal(other, main.TextBox1.Text)
                   Assert.Equal("牛乳", main.RichTextBox1.Text.Trim())
                   ' The first page's file on disk now holds the edited text, so Open saved the
                   ' open page before loading the chosen one.
                   Assert.Equal("奈良へ行く", TextOf(Element(plan, "notertf")))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenInTheReferencePaneShowsTheChosenPageThere()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim plan As String = Page(book, "旅行", "京都へ行く")
                   Dim other As String = Page(book, "買い物", "牛乳")
                   Dim main = Ui.Start(plan)
                   Ui.AnswerFile(main.OpenFileDialog1, other)
                   ' This item loads the chosen page into the reference pane (TextBox2 and
                   ' RichTextBox4) and leaves TextBox1, the main page, as it was.
                   main.ToolStripMenuItem9.PerformClick()
                   Assert.Equal(other, main.TextBox2.Text)
                   Assert.Equal("牛乳", main.RichTextBox4.Text.Trim())
                   Assert.Equal(plan, main.TextBox1.Text)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveACopyWritesAFileOfEachKindWithTheText()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim main = Ui.Start(Page(book, "旅行", "京都へ行く"))
                   ' The caret is put at 2 so that the copy can be checked for writing it into the
                   ' selection element.
                   main.RichTextBox1.SelectionStart = 2
                   ' copy answers the save dialog with a path in the note book and a filter index,
                   ' clicks save, and returns that path. The assertions below show what each index
                   ' writes: 1 a page with elements, 2 a file that is RTF as a whole, 3 HTML, 4
                   ' plain text, 5 a page again, even for a name with no extension.
                   Dim copy = Function(filter As Integer, name As String) As String
                                  Ui.AnswerFile(main.SaveFileDialog1, Path.Combine(book, name), filter)
                                  main.上書き保存SToolStripButton.PerformClick()
                                  Return Path.Combine(book, name)
                              End Function
                   Dim hrk As String = copy(1, "コピー.hrk")
                   Assert.Equal("京都へ行く", TextOf(Element(hrk, "notertf")))
                   Assert.Equal("2", Element(hrk, "selection"))
                   Assert.NotEmpty(Element(hrk, "createuser"))
                   ' The file is read whole and passed to TextOf, not to Element, because this
                   ' kind is bare RTF rather than page XML.
                   Assert.Equal("京都へ行く", TextOf(File.ReadAllText(copy(2, "2006.hrk"))))
                   Assert.Contains("京都へ行く", File.ReadAllText(copy(3, "コピー.html")))
                   Assert.Equal("京都へ行く", File.ReadAllText(copy(4, "コピー.txt")))
                   Assert.Equal("京都へ行く", TextOf(Element(copy(5, "すべて"), "notertf")))
                   '記号は文字として書きます。
                   main.RichTextBox1.Text = "a<b>&c"
                   ' In the HTML copy, <, > and & come out as entities inside a span, so note text
                   ' cannot break the markup.
                   Assert.Contains(">a&lt;b&gt;&amp;c</span>", File.ReadAllText(copy(3, "記号.html")))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub FinalPageIsReadOnlyAndAutosaveLeavesItAlone()
        Ui.Run(Sub()
                   Dim plan As String = Page(NoteBook(), "旅行", "京都へ行く")
                   Dim main = Ui.Start(plan)
                   main.RichTextBox1.SelectionStart = 2
                   ' Answering with the page's own path makes the final version replace the open
                   ' page in place.
                   Ui.AnswerFile(main.SaveFileDialog2, plan)
                   Ui.AnswerMessage(DialogResult.OK)
                   main.ToolStripMenuItem13.PerformClick()
                   Assert.True(File.GetAttributes(plan).HasFlag(FileAttributes.ReadOnly))
                   ' The final version empties createuser and resets selection to 0, although the
                   ' caret was set to 2 just before.
                   Assert.Equal("", Element(plan, "createuser"))
                   Assert.Equal("0", Element(plan, "selection"))
                   Assert.True(main.RichTextBox1.ReadOnly)
                   ' The file text is kept so the savefile call below can be shown to leave the
                   ' read-only page byte for byte as it was, even after the editor text changes.
                   Dim saved As String = File.ReadAllText(plan)
                   main.RichTextBox1.Text = "奈良へ行く"
                   main.savefile()
                   Assert.Equal(saved, File.ReadAllText(plan))
                   ' Enabled is read while the drop-down is open, and the drop-down is hidden
                   ' again before the window closes.
                   main.ToolStripDropDownButton1.ShowDropDown()
                   ' A final page cannot be encrypted: the encrypt item is disabled.
                   Assert.False(main.ToolStripMenuItem14.Enabled)
                   main.ToolStripDropDownButton1.HideDropDown()
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub EncryptedPageHidesItsTextOpensOnlyWithItsPasswordAndGoesBackToPlain()
        Ui.Run(Sub()
                   Dim plan As String = Page(NoteBook(), "旅行", "京都へ行く")
                   Dim main = Ui.Start(plan)
                   ' The password dialog is answered with "pw". The same password must be given
                   ' again below to reopen the page.
                   Ui.AnswerDialog(Of looseleaf.復号化)(Sub(d) d.TextBox1.Text = "pw")
                   main.ToolStripMenuItem14.PerformClick()
                   Assert.Equal("true", Element(plan, "encode"))
                   ' After encryption the notertf element no longer begins with the RTF header, so
                   ' the text is not stored readable.
                   Assert.False(Element(plan, "notertf").StartsWith("{\rtf"))
                   main.上書き保存SToolStripButton.ShowDropDown()
                   ' With an encrypted page open, the same item reads as the command that removes
                   ' encryption.
                   Assert.Equal("このページの暗号化を解除(&E)", main.ToolStripMenuItem14.Text)
                   main.上書き保存SToolStripButton.HideDropDown()

                   Ui.AnswerFile(main.OpenFileDialog1, plan)
                   Ui.AnswerDialog(Of looseleaf.復号化)(Sub(d) d.TextBox1.Text = "bad")
                   Ui.AnswerMessage(DialogResult.OK)
                   main.開くOToolStripButton.PerformClick()
                   ' A wrong password leaves no page open in the main pane at all, not the page
                   ' that was open before.
                   Assert.Equal("", main.TextBox1.Text)
                   Ui.AnswerFile(main.OpenFileDialog1, plan)
                   Ui.AnswerDialog(Of looseleaf.復号化)(Sub(d) d.TextBox1.Text = "pw")
                   main.開くOToolStripButton.PerformClick()
                   Assert.Equal("京都へ行く", main.RichTextBox1.Text.Trim())

                   ' The second click on item 14, with the decrypted page open, writes the page
                   ' back as plain RTF with encode false.
                   main.ToolStripMenuItem14.PerformClick()
                   Assert.Equal("false", Element(plan, "encode"))
                   Assert.Equal("京都へ行く", TextOf(Element(plan, "notertf")))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub SendWritesAFinalPageAndItsPlainText()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim main = Ui.Start(Page(book, "旅行", "京都へ行く"))
                   Dim sent As String = Path.Combine(book, "送信.hrk")
                   Ui.AnswerFile(main.SaveFileDialog4, sent)
                   'メールソフトがないときのメッセージ
                   Ui.AnswerMessage(DialogResult.OK)
                   main.電子メールの送信.PerformClick()
                   ' Sending leaves a final page: read-only, with createuser emptied, as the
                   ' final-version command does.
                   Assert.True(File.GetAttributes(sent).HasFlag(FileAttributes.ReadOnly))
                   Assert.Equal("", Element(sent, "createuser"))
                   Assert.Equal("京都へ行く", TextOf(Element(sent, "notertf")))
                   ' The plain text goes beside the page under the same name with .txt.
                   Assert.Equal("京都へ行く", File.ReadAllText(Path.ChangeExtension(sent, ".txt")))
                   Ui.Close(main)
               End Sub)
    End Sub

    ''' <summary>Needs the cups-pdf printer as the default printer (see README); its PDFs land in /root/PDF.</summary>
    <Fact>
    Public Sub PrintGivesAPdfWithTheTextOverAsManySheetsAsItNeeds()
        ' The start time is taken before printing, so PDFs already in the folder from earlier runs
        ' are filtered out by their write time.
        Dim started As DateTime = DateTime.Now
        Directory.CreateDirectory("/root/PDF")
        ' 120 short lines joined by LF, enough text to need more than one sheet.
        Dim text As String = String.Join(vbLf, Enumerable.Range(1, 120).Select(Function(i) "行" & i))
        Ui.Run(Sub()
                   Dim main = Ui.Start(Page(NoteBook(), "旅行", text))
                   ' The empty action answers the dialog that printing shows without changing
                   ' anything in it.
                   Ui.AnswerDialog(Of Form)(Sub(d)
                                            End Sub)
                   main.印刷PToolStripButton.PerformClick()
                   Ui.Close(main)
               End Sub)
        ' The PDF appears some time after the window closes, so the folder is polled up to 60
        ' times at 500 ms, about 30 seconds. Each pass converts every new PDF and keeps the last
        ' output, and the loop ends once the last line is in it.
        Dim printed As String = ""
        For i As Integer = 1 To 60
            Thread.Sleep(500)
            For Each pdf As String In Directory.GetFiles("/root/PDF", "*.pdf").Where(Function(f) File.GetLastWriteTime(f) >= started)
                ' The "-" argument makes pdftotext write to standard output, which is read here.
                ' The quotes keep a path with spaces as one argument.
                Dim pdftotext As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                printed = pdftotext.StandardOutput.ReadToEnd()
                pdftotext.WaitForExit()
            Next
            If printed.Contains("行120") Then Exit For
        Next
        ' Requiring a line feed after "行1" tells the first line apart from the prefix of "行10" to
        ' "行120". The form feed, which pdftotext writes between pages, followed by a line proves
        ' the text ran onto a second sheet.
        Assert.Contains("行1" & vbLf, printed)
        Assert.Contains("行120", printed)
        Assert.Contains(ControlChars.FormFeed & "行", printed)
    End Sub

    <Fact>
    Public Sub DeleteRemovesThePageShowsTheNoPagePanelAndLeavesNoPageCommands()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim plan As String = Page(book, "旅行", "京都へ行く")
                   Dim other As String = Page(book, "買い物", "牛乳")
                   Dim main = Ui.Start(plan)
                   main.ToolStripDropDownButton1.ShowDropDown()
                   Assert.True(main.上書き保存SToolStripButton.Enabled)
                   main.ToolStripDropDownButton1.HideDropDown()
                   ' Answering Yes confirms the deletion that Button1 asks about.
                   Ui.AnswerMessage(DialogResult.Yes)
                   main.Button1.PerformClick()
                   Assert.False(File.Exists(plan))
                   Assert.Equal("", main.TextBox1.Text)
                   ' With no page left open, the panel that stands for "no page" is shown on the
                   ' notnote form.
                   Assert.True(looseleaf.My.MyProject.Forms.notnote.Panel3.Visible)
                   Assert.Contains(other, Ui.Items(main.ListBox1))
                   Assert.DoesNotContain(plan, Ui.Items(main.ListBox1))
                   main.ToolStripDropDownButton1.ShowDropDown()
                   ' After deletion the page commands in the drop-down are disabled: save and
                   ' print.
                   Assert.False(main.上書き保存SToolStripButton.Enabled)
                   Assert.False(main.印刷PToolStripButton.Enabled)
                   main.ToolStripDropDownButton1.HideDropDown()
                   Ui.Close(main)
               End Sub)
    End Sub

    ''' <summary>The program's folder (startup) is the tests' folder, where the guide is copied, or one without it.</summary>
    <Fact>
    Public Sub GuideOpensTheGuidePageThatShipsWithTheProgramElseSaysItIsMissing()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Page(NoteBook(), "旅行", "京都へ行く"))
                   ' startup points at a new empty folder, so no guide can be found there.
                   main.startup = NoteBook()
                   Dim said As New List(Of String)
                   Ui.AnswerMessage(DialogResult.OK, said)
                   main.ToolStripMenuItem23.PerformClick()
                   ' Exactly one message was shown, and it is unwtguide.
                   Assert.Equal(New String() {main.unwtguide}, said)
                   ' The trailing slash is trimmed so startup has the same form as the folder path
                   ' set above, which has none.
                   main.startup = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
                   main.ToolStripMenuItem23.PerformClick()
                   Assert.Equal("Looseleaf ガイドブック", main.Label1.Text)
                   Assert.StartsWith("Looseleaf ガイドブック", main.RichTextBox1.Text)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitSavesThePageAndEndsTheProgram()
        Ui.Run(Sub()
                   Dim plan As String = Page(NoteBook(), "旅行", "京都へ行く")
                   Dim main = Ui.Start(plan)
                   main.RichTextBox1.Text = "奈良へ行く"
                   main.終了XToolStripMenuItem1.PerformClick()
                   Assert.True(main.IsDisposed)
                   Assert.Equal("奈良へ行く", TextOf(Element(plan, "notertf")))
                   ' Clearing the default instance makes the next access through My.Forms create a
                   ' new window instead of returning this disposed one.
                   looseleaf.My.MyProject.Forms.メインウィンドウ = Nothing
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelledDialogsChangeNothing()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim plan As String = Page(book, "旅行", "京都へ行く")
                   Dim main = Ui.Start(plan)
                   For Each item As ToolStripItem In New ToolStripItem() {main.新規作成NToolStripButton, main.開くOToolStripButton, main.ToolStripMenuItem9,
                           main.上書き保存SToolStripButton, main.ToolStripMenuItem13, main.ToolStripMenuItem14, main.電子メールの送信, main.印刷PToolStripButton}
                       ' A new answer is registered for each item, so every dialog that a click
                       ' opens is cancelled. Each window these items open must have a CancelButton
                       ' that is a Button, or the cast or click fails.
                       Ui.Answer(Sub(window) CType(window.CancelButton, Button).PerformClick())
                       item.PerformClick()
                   Next
                   ' Answering No to the delete confirmation keeps the page.
                   Ui.AnswerMessage(DialogResult.No)
                   main.Button1.PerformClick()
                   ' The folder holds only the original page: no new page, copy, final version or
                   ' sent file was written.
                   Assert.Equal(New String() {plan}, Directory.GetFiles(book))
                   Assert.Equal("false", Element(plan, "encode"))
                   Assert.Equal(plan, main.TextBox1.Text)
                   Assert.Equal("京都へ行く", main.RichTextBox1.Text.Trim())
                   ' The reference pane stayed empty, so the cancelled open-in-pane loaded
                   ' nothing.
                   Assert.Equal("", main.TextBox2.Text)
                   Ui.Close(main)
               End Sub)
    End Sub
End Class
