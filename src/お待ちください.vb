''' <summary>
''' 更新の確認中に表示します。
''' </summary>
Public Class お待ちください

    ''' <summary>
    ''' Uses the main window's HarukaName as this form's title.
    ''' </summary>
    Private Sub お待ちください_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Forms.メインウィンドウ.HarukaName
    End Sub
End Class
