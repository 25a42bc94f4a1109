Imports System.IO

''' <summary>
''' Panel1 は検索ボックスの上に重ねて、何を検索するかを表示します。クリックすると検索ボックスに入力できます。
''' </summary>
Public Class 検索文字

    ''' <summary>
    ''' path のページがあるノートブック (フォルダー) を検索することを表示します。
    ''' </summary>
    Public Sub search_res(ByVal path As String)
        ' Taking GetFileName of GetDirectoryName gives the page's folder: C:\notes\work\a.rtf
        ' gives "work を検索".
        Label1.Text = IO.Path.GetFileName(IO.Path.GetDirectoryName(path)) & " を検索"
        ' The overlay is shown only while its parent box is empty, so it never covers typed search
        ' text.
        If Panel1.Parent IsNot Nothing AndAlso Panel1.Parent.Text = "" Then
            Panel1.Show()
        End If
    End Sub

    Private Sub Panel1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.Click, Label1.Click
        ' Hiding the overlay and focusing its parent sends the next keys into the search box.
        Panel1.Hide()
        If Panel1.Parent IsNot Nothing Then
            Panel1.Parent.Focus()
        End If
    End Sub
End Class
