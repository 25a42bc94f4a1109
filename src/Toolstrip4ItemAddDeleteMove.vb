Imports Microsoft.Win32

''' <summary>
''' 場所 (レジストリの sidebar0 から sidebar100) を追加、削除、移動します。
''' </summary>
Public Class Toolstrip4ItemAddDeleteMove

    ''' <summary>
    ''' Reads sidebar0 to sidebar100 in index order and skips missing names, so any gaps in the
    ''' registry close up in the list.
    ''' </summary>
    Private Sub Toolstrip4ItemAddDeleteMove_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Toolstrip4Key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", False)
        ListBox1.Items.Clear()
        For count As Integer = 0 To 100
            Dim place As Object = Toolstrip4Key.GetValue("sidebar" & CStr(count))
            If place IsNot Nothing Then
                ListBox1.Items.Add(place)
            End If
        Next
        Toolstrip4Key.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The list is capped at 101 entries, one for each value name OK_Button_Click can write.
        ' The folder dialog still opens when the list is full.
        If FolderBrowserDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK AndAlso ListBox1.Items.Count < 101 Then
            ListBox1.Items.Add(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ListBox1.SelectedIndex >= 0 Then
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Button3 moves the selection up and Button4 moves it down. With no selection or at either end
    ''' it does nothing, e.g. index 0 with Button3 gives target -1 and exits.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button4.Click
        Dim index As Integer = ListBox1.SelectedIndex
        Dim target As Integer = If(sender Is Button3, index - 1, index + 1)
        If index < 0 OrElse target < 0 OrElse target >= ListBox1.Items.Count Then Exit Sub
        Dim place As Object = ListBox1.Items(index)
        ListBox1.Items.RemoveAt(index)
        ListBox1.Items.Insert(target, place)
        ' Reselecting the moved item lets repeated clicks keep moving it.
        ListBox1.SelectedIndex = target
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim Toolstrip4Key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", True)
        For count As Integer = 0 To 100
            ' All 101 names are deleted first, ignoring missing ones, so old values past the new
            ' count do not remain. The list is then written back from sidebar0 with no gaps.
            Toolstrip4Key.DeleteValue("sidebar" & CStr(count), False)
        Next
        For count As Integer = 0 To ListBox1.Items.Count - 1
            Toolstrip4Key.SetValue("sidebar" & CStr(count), ListBox1.Items(count))
        Next
        Toolstrip4Key.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
