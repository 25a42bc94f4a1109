Imports System.IO

''' <summary>Opening and saving pages: the start with a page, XML and old RTF pages, savefile.</summary>
Public Class OpenPageTests

    <Fact>
    Public Sub StartWithAPageShowsItsTextNameFolderAndRelatedPages()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   ' The two trip pages share most of their names, while 買い物 shares nothing with
                   ' them.
                   Dim plan As String = Page(book, "2026年の旅行の計画メモ", "京都へ行く")
                   Dim days As String = Page(book, "2026年の旅行の日程メモ", "三日間")
                   Dim other As String = Page(book, "買い物", "牛乳")
                   Dim main = Ui.Start(plan)
                   Assert.Equal("京都へ行く", main.RichTextBox1.Text)
                   Assert.Equal("2026年の旅行の計画メモ", main.Label1.Text)
                   ' The shown name drops the .hrk extension, and the window title starts with
                   ' that name followed by " - ".
                   Assert.StartsWith("2026年の旅行の計画メモ - ", main.Text)
                   ' ListBox1 lists every page in the book. ListBox2 lists the page with the
                   ' similar name but not 買い物.
                   Assert.Contains(days, Items(main.ListBox1))
                   Assert.Contains(other, Items(main.ListBox1))
                   Assert.Contains(days, Items(main.ListBox2))
                   Assert.DoesNotContain(other, Items(main.ListBox2))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnOldHaruka2006RtfPageOpens()
        Ui.Run(Sub()
                   Dim old As String = Path.Combine(NoteBook(), "古いメモ.hrk")
                   ' Writes bare RTF straight into a .hrk file. The older page format must still
                   ' open, with its name taken from the file name.
                   File.WriteAllText(old, Rtf("昔のメモ"))
                   Dim main = Ui.Start(old)
                   Assert.Equal("昔のメモ", main.RichTextBox1.Text)
                   Assert.Equal("古いメモ", main.Label1.Text)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub APageThatIsNotThereShowsTheAlertAndNoPage()
        Ui.Run(Sub()
                   Dim said As New List(Of String)
                   Ui.AnswerMessage(DialogResult.OK, said)
                   ' A missing page shows exactly one message, fileopenalart, leaves TextBox1
                   ' empty and shows Panel3 of notnote.
                   Dim main = Ui.Start(Path.Combine(NoteBook(), "ない.hrk"))
                   Assert.Equal({main.fileopenalart}, said)
                   Assert.Equal("", main.TextBox1.Text)
                   Assert.True(looseleaf.My.MyProject.Forms.notnote.Panel3.Visible)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveFileWritesTheNoteBack()
        Ui.Run(Sub()
                   Dim diary As String = Page(NoteBook(), "日記", "晴れ")
                   Dim main = Ui.Start(diary)
                   ' The text is replaced and saved; a new window on the same path must read the
                   ' new text.
                   main.RichTextBox1.Text = "雨のち晴れ"
                   main.savefile()
                   Ui.Close(main)
                   main = Ui.Start(diary)
                   Assert.Equal("雨のち晴れ", main.RichTextBox1.Text)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveFileKeepsAnEncryptedPageEncrypted()
        Ui.Run(Sub()
                   Dim secret As String = Page(NoteBook(), "秘密", "金庫の番号")
                   Dim main = Ui.Start(secret)
                   Ui.AnswerDialog(Of looseleaf.復号化)(Sub(d) d.TextBox1.Text = "合言葉")
                   ' The password is entered before ToolStripMenuItem14 is clicked. After saving,
                   ' the file must not hold the new text as plain RTF, and reopening with the same
                   ' password must give it back.
                   main.ToolStripMenuItem14.PerformClick()
                   main.RichTextBox1.Text = "新しい番号"
                   main.savefile()
                   Ui.Close(main)
                   Assert.DoesNotContain(Rtf("新しい番号"), File.ReadAllText(secret))
                   Ui.AnswerDialog(Of looseleaf.復号化)(Sub(d) d.TextBox1.Text = "合言葉")
                   main = Ui.Start(secret)
                   Assert.Equal("新しい番号", main.RichTextBox1.Text)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveFileKeepsThePagesCreator()
        Ui.Run(Sub()
                   Dim diary As String = Page(NoteBook(), "日記", "晴れ")
                   Dim main = Ui.Start(diary)
                   ' Saving twice in a row must keep the page's original createuser element.
                   main.savefile()
                   main.savefile()
                   Ui.Close(main)
                   Assert.Contains("<createuser>tester</createuser>", File.ReadAllText(diary))
                   '作成者もグループも暗号化の有無も持たないページには、このコンピューターの所有者を書きます。
                   Dim bare As New Xml.XmlDocument
                   bare.Load(diary)
                   For Each name As String In {"encode", "createuser", "group"}
                       bare.DocumentElement.RemoveChild(bare.DocumentElement.Item(name))
                   Next
                   bare.Save(diary)
                   main = Ui.Start(diary)
                   main.savefile()
                   Ui.Close(main)
                   ' The expected creator is read from the machine's RegisteredOwner value; the
                   ' trailing "<" makes the match cover the whole element value.
                   Assert.Contains("<createuser>" & CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion").GetValue("RegisteredOwner")) & "<", File.ReadAllText(diary))
               End Sub)
    End Sub

    <Fact>
    Public Sub ASaveThatCannotWriteAsksAndACancelledNewPlaceWritesNothing()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim diary As String = Page(book, "日記", "晴れ")
                   Dim main = Ui.Start(diary)
                   '書き込みを確かめるファイルの名前がフォルダーなので、書けません (root には読み取り専用のフォルダーも書けます)。
                   Directory.CreateDirectory(Path.Combine(book, "~$日記.hrktmp"))
                   '先に Haruka 2006 形式でコピーを保存したので、保存ダイアログは二つ目の種類のままです。
                   Ui.AnswerFile(main.SaveFileDialog1, Path.Combine(book, "2006.hrk"), 2)
                   ' This first save writes a copy at 2006.hrk.
                   main.上書き保存SToolStripButton.PerformClick()
                   Dim said As New List(Of String)
                   ' The access message is answered Abort and recorded, the next window is
                   ' cancelled, and any later message would be recorded as well. Assert.Single
                   ' proves only the access message appeared.
                   Ui.AnswerMessage(DialogResult.Abort, said)
                   Ui.Answer(Sub(window) CType(window.CancelButton, Button).PerformClick())
                   Ui.AnswerMessage(DialogResult.OK, said)
                   main.savefile()
                   Assert.Single(said)
                   Assert.StartsWith("ページの保存先にアクセスできません。", said(0))
                   ' Cancelling the new place leaves no page open.
                   Assert.Equal("", main.TextBox1.Text)
                   Assert.False(File.Exists("日記"))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ACancelledPasswordForAnotherPageLeavesTheOpenPageItsOwn()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim secret As String = Page(book, "秘密", "金庫の番号")
                   Dim other As String = Page(book, "別の秘密", "鍵の場所")
                   ' Flipping the encode flag to true makes the other page ask for a password when
                   ' it is picked.
                   File.WriteAllText(other, File.ReadAllText(other).Replace("<encode>false</encode>", "<encode>true</encode>"))
                   Dim main = Ui.Start(secret)
                   Ui.AnswerDialog(Of looseleaf.復号化)(Sub(d) d.TextBox1.Text = "k9")
                   main.ToolStripMenuItem14.PerformClick()
                   Dim offered As String = Nothing
                   ' The password window for the other page must open empty, not filled in with
                   ' k9. Cancelling it must leave the secret page open.
                   Ui.Answer(Sub(window)
                                 Dim password As TextBox = CType(window, looseleaf.復号化).TextBox1
                                 offered = password.Text
                                 password.Text = "zzz"
                                 CType(window.CancelButton, Button).PerformClick()
                             End Sub)
                   main.ListBox1.SelectedItem = other
                   Ui.Raise(main.ListBox1, "OnClick", EventArgs.Empty)
                   Assert.Equal("", offered)
                   Assert.Equal(secret, main.TextBox1.Text)
                   ' Saving after the cancel must still write the secret page with k9, so
                   ' reopening with k9 gives the original text back.
                   main.savefile()
                   Ui.Close(main)
                   Ui.AnswerDialog(Of looseleaf.復号化)(Sub(d) d.TextBox1.Text = "k9")
                   main = Ui.Start(secret)
                   Assert.Equal("金庫の番号", main.RichTextBox1.Text.Trim())
                   Ui.Close(main)
               End Sub)
    End Sub
End Class
