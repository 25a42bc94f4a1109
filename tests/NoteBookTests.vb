Imports System.IO
Imports Microsoft.Win32

''' <summary>The note book around the page: bookmarks, renaming, the settings form and the about form.</summary>
Public Class NoteBookTests

    <Fact>
    Public Sub ABookmarkIsAddedListedOpenedAndDeletedByTheOrganiser()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim plan As String = Page(book, "旅行", "京都へ行く")
                   ' Bookmarks 旅行 and then switches to 買い物, so opening the bookmark later has to
                   ' change the page.
                   Dim main = Ui.Start(plan)
                   main.ブックマークに追加AToolStripMenuItem.PerformClick()
                   main.ファイルを開く(Page(book, "買い物", "牛乳"))
                   main.ToolStripSplitButton2.ShowDropDown()
                   Dim list As ToolStripDropDownItem = main.ブックマーク一覧DToolStripMenuItem
                   ' The bookmark list holds one entry, shown by the page name alone without
                   ' folder or extension.
                   Assert.Equal({"旅行"}, list.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                   main.ToolStripSplitButton2.HideDropDown()
                   ' Clicking the first entry must bring the main window back to the 旅行 page's
                   ' path.
                   Ui.Raise(list, "OnDropDownItemClicked", New ToolStripItemClickedEventArgs(list.DropDownItems(0)))
                   Assert.Equal(plan, main.TextBox1.Text)
                   ' The organiser selects the first bookmark and clicks Button1; the check after
                   ' it expects the bookmark folder under ApplicationData to have no files left.
                   Ui.AnswerDialog(Of looseleaf.ブックマークの整理)(Sub(organiser)
                                                                 organiser.ListBox1.SelectedIndex = 0
                                                                 organiser.Button1.PerformClick()
                                                             End Sub)
                   main.ブックマークを整理SToolStripMenuItem.PerformClick()
                   Assert.Empty(Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\bookmark"))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub RenameMovesThePageAndShowsItsNewName()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim main = Ui.Start(Page(book, "旅行", "京都へ行く"))
                   ' Renaming to 京都旅行 must leave only 京都旅行.hrk in the book, and update the path,
                   ' the shown name and the page list.
                   Ui.AnswerInput("京都旅行")
                   Ui.Raise(main.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.LinkLabel1.Links(0)))
                   Dim renamed As String = Path.Combine(book, "京都旅行.hrk")
                   Assert.Equal({renamed}, Directory.GetFiles(book))
                   Assert.Equal(renamed, main.TextBox1.Text)
                   Assert.Equal("京都旅行", main.Label1.Text)
                   Assert.Contains(renamed, Ui.Items(main.ListBox1))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ARefusedRenameSaysWhyAndAsksOnceAClick()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   ' An existing echo page makes the rename of delta to echo clash.
                   Page(book, "echo", "Echo line")
                   Dim main = Ui.Start(Page(book, "delta", "Delta line"))
                   Dim said As New List(Of String)
                   Ui.AnswerInput("echo")
                   ' The refusal message is answered OK and recorded. Any further window records
                   ' "asked again", so Assert.Single proves the mouse click after the link click
                   ' did not ask for a name a second time.
                   Ui.AnswerMessage(DialogResult.OK, said)
                   Ui.Answer(Sub(window)
                                 said.Add("asked again")
                                 window.Close()
                             End Sub)
                   Ui.Raise(main.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.LinkLabel1.Links(0)))
                   Ui.Raise(main.LinkLabel1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   Assert.Contains("already exists", Assert.Single(said))
                   ' The page keeps its old path after the refused rename.
                   Assert.Equal(Path.Combine(book, "delta.hrk"), main.TextBox1.Text)
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheSettingsRightPutsTheExplorerPaneOnTheLeft()
        Ui.Run(Sub()
                   Dim main = Ui.Start(Page(NoteBook(), "旅行", "京都へ行く"))
                   ' By default SubPain sits in Panel2.
                   Assert.Same(main.SplitContainer1.Panel2, main.SubPain.Parent)
                   ' Checking CheckBox1 moves SubPain to Panel1 and SplitContainer2 to Panel2, and
                   ' stores the string "True" under "right".
                   Ui.AnswerDialog(Of looseleaf.設定)(Sub(settings) settings.CheckBox1.Checked = True)
                   main.設定ToolStripMenuItem.PerformClick()
                   Assert.Same(main.SplitContainer1.Panel1, main.SubPain.Parent)
                   Assert.Same(main.SplitContainer1.Panel2, main.SplitContainer2.Parent)
                   Assert.Equal("True", Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka").GetValue("right"))
                   Ui.Close(main)
                   ' The value is removed after the window closes, so later tests start with the
                   ' default layout.
                   Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", True).DeleteValue("right")
               End Sub)
    End Sub

    <Fact>
    Public Sub TheAboutFormShowsTheProgramsNameAndBuild()
        Ui.Run(Sub()
                   ' Starts with no page open.
                   Dim main = Ui.Start()
                   Dim shown As String = Nothing
                   ' Button2 in the settings form opens the about form. Label1 there must show
                   ' HarukaNamewithcodename, and the settings form is closed afterwards.
                   Ui.Answer(Sub(settings) CType(settings, looseleaf.設定).Button2.PerformClick())
                   Ui.AnswerDialog(Of looseleaf.このプログラムについて)(Sub(about) shown = about.Label1.Text)
                   Ui.Answer(Sub(settings) settings.Close())
                   main.設定ToolStripMenuItem.PerformClick()
                   Assert.Equal(main.HarukaNamewithcodename, shown)
                   Ui.Close(main)
               End Sub)
    End Sub
End Class
