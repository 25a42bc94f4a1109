Imports System.IO

''' <summary>
''' ブックマーク (bookmark フォルダーの *.hrklnk ファイル) を一覧し、削除します。
''' </summary>
Public Class ブックマークの整理

    ''' <summary>
    ''' Path under the user's roaming application data folder. Load and Button1_Click both build
    ''' their paths from it.
    ''' </summary>
    Private ReadOnly bookmarkfolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\bookmark"

    Private Sub ブックマークの整理_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        If Directory.Exists(bookmarkfolder) Then
            For Each FILE As String In Directory.GetFiles(bookmarkfolder, "*.hrklnk")
                ' Only the bare name is listed, so Button1_Click adds the folder and .hrklnk back.
                ListBox1.Items.Add(Path.GetFileNameWithoutExtension(FILE))
            Next
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        ' File.Delete does not throw for a file that is already gone, so the entry is still
        ' removed.
        File.Delete(bookmarkfolder & "\" & ListBox1.SelectedItem.ToString() & ".hrklnk")
        ListBox1.Items.Remove(ListBox1.SelectedItem)
    End Sub
End Class
