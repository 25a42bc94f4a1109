''' <summary>
''' Shows the assembly version with a starting message on load, and holds the public waitformres
''' flag.
''' </summary>
Public NotInheritable Class スプラッシュスクリーン

    ''' <summary>
    ''' 初回起動時の初期設定 (WaitForm) が成功したかどうか。WaitForm が設定します。
    ''' </summary>
    Public waitformres As Boolean

    Private Sub スプラッシュスクリーン_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "Version " & My.Application.Info.Version.ToString() & vbCrLf & "起動しています..."
    End Sub
End Class
