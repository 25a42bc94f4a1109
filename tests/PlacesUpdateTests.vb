Imports System.IO
Imports System.Net
Imports System.Text
Imports Microsoft.Win32
Imports looseleaf.My

''' <summary>Places, explorer navigation, the window's layout, and the update check against stubs/UpdateServer.</summary>
Public Class PlacesUpdateTests
    ''' <summary>
    ''' Text for the update file: a header line and then a download URL, each ending in CRLF. The
    ''' check test expects this URL to appear in the update window's path field.
    ''' </summary>
    Private Const update As String = "For Haruka Update" & vbCrLf & "http://www.noteapp.example/app/haruka22.exe" & vbCrLf

    <Fact>
    Public Sub AddedPlaceStaysAfterARestartAndOpensItsFolder()
        Ui.Run(Sub()
                   Dim place As String = NoteBook()
                   Dim other As String = Pages.Page(place, "場所の頁", "x")
                   Dim main = Start()
                   ' The count before adding is also the index that a new place's button takes on
                   ' the strip.
                   Dim count As Integer = main.ToolStrip4.Items.Count
                   ' The first attempt is cancelled, and the strip keeps its item count.
                   Ui.Answer(Sub(window) window.DialogResult = DialogResult.Cancel)
                   main.場所の追加AToolStripMenuItem.PerformClick()
                   Assert.Equal(count, main.ToolStrip4.Items.Count)
                   Ui.Answer(Sub(window)
                                 main.FolderBrowserDialog1.SelectedPath = place
                                 window.DialogResult = DialogResult.OK
                             End Sub)
                   ' This button adds the place too, this time with the folder browser answered
                   ' with the note book and OK.
                   main.ToolStripButton2.PerformClick()
                   Ui.Close(main)
                   ' The window is started again; a button at the old count named by the folder
                   ' path shows that the place was kept across the restart.
                   main = Start()
                   Assert.Equal(place, main.ToolStrip4.Items(count).Name)
                   'Mono では PerformClick で ToolStrip の ItemClicked が起きないので、クリックと同じく ItemClicked を起こします。
                   Ui.Raise(main.ToolStrip4, "OnItemClicked", New ToolStripItemClickedEventArgs(main.ToolStrip4.Items(count)))
                   ' Clicking the place lists the page stored in that folder.
                   Assert.Contains(other, Items(main.ListBox1))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub NavigationShowsTheParentFolderThenThePagesFolder()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim top As String = Pages.Page(book, "上", "a")
                   ' The page sits in a subfolder of the note book, so going up shows the note
                   ' book's own page and not this one.
                   Dim page As String = Pages.Page(Directory.CreateDirectory(Path.Combine(book, "下")).FullName, "頁", "b")
                   Dim gone As String = Directory.CreateDirectory(Path.Combine(book, "消")).FullName
                   Dim main = Ui.Start(page)
                   main.ToolStripButton26.PerformClick()
                   Assert.Contains(top, Items(main.ListBox1))
                   Assert.DoesNotContain(page, Items(main.ListBox1))
                   'もうないフォルダーは、開けないと言います (待ち続けるなら、10 秒後にフォルダーを作り直して終わらせます)。
                   Directory.Delete(gone)
                   ' Drop-down items are looked up by full folder path, used as each item's key.
                   Dim folders As ToolStripItemCollection = main.ToolStripSplitButton1.DropDownItems
                   Dim said As New List(Of String)
                   Ui.AnswerMessage(DialogResult.OK, said)
                   ' A period of -1 makes the timer fire at most once. Leaving the Using block
                   ' disposes it, so if the click returns first the folder is not recreated.
                   Using back As New Threading.Timer(Sub(state) Directory.CreateDirectory(gone), Nothing, 10000, -1)
                       Ui.Raise(main.ToolStripSplitButton1, "OnDropDownItemClicked", New ToolStripItemClickedEventArgs(folders(gone)))
                   End Using
                   ' The missing folder gives exactly one message, diropenalart.
                   Assert.Equal({main.diropenalart}, said)
                   Ui.Raise(main.ToolStripSplitButton1, "OnDropDownItemClicked", New ToolStripItemClickedEventArgs(folders(Path.GetDirectoryName(page))))
                   ' Opening the page's folder from the drop-down puts the page first in the list.
                   Assert.Equal({page}, Items(main.ListBox1).Take(1))
                   main.ToolStripButton26.PerformClick()
                   ' Going up and then to the pages folder lists the page again and not the note
                   ' book's own page.
                   main.ToolStripButton28.PerformClick()
                   Assert.Contains(page, Items(main.ListBox1))
                   Assert.DoesNotContain(top, Items(main.ListBox1))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub ResizedWindowGetsItsExplorerWidthBack()
        Ui.Run(Sub()
                   Dim main = Start()
                   Dim width As Integer = main.SplitContainer1.Panel2.Width
                   ' The splitter is moved 100 pixels and the window narrowed by 100; Wait gives
                   ' the layout up to 5 to bring Panel2 back to its recorded width.
                   main.SplitContainer1.SplitterDistance -= 100
                   main.Width -= 100
                   Assert.True(Wait(Function() main.SplitContainer1.Panel2.Width = width, 5))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckShowsTheUpdateOrNoUpdateOrNoConnection()
        Ui.Run(Sub()
                   Dim main = Start()
                   Dim server As Process = Serve(update)
                   main.NormalUpdateUser()
                   ' A manual check shows the waiting form at once, before the server's answer
                   ' arrives.
                   Assert.True(MyProject.Forms.お待ちください.Visible)
                   Assert.True(Wait(Function() MyProject.Forms.スマート文祐アップデート.Visible))
                   Assert.Equal("http://www.noteapp.example/app/haruka22.exe", MyProject.Forms.スマート文祐アップデート.パス.Text)
                   MyProject.Forms.スマート文祐アップデート.Close()
                   server.Kill()
                   Dim said As New List(Of String)
                   ' This text is served as an update file that asks for no update.
                   server = Serve("Haruka 2.1")
                   Check(main, said)
                   Check(main, said) '応答を閉じないと、二度目は空きを待ち続けます。
                   server.Kill()
                   Check(main, said)
                   ' Two no-update messages, then a connection failure once the server is killed.
                   Assert.Equal({"現在必要な更新はございません。", "現在必要な更新はございません。"}, said.Take(2))
                   Assert.StartsWith("noteapp.exampleサーバに接続できませんでした。", said(2))
                   Ui.Close(main)
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckAtStartShowsOnlyAnUpdateThatGoesAndComesBack()
        Ui.Run(Sub()
                   ' Turning the registry value on makes the window check at start.
                   Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", True).SetValue("update", "True")
                   Dim server As Process = Serve("Haruka 2.1")
                   Dim said As New List(Of String)
                   Ui.AnswerMessage(DialogResult.OK, said)
                   Dim main = Start()
                   ' The test waits for the background check to finish before closing, so an empty
                   ' said means the no-update answer really showed nothing.
                   Wait(Function() Not main.自動更新.IsBusy)
                   Ui.Close(main)
                   server.Kill()
                   Assert.Empty(said)
                   server = Serve(update)
                   main = Start()
                   ' Both timers are shortened so the notice can hide and come back within the
                   ' waits below.
                   main.更新状況を消す.Interval = 500
                   main.更新の再通知.Interval = 1500
                   Dim notice = MyProject.Forms.スマート文祐アップデート
                   Assert.True(Wait(Function() notice.Visible))
                   Assert.True(Wait(Function() Not notice.Visible))
                   Assert.True(Wait(Function() notice.Visible))
                   ' The value is turned off again so later starts do not check.
                   Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", True).SetValue("update", "False")
                   notice.Close()
                   Ui.Close(main)
                   server.Kill()
               End Sub)
    End Sub

    ''' <summary>Starts the main window on a new page (a page that a closed window opened stays locked).</summary>
    Private Function Start() As looseleaf.メインウィンドウ
        Return Ui.Start(Pages.Page(NoteBook(), "頁", "本文"))
    End Function

    ''' <summary>Checks for an update by hand and keeps the message that it gives in said.</summary>
    Private Sub Check(ByVal main As looseleaf.メインウィンドウ, ByVal said As List(Of String))
        ' The target is one more message than said holds now; the check answers in the background,
        ' so the test waits until that message arrives.
        Dim count As Integer = said.Count + 1
        Ui.AnswerMessage(DialogResult.OK, said)
        main.NormalUpdateUser()
        Assert.True(Wait(Function() said.Count = count))
    End Sub

    ''' <summary>Starts the update server on a folder whose update.bin holds text, as the proxy.</summary>
    Private Function Serve(ByVal text As String) As Process
        Dim folder As String = NoteBook()
        ' update.bin goes under this fixed relative path inside the served folder.
        Dim bin As String = Path.Combine(Directory.CreateDirectory(Path.Combine(folder, "app/shinkansen/haruka2007/2119")).FullName, "update.bin")
        ' Written as Shift-JIS bytes rather than the default UTF-8.
        File.WriteAllText(bin, text, Encoding.GetEncoding("shift-jis"))
        Dim server As Process = Process.Start(New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateServer.exe"), """" & folder & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' The server's first output line is its proxy address; ReadLine blocks until it is
        ' printed, so the server is running before requests are sent. Setting DefaultWebProxy
        ' sends the program's web requests through it.
        WebRequest.DefaultWebProxy = New WebProxy(server.StandardOutput.ReadLine())
        Return server
    End Function
End Class
