' Builds the application's taskbar jump list with one custom category of bookmarks. hello7 creates
' the list, clears user tasks, selects the Frequent known category and adds the custom category.
' It then reads every .hrklnk file in a folder under the roaming application data folder. The text
' of each file is a target path, and each target that exists becomes a link in the category.
Option Compare Text
Option Strict On


Imports Microsoft.WindowsAPICodePack.Taskbar
Imports Microsoft.WindowsAPICodePack.Shell
Imports Microsoft.WindowsAPICodePack.ApplicationServices
Imports Microsoft.WindowsAPICodePack.Dialogs

Public Class Windows7Jump
  Private mainJumpList As JumpList
  Private TabbedThumbnail As TabbedThumbnail

  Private executableFolder As String
  Private ReadOnly executablePath As String


  Private td As TaskDialog = Nothing
  Private windowsTaskbar As TaskbarManager = TaskbarManager.Instance
  Private childCount As Integer = 0
  Private childWindowJumpList As JumpList

  Private childWindowAppId As String


  Friend Sub hello7()

    Dim cc As JumpListCustomCategory


    cc = New JumpListCustomCategory("お気に入り")

    Try
      mainJumpList = JumpList.CreateJumpList()
    Catch ex As Exception
      ' If creation fails, the method leaves without touching mainJumpList or the bookmark folder.
      Exit Sub
    End Try
    mainJumpList.Refresh()
    mainJumpList.ClearAllUserTasks()
    mainJumpList.KnownCategoryToDisplay = JumpListKnownCategoryType.Frequent
    mainJumpList.Refresh()
    ' The category is registered while still empty. Items added to cc later appear because Refresh
    ' is called after each one.
    mainJumpList.AddCustomCategories(New JumpListCustomCategory() {cc})
    mainJumpList.Refresh()

    Dim cnt As Integer = 0
    Dim path As String = String.Empty
    ' A missing bookmark folder makes GetFiles throw, and that exception reaches the caller.
    For Each f As String In System.IO.Directory.GetFiles(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\bookmark", "*.hrklnk")
      ' The whole file content is used as the path, so any extra characters such as a trailing
      ' newline make File.Exists fail and the bookmark is skipped.
      path = My.Computer.FileSystem.ReadAllText(f)
      If System.IO.File.Exists(path) Then
        ' The link title is the bookmark file's name without its extension, so "News.hrklnk" shows
        ' as "News". The icon is index 1 of haruka.exe in the startup folder.
        cc.AddJumpListItems(New IJumpListItem() {New JumpListLink(path, IO.Path.GetFileNameWithoutExtension(f)) With {.IconReference = New IconReference(Application.StartupPath & "\haruka.exe", 1)}})
        mainJumpList.Refresh()
      End If
    Next
  End Sub
End Class
