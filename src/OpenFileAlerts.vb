''' <summary>
''' Alert dialog shown before a file is opened: OK and Cancel close the form with the matching
''' DialogResult for the caller to read, and the link label shows guidance text in a tooltip on
''' click or hover.
''' </summary>
Public Class OpenFileAlerts
    ''' <summary>
    ''' Japanese guidance text, split into three tooltip lines by vbCrLf; both link handlers show
    ''' it.
    ''' </summary>
    Public tooltip1text = "参照ペインをお使いください。参照ペインで表示するにはエクスプローラペイン上において" & vbCrLf & "キーボードの「Ctrl」キーをクリックしながらページを選択するか、Looseleafメニューの" & vbCrLf & "「参照して開く」を選択してください。"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult before Close makes ShowDialog return OK to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub ReadOnly_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ToolTip1.ShowAlways = True
        ' 30000 ms keeps the three-line text up for 30 seconds, and ShowAlways lets it appear even
        ' when the form is inactive.
        ToolTip1.AutoPopDelay = 30000
        ToolTip1.Show(tooltip1text, LinkLabel1)
    End Sub
    Private Sub LinkLabel1_MouseHover(sender As Object, e As EventArgs) Handles LinkLabel1.MouseHover
        ToolTip1.ShowAlways = True
        ToolTip1.AutoPopDelay = 30000
        ToolTip1.Show(tooltip1text, LinkLabel1)
    End Sub

    Private Sub OpenFileAlerts_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
