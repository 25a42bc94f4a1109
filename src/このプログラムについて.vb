''' <summary>
''' このプログラムの名前とバージョンを表示します。
''' </summary>
Public Class このプログラムについて

    ''' <summary>
    ''' Both the title and the label are read from main-window fields when the form loads.
    ''' </summary>
    Private Sub このプログラムについて_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Forms.メインウィンドウ.HarukaName & " について"
        Label1.Text = My.Forms.メインウィンドウ.HarukaNamewithcodename
    End Sub
End Class
