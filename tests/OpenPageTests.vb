Imports System.IO

''' <summary>Opening pages: the start with a page, an XML page, an old RTF page, an encrypted page.</summary>
Public Class OpenPageTests

    <Fact>
    Public Sub StartWithAPageShowsItsTextNameFolderAndRelatedPages()
        Ui.Run(Sub()
                   Dim book As String = NoteBook()
                   Dim plan As String = Page(book, "2026年の旅行の計画メモ", "京都へ行く")
                   Dim days As String = Page(book, "2026年の旅行の日程メモ", "三日間")
                   Dim other As String = Page(book, "買い物", "牛乳")
                   Dim main = Ui.Start(plan)
                   Assert.Equal("京都へ行く", main.RichTextBox1.Text.Trim())
                   Assert.Equal("2026年の旅行の計画メモ", main.Label1.Text)
                   Assert.StartsWith("2026年の旅行の計画メモ - ", main.Text)
                   Assert.Contains(days, main.ListBox1.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                   Assert.Contains(other, main.ListBox1.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                   Assert.Contains(days, main.ListBox2.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                   Assert.DoesNotContain(other, main.ListBox2.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                   Ui.Close(main)
               End Sub)
    End Sub
End Class
