Imports System.Drawing.Imaging

Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 図として保存の保存先を尋ねます。FilterIndex の順に PNG、JPEG、ビットマップで保存します。
    ''' </summary>
    Friend 図の保存 As New SaveFileDialog With {.Filter = "PNG 画像|*.png|JPEG 画像|*.jpg|ビットマップ|*.bmp", .Title = "図として保存", .RestoreDirectory = True}

#Region "クリップボードと元に戻す"
    ''' <summary>
    ''' The toolbar button and the Edit menu item share this handler. The menu item is enabled from
    ''' CanUndo each time the Edit menu opens, so from the menu it only runs when there is something
    ''' to undo.
    ''' </summary>
    Private Sub 元に戻す_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 元に戻す.Click, 元に戻すToolStripMenuItem.Click
        RichTextBox1.Undo()
    End Sub

    ''' <summary>
    ''' This works like undo: the menu item is enabled from CanRedo when the Edit menu opens.
    ''' </summary>
    Private Sub やり直し_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles やり直し.Click, やり直しToolStripMenuItem.Click
        RichTextBox1.Redo()
    End Sub

    ''' <summary>
    ''' Three controls share this handler. The Edit menu enables its item only when there is a
    ''' selection and the box is editable.
    ''' </summary>
    Private Sub 切り取り_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 切り取り.Click, 切り取りToolStripMenuItem.Click, 切り取りUToolStripButton.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub コピー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles コピー.Click, コピーToolStripMenuItem.Click, コピーCToolStripButton.Click
        RichTextBox1.Copy()
    End Sub

    ''' <summary>
    ''' The menu item is enabled only when the clipboard holds text or an image and the box is not
    ''' read-only.
    ''' </summary>
    Private Sub 貼り付け_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 貼り付け.Click, 貼り付けToolStripMenuItem.Click, 貼り付けPToolStripButton.Click
        RichTextBox1.Paste()
    End Sub

    ''' <summary>
    ''' Assigning an empty string removes the selected text without putting it on the clipboard,
    ''' which is what sets Delete apart from Cut. It is enabled under exactly the same conditions as
    ''' Cut.
    ''' </summary>
    Private Sub 削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除ToolStripMenuItem.Click
        RichTextBox1.SelectedText = ""
    End Sub

    Private Sub すべて選択ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles すべて選択ToolStripMenuItem.Click
        RichTextBox1.SelectAll()
    End Sub

    ''' <summary>
    ''' Enablement is recomputed each time the menu drops down. Delete copies Cut's state, so it
    ''' must stay after the Cut line; if the two were reversed, Delete would get the state left over
    ''' from the previous opening.
    ''' </summary>
    Private Sub 編集EToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles 編集EToolStripMenuItem.DropDownOpening
        元に戻すToolStripMenuItem.Enabled = RichTextBox1.CanUndo
        やり直しToolStripMenuItem.Enabled = RichTextBox1.CanRedo
        コピーToolStripMenuItem.Enabled = RichTextBox1.SelectionLength > 0
        切り取りToolStripMenuItem.Enabled = RichTextBox1.SelectionLength > 0 And Not RichTextBox1.ReadOnly
        削除ToolStripMenuItem.Enabled = 切り取りToolStripMenuItem.Enabled
        貼り付けToolStripMenuItem.Enabled = (Clipboard.ContainsText() Or Clipboard.ContainsImage()) And Not RichTextBox1.ReadOnly
    End Sub
#End Region

#Region "文字の書式"
    ''' <summary>
    ''' The four style buttons share this handler, and the sender picks the FontStyle flag. Any
    ''' sender other than the three checked below keeps Bold.
    ''' </summary>
    Private Sub 太字_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 太字.Click, 斜体.Click, 下線.Click, 取り消し線.Click
        Dim style As FontStyle = FontStyle.Bold
        If sender Is 斜体 Then style = FontStyle.Italic
        If sender Is 下線 Then style = FontStyle.Underline
        If sender Is 取り消し線 Then style = FontStyle.Strikeout
        'Mono は書式の違う文字にまたがる選択の SelectionFont を Nothing にするので、一文字ずつ見て、すべてがその書式のときに外します。
        Dim add As Boolean = False
        書式の変更(Function(font)
                   ' In the first pass the lambda only inspects each character and hands back its
                   ' own font. OrElse keeps add at True once any character lacks the flag.
                   ' Example: in "ab" with only a bold, add becomes True and the second pass bolds
                   ' both; with both bold, add stays False and the second pass removes bold from
                   ' both.
                   add = add OrElse (font.Style And style) = 0
                   Return font
               End Function)
        書式の変更(Function(font) New Font(font, If(add, font.Style Or style, font.Style And Not style)))
    End Sub

    ''' <summary>
    ''' 選択された文字のフォントを一文字ずつ change で変えます。書体や大きさの違う文字が混じっていても、
    ''' それぞれを保ちます。選択がないときはカーソルの位置の書式を変えます。
    ''' </summary>
    Private Sub 書式の変更(ByVal change As Func(Of Font, Font))
        ' start and length are kept because Select inside the loop overwrites the selection; they
        ' are restored at the end.
        Dim start As Integer = RichTextBox1.SelectionStart
        Dim length As Integer = RichTextBox1.SelectionLength
        ' Math.Max forces at least one pass. With length 0 the loop runs once for i = start and
        ' Select is skipped, so the change goes to the caret's insertion font. Example: start 3
        ' and length 4 give i = 3 to 6, one character each.
        For i As Integer = start To start + Math.Max(length, 1) - 1
            If length > 0 Then RichTextBox1.Select(i, 1)
            ' Each character gets a new font built from its own current one, so mixed families and
            ' sizes keep their own values instead of being flattened into one font.
            RichTextBox1.SelectionFont = change(RichTextBox1.SelectionFont)
        Next
        ' This puts back the user's original selection, which the per-character Select calls
        ' replaced. With length 0 it returns the caret to start.
        RichTextBox1.Select(start, length)
    End Sub

    Private Sub 上付き_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 上付き.Click, 下付き.Click
        ' 5 raises the text for superscript and -5 lowers it for subscript.
        Dim offset As Integer = If(sender Is 上付き, 5, -5)
        ' Clicking the button whose offset is already applied resets it to 0, and clicking the
        ' other button switches directly. Example: if the offset is 5 and 下付き is clicked, it
        ' becomes -5; clicking 下付き again gives 0.
        RichTextBox1.SelectionCharOffset = If(RichTextBox1.SelectionCharOffset = offset, 0, offset)
    End Sub

    Private Sub フォント色の設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フォント色の設定.Click
        ' The color is applied only when the dialog is confirmed; Cancel leaves the selection
        ' unchanged.
        If ColorDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            RichTextBox1.SelectionColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub マーカー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles マーカー.Click
        ' If the selection's background is already yellow it goes back to the box's own BackColor;
        ' otherwise it turns yellow.
        RichTextBox1.SelectionBackColor = If(RichTextBox1.SelectionBackColor = Color.Yellow, RichTextBox1.BackColor, Color.Yellow)
    End Sub

    ''' <summary>
    ''' 書体の一覧と大きさの一覧で選んだものを、選択された文字に設定します。
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged, ToolStripComboBox2.SelectedIndexChanged
        ' Both combo boxes share this handler. SelectedItem is Nothing when nothing is picked from
        ' the list, and then nothing changes; a typed size goes through the KeyDown handler
        ' instead.
        Dim picked As String = CStr(CType(sender, ToolStripComboBox).SelectedItem)
        If picked Is Nothing Then Exit Sub
        ' The font list swaps the family and keeps each character's size and style. The size list
        ' keeps family and style, and its items must be text that CSng can convert, such as
        ' "10.5".
        If sender Is ToolStripComboBox1 Then
            書式の変更(Function(font) New Font(picked, font.Size, font.Style))
        Else
            書式の変更(Function(font) New Font(font.FontFamily, CSng(picked), font.Style))
        End If
    End Sub

    Private Sub ToolStripComboBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripComboBox2.KeyDown
        Dim size As Single
        ' Enter applies a size typed into the box. TryParse and the positive check drop anything
        ' else: "12" applies 12 points, while "abc", "0" or "-3" change nothing.
        If e.KeyCode = Keys.Enter AndAlso Single.TryParse(ToolStripComboBox2.Text, size) AndAlso size > 0 Then
            書式の変更(Function(font) New Font(font.FontFamily, size, font.Style))
        End If
    End Sub
#End Region

#Region "段落"
    Private Sub 箇条書き_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 箇条書き.Click
        RichTextBox1.SelectionBullet = Not RichTextBox1.SelectionBullet
    End Sub

    ''' <summary>
    ''' ToolStripTextBox1 の値 (ピクセル) を、インデントは左の余白に、RightIndent は右の余白にします。
    ''' </summary>
    Private Sub インデント_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles インデント.Click, RightIndentToolstripButton.Click
        Dim amount As Integer
        ' Text that is not a whole number, including an empty box, leaves the indent unchanged.
        If Integer.TryParse(ToolStripTextBox1.Text, amount) = False Then Exit Sub
        ' Any sender other than インデント is the right-indent button, so the same number sets the
        ' right margin instead.
        If sender Is インデント Then
            RichTextBox1.SelectionIndent = amount
        Else
            RichTextBox1.SelectionRightIndent = amount
        End If
    End Sub

    Private Sub インデントの解除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles インデントの解除.Click
        ' Only the left indent is cleared; a right indent set by the other button stays.
        RichTextBox1.SelectionIndent = 0
    End Sub

    ''' <summary>
    ''' The three alignment buttons share this handler. Any sender other than center or right sets
    ''' Left.
    ''' </summary>
    Private Sub 左揃え_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 左揃え.Click, 中央揃え.Click, 右揃え.Click
        If sender Is 中央揃え Then
            RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
        ElseIf sender Is 右揃え Then
            RichTextBox1.SelectionAlignment = HorizontalAlignment.Right
        Else
            RichTextBox1.SelectionAlignment = HorizontalAlignment.Left
        End If
    End Sub
