Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports System.Xml

Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Confirmation text that Button1_Click shows before it deletes the open page; only a Yes
    ''' answer goes on to delete it.
    ''' </summary>
    Private pagedelete As String = "このページを削除しますか? 削除したページは元に戻せません。"
    ''' <summary>
    ''' File name that ToolStripMenuItem23_Click joins to the startup folder to find the guide page.
    ''' </summary>
    Private guidepage As String = "Looseleaf ガイドブック.hrk"

#Region "ページのコマンド"
    ''' <summary>
    ''' ページを開いているときだけ、ページのコマンドを使えるようにします。読み取り専用のページは暗号化できません。
    ''' </summary>
    Private Sub ToolStripDropDownButton1_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripDropDownButton1.DropDownOpening, ファイルFToolStripMenuItem.DropDownOpening, 上書き保存SToolStripButton.DropDownOpening
        ' TextBox1 holds the path of the page in the main pane and is emptied when no page is
        ' open, so an empty TextBox1 turns off saving, final-version saving, mailing and printing.
        For Each item As ToolStripItem In New ToolStripItem() {上書き保存SToolStripButton, ノートのコピーを保存SToolStripMenuItem, ToolStripMenuItem13, このノートを最終版として保存ToolStripMenuItem, 電子メールの送信, このページを電子メールで送信MToolStripMenuItem, 印刷PToolStripButton, 印刷RToolStripMenuItem}
            item.Enabled = TextBox1.Text <> ""
        Next
        ' The encryption toggle also needs an editable page; ファイルを開く makes RichTextBox1 read-only
        ' for files with the read-only attribute, so a final-version page can't be encrypted or
        ' decrypted.
        ToolStripMenuItem14.Enabled = TextBox1.Text <> "" AndAlso RichTextBox1.ReadOnly = False
        このページを暗号化EToolStripMenuItem.Enabled = ToolStripMenuItem14.Enabled
        ' Both encryption entries show one label, taken from the menu item.
        ToolStripMenuItem14.Text = このページを暗号化EToolStripMenuItem.Text
    End Sub

    ''' <summary>
    ''' ページのコマンドの前に、メニューを閉じて、開いているページを保存します。
    ''' </summary>
    Private Sub Looseleafメニュー_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStripDropDownButton1.DropDownItemClicked, ファイルFToolStripMenuItem.DropDownItemClicked
        ToolStripDropDownButton1.HideDropDown()
        savefile()
    End Sub

    ''' <summary>
    ''' Writes an empty page to the chosen path and then opens it, so a new page goes through the
    ''' same opening path as an existing file.
    ''' </summary>
    Private Sub 新規作成NToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新規作成NToolStripButton.Click, ノートの新規作成NToolStripMenuItem.Click
        If SaveFileDialog3.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Dim xml As New xmlclass
        xml.createuser = regkey9.GetValue("RegisteredOwner")
        ' The RTF of a freshly made, empty box gives the body of the new page.
        xml.notertf = New lsfrtfboxx.lsfrtfbox().Rtf
        ' A length of 0 matches the empty body; ファイルを開く treats empty decrypted text as a wrong
        ' password only when notelength isn't "0".
        xml.notelength = 0
        xml.group = ""
        ページを書く(SaveFileDialog3.FileName, xml)
        ファイルを開く(SaveFileDialog3.FileName)
    End Sub

    ''' <summary>
    ''' 開くとコピーの保存はサブメニューを持つので、クリックしても DropDownItemClicked が起きず (Mono)、メニューも閉じません。ここで閉じます。
    ''' </summary>
    Private Sub 開くOToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くOToolStripButton.Click, ノートを開くOToolStripMenuItem.Click
        ToolStripDropDownButton1.HideDropDown()
        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ' The open page is saved only after a file has been chosen, so cancelling the dialog
            ' changes nothing.
            savefile()
            ファイルを開く(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Shows the chosen file in the reference pane only; the page in the main pane is neither saved
    ''' nor replaced.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click, 参照して開くRToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            参照ペインに表示(OpenFileDialog1.FileName)
        End If
    End Sub

    ''' <summary>
    ''' FilterIndex selects the output format in ページを書き出す; final is False, so the copy stays
    ''' writable and records the creator and caret position.
    ''' </summary>
    Private Sub 上書き保存SToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 上書き保存SToolStripButton.Click, ノートのコピーを保存SToolStripMenuItem.Click
        ToolStripDropDownButton1.HideDropDown()
        If SaveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            ページを書き出す(SaveFileDialog1.FileName, SaveFileDialog1.FilterIndex, False)
        End If
    End Sub

    ''' <summary>
    ''' このページを最終版として保存します。開いているページを最終版にしたときは、読み取り専用で開き直します。
    ''' </summary>
    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click, このノートを最終版として保存ToolStripMenuItem.Click
        ' The dialog starts with the page's displayed name.
        SaveFileDialog2.FileName = Label1.Text
        If SaveFileDialog2.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ページを書き出す(SaveFileDialog2.FileName, SaveFileDialog2.FilterIndex, True)
        ' Only an exact string match with the open page's path reopens it; reopening reads the new
        ' read-only attribute into RichTextBox1.ReadOnly.
        If SaveFileDialog2.FileName = TextBox1.Text Then
            ファイルを開く(TextBox1.Text)
        End If
    End Sub

    ''' <summary>
    ''' ページにパスワードをかけて暗号化して保存します。暗号化されたページは元に戻します。
    ''' ページの encode を書き換えてから savefile で保存し直します。
    ''' </summary>
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click, このページを暗号化EToolStripMenuItem.Click
        Dim xmlDoc As New XmlDocument
        Try
            ' A file that isn't XML, such as an older RTF or text page, can't carry the encode
            ' flag, so the command quietly does nothing.
            xmlDoc.Load(TextBox1.Text)
        Catch ex As XmlException
            Exit Sub
        End Try
        Dim encode As XmlNode = xmlDoc.DocumentElement.GetElementsByTagName("encode").Item(0)
        ' A password is asked for only when encrypting; it stays in 復号化.TextBox1, which ファイルを開く
        ' also reads and restores as the open page's password.
        If CType(encode.InnerText, Boolean) = False Then
            復号化.TextBox1.Text = ""
            '空のパスワードは DES の弱いキーになり、保存できません。
            If 復号化.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK OrElse 復号化.TextBox1.Text = "" Then Exit Sub
        End If
        ' Flips the flag and writes it in lower case, for example "false" becomes "true"; CType
        ' reads either case back as a Boolean.
        encode.InnerText = (Not CType(encode.InnerText, Boolean)).ToString().ToLower()
        ' filelock holds the page with FileShare.Read, which blocks writers, so the lock is
        ' released before XmlDocument.Save writes the file.
        fileunlock()
        xmlDoc.Save(TextBox1.Text)
        ' savefile then rewrites the page under the new flag state.
        savefile()
        openselect()
    End Sub

    ''' <summary>
    ''' 最終版のページと同じ内容のテキストを保存し、メールソフトを起動します。
    ''' </summary>
    Private Sub 電子メールの送信_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 電子メールの送信.Click, このページを電子メールで送信MToolStripMenuItem.Click
        ' Sends two files: a final-version page and a text copy beside it.
        If SaveFileDialog4.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ページを書き出す(SaveFileDialog4.FileName, 1, True)
        ページを書き出す(Path.ChangeExtension(SaveFileDialog4.FileName, ".txt"), 4, False)
        Try
            ' Only the page name is passed, escaped, as the subject; no file is attached to the
            ' message.
            Process.Start("mailto:?subject=" & Uri.EscapeDataString(Label1.Text))
        Catch ex As System.ComponentModel.Win32Exception
            ' A failure to start the mailto handler arrives as a Win32Exception, and its message
            ' is shown.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub 印刷PToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 印刷PToolStripButton.Click, 印刷RToolStripMenuItem.Click
        ' A new PrintDocument for each job means document_PrintPage is attached exactly once per
        ' document.
        Dim document As New PrintDocument
        document.DocumentName = Label1.Text
        Dim dialog As New PrintDialog
        dialog.Document = document
        If dialog.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ' The text is taken as it stands when printing starts, and printing begins at its first
        ' character; document_PrintPage reads and advances both fields.
        printingText = RichTextBox1.Text
        printingPosition = 0
        AddHandler document.PrintPage, AddressOf document_PrintPage
        document.Print()
    End Sub

    ''' <summary>
    ''' 余白の内側に入るだけの文字を 1 枚に印刷し、残りは次の紙に回します。
    ''' </summary>
    Private Sub document_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim chars, lines As Integer
        ' MeasureString returns in chars how many characters of the rest fit inside the margin
        ' bounds; measuring and drawing use the same typographic format, so the count matches what
        ' is drawn.
        e.Graphics.MeasureString(printingText.Substring(printingPosition), RichTextBox1.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, chars, lines)
        e.Graphics.DrawString(printingText.Substring(printingPosition, chars), RichTextBox1.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        ' Example: 5000 characters with 1800 fitting per sheet prints 0–1799, then 1800–3599, then
        ' 3600–4999, and HasMorePages turns False after the third sheet. Empty text prints one
        ' blank sheet.
        printingPosition += chars
        e.HasMorePages = printingPosition < printingText.Length
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MessageBox.Show(pagedelete, HarukaName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        Dim page As String = TextBox1.Text
        ' The read lock keeps the file open, so it is released before the attributes are changed
        ' and the file is deleted.
        fileunlock()
        '最終版のページは読み取り専用です。
        File.SetAttributes(page, FileAttributes.Normal)
        File.Delete(page)
        TextBox1.Text = ""
        ' Resets the main pane to its no-page state, since TextBox1 is now empty.
        textbox1textclear()
        ' TextBox4 gets a path in the deleted page's folder before explorer runs, as
        ' toolstrip4_placeopen also does.
        TextBox4.Text = page
        ListBox1.Visible = True
        explorer()
    End Sub

    ''' <summary>
    ''' プログラムと一緒にインストールされるガイドブックのページを開きます。
    ''' </summary>
    Private Sub ToolStripMenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem23.Click
        ' The guide is looked for in the startup folder; if the file is missing, an error is shown
        ' and the open page is left as it is.
        Dim guide As String = startup & "\" & guidepage
        If File.Exists(guide) = False Then
            MessageBox.Show(unwtguide, HarukaName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        savefile()
        ファイルを開く(guide)
    End Sub
#End Region

#Region "ページの書き出し"
    ''' <summary>
    ''' このページを、保存ダイアログのフィルター filter の形式で path に書きます。2 は Haruka 2006 の RTF、
    ''' 3 は HTML、4 はテキスト、それ以外は Looseleaf のページです。final のときは最終版として、
    ''' カーソル位置と作成者を記録せずに読み取り専用にします。
    ''' </summary>
    Private Sub ページを書き出す(ByVal path As String, ByVal filter As Integer, ByVal final As Boolean)
        fileunlock()
        Select Case filter
            Case 2
                RichTextBox1.SaveFile(path, RichTextBoxStreamType.RichText)
            Case 3
                ' ConvertToHTML leaves the markup in RichTextBox2, whose text is what gets
                ' written.
                ConvertToHTML()
                File.WriteAllText(path, RichTextBox2.Text, Encoding.UTF8)
            Case 4
                File.WriteAllText(path, RichTextBox1.Text, Encoding.UTF8)
            Case Else
                Dim xml As New xmlclass
                ' A final version keeps an empty creator and the default caret position; only
                ' ordinary saves record the registered owner and SelectionStart.
                xml.createuser = ""
                If final = False Then
                    xml.createuser = regkey9.GetValue("RegisteredOwner")
                    xml.selection = RichTextBox1.SelectionStart
                End If
                xml.notertf = RichTextBox1.Rtf
                ' The stored text length lets ファイルを開く tell a wrong password from a page that is
                ' really empty.
                xml.notelength = RichTextBox1.TextLength
                xml.group = ""
                ページを書く(path, xml)
        End Select
        If final Then
            ' The OR keeps the file's other attributes while adding ReadOnly.
            File.SetAttributes(path, File.GetAttributes(path) Or FileAttributes.ReadOnly)
        End If
        ' The lock goes back on the open page, not on path, which may be a copy; with no page
        ' open, filelock fails and leaves fs as Nothing.
        filelock(TextBox1.Text)
    End Sub

    Private Sub ページを書く(ByVal path As String, ByVal xml As xmlclass)
        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(xmlclass))
        ' FileMode.Create empties an existing file before it is written.
        Using stream As New FileStream(path, FileMode.Create)
            serializer.Serialize(stream, xml)
        End Using
    End Sub
#End Region

End Class
