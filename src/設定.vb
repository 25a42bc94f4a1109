Imports Microsoft.Win32

''' <summary>
''' メインウィンドウが読む設定 (right、openselect、update) をレジストリで変更します。
''' </summary>
Public Class 設定

    Private Sub 設定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Forms.メインウィンドウ.HarukaName & " の設定"
        ' The key must already exist, since OpenSubKey gives Nothing for a missing key. Each box
        ' is checked only when its value is the string "True", as OK_Button_Click writes it, so a
        ' missing value leaves the box unchecked.
        Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", False)
        CheckBox1.Checked = regkey.GetValue("right") = "True"
        CheckBox2.Checked = regkey.GetValue("openselect") = "True"
        CheckBox3.Checked = regkey.GetValue("update") = "True"
        regkey.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The key is opened writable for SetValue, and Boolean.ToString stores "True" or "False".
        Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", True)
        regkey.SetValue("right", CheckBox1.Checked.ToString())
        regkey.SetValue("openselect", CheckBox2.Checked.ToString())
        regkey.SetValue("update", CheckBox3.Checked.ToString())
        regkey.Close()
        ' This runs after the key is written and closed, so the new values are already in the
        ' registry.
        My.Forms.メインウィンドウ.利き手()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Forms.メインウィンドウ.NormalUpdateUser()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        このプログラムについて.ShowDialog(Me)
        このプログラムについて.Dispose()
    End Sub
End Class