#End Region

#Region "挿入"
    Private Sub 画像PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 画像PToolStripMenuItem.Click
        ' The filter is set on every call because OpenFileDialog2 is shared with the
        ' file-insertion handler, which puts its own filter on it.
        OpenFileDialog2.Filter = "画像ファイル|*.png;*.jpg;*.jpeg;*.gif;*.bmp|すべてのファイル|*.*"
        If OpenFileDialog2.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            ' The picture goes in by way of the clipboard, so whatever the user had copied is
            ' replaced by it. A file that cannot be loaded as an image throws, and the shared
            ' open-error message is shown.
            Clipboard.SetImage(Image.FromFile(OpenFileDialog2.FileName))
            RichTextBox1.Paste(DataFormats.GetFormat(DataFormats.Bitmap))
        Catch ex As Exception
            MessageBox.Show(fileopenalart, HarukaName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' ほかのページ、RTF やテキストのファイルの内容をカーソルの位置に挿入します。暗号化されたページは挿入しません。
    ''' </summary>
    Private Sub ファイルFToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ファイルFToolStripMenuItem1.Click
        ' This replaces the filter left by the image handler, since both handlers use the same
        ' dialog.
        OpenFileDialog2.Filter = "Daldeza Looseleafノート|*.hrk|リッチテキスト|*.rtf|テキストファイル|*.txt|すべてのファイル|*.*"
        If OpenFileDialog2.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ' The file is read into a separate box so the note being edited is not disturbed. Using
        ' disposes that box even if reading fails.
        Using box As New lsfrtfboxx.lsfrtfbox
            Try
                ' The content is inserted only when ページを読む returns True; its RTF then replaces the
                ' current selection in the note.
                If ページを読む(OpenFileDialog2.FileName, box) Then RichTextBox1.SelectedRtf = box.Rtf
            Catch ex As Exception
                MessageBox.Show(fileopenalart, HarukaName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using
    End Sub

    Private Sub 日付と時刻TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 日付と時刻TToolStripMenuItem.Click
        ' The selection is replaced with the current date and time in the current culture's
        ' default format.
        RichTextBox1.SelectedText = DateTime.Now.ToString()
    End Sub
#End Region

#Region "表示"
    Private Sub AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AToolStripMenuItem.Click, BToolStripMenuItem.Click, CToolStripMenuItem.Click, DToolStripMenuItem.Click, EToolStripMenuItem.Click, FToolStripMenuItem.Click, GToolStripMenuItem.Click, HToolStripMenuItem.Click, IToolStripMenuItem.Click
        ' Nine zoom items share this handler. Val reads the leading number of the item text, so an
        ' item reading "150%" gives 150 / 100 = 1.5; the factor is also stored in notezoom.
        notezoom = CSng(Val(CType(sender, ToolStripMenuItem).Text) / 100)
        RichTextBox1.ZoomFactor = notezoom
    End Sub

    Private Sub 拡縮ZToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles 拡縮ZToolStripMenuItem.DropDownOpening
        For Each item As ToolStripMenuItem In 拡縮ZToolStripMenuItem.DropDownItems
            ' The item whose text gives the current ZoomFactor by the same Val / 100 rule is
            ' checked. Each drop-down entry is cast to ToolStripMenuItem, so the list must hold
            ' only menu items.
            item.Checked = CSng(Val(item.Text) / 100) = RichTextBox1.ZoomFactor
        Next
    End Sub

    ''' <summary>
    ''' エクスプローラペインを畳んでノートに幅を譲り、もう一度押すと戻します。
    ''' </summary>
    Private Sub ノートの領域を拡大_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ノートの領域を拡大.Click, ノートの領域を拡大NToolStripMenuItem.Click
        ノートの領域を拡大.Checked = Not ノートの領域を拡大.Checked
        エクスプローラペインを畳む(ノートの領域を拡大.Checked)
    End Sub

    ''' <summary>
    ''' エクスプローラペイン (SubPain) のある側を畳むか開きます。利き手によって Panel1 か Panel2 です。
    ''' </summary>
    Private Sub エクスプローラペインを畳む(ByVal collapse As Boolean)
        ' The panel to collapse follows SubPain's current parent. プロダクトID監査_Tick moves SubPain
        ' according to the registry setting, so the side is worked out on every call.
        If SubPain.Parent Is SplitContainer1.Panel1 Then
            SplitContainer1.Panel1Collapsed = collapse
        Else
            SplitContainer1.Panel2Collapsed = collapse
        End If
    End Sub

    ''' <summary>
    ''' The click handler flips only the toolbar button's Checked, so the menu copy is synced from
    ''' it when the menu opens.
    ''' </summary>
    Private Sub 表示ToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles 表示ToolStripMenuItem.DropDownOpening
        ノートの領域を拡大NToolStripMenuItem.Checked = ノートの領域を拡大.Checked
    End Sub

    Private Sub 図として保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 図として保存ToolStripMenuItem.Click
        図の保存.FileName = Label1.Text
        If 図の保存.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ' The bitmap is the box's own size and DrawToBitmap fills all of it; Using disposes it
        ' after saving.
        Using picture As New Bitmap(RichTextBox1.Width, RichTextBox1.Height)
            RichTextBox1.DrawToBitmap(picture, New Rectangle(0, 0, picture.Width, picture.Height))
            ' FilterIndex is 1-based, so subtracting 1 indexes the format array in the same order
            ' as the dialog's filter: 1 gives PNG, 2 gives JPEG and 3 gives BMP. The extension
            ' typed into the file name does not choose the format.
            picture.Save(図の保存.FileName, {ImageFormat.Png, ImageFormat.Jpeg, ImageFormat.Bmp}(図の保存.FilterIndex - 1))
        End Using
    End Sub
#End Region

#Region "ノート"
    Private Sub RichTextBox1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Try
            ' The link text is handed to the shell, which opens it with whatever is registered for
            ' it.
            Process.Start(e.LinkText)
        Catch ex As System.ComponentModel.Win32Exception
            ' A Win32Exception, such as when nothing can open the link, is shown as a message;
            ' other exception types are not caught here.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 書き込むたびに自動保存 (Timer3) の秒数を数え直し、書き込みの途中では保存しません。
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        ' Any edit resets the counter that Timer3_Tick counts up, and the autosave fires only once
        ' the counter reaches 20 with no edit in between.
        timer3count = 0
    End Sub
#End Region

End Class
