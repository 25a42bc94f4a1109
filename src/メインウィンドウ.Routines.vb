Option Compare Text

Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.Win32
Imports System.Xml
Imports System.Web.HttpUtility

Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When no page is open, the window is reset to its empty state and notnote.Panel3 is placed in
    ''' the layout. Painting is suspended throughout, and it is resumed here only when startup is
    ''' not running.
    ''' </summary>
    Private Sub textbox1textclear()
        fileunlock()
        ' WM_SETREDRAW with false stops these containers from painting while many controls change.
        ' It must be sent with true again, or they stay frozen.
        SendMessage(Panel1.Handle, WM_SETREDRAW, Win32False, 0)
        SendMessage(SplitContainer1.Handle, WM_SETREDRAW, Win32False, 0)
        If TextBox1.Text = "" Then
            SplitContainer1.Visible = False
            ToolStripSplitButton2.Enabled = False
            Text = HarukaName
            Label1.Text = ""
            Label3.Text = ""

            ListBox1.Visible = False
            Dim rk As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", False)
            ' The registry value is compared as a string, and Option Compare Text makes the test
            ' ignore case. With "right" set, the placeholder goes into the left panel and SubPain
            ' is hidden; otherwise it sits inside the note box.
            If rk.GetValue("right") = "True" Then
                SubPain.Hide()
                SplitContainer1.Panel1.Controls.Add(notnote.Panel3)
            Else
                RichTextBox1.Controls.Add(notnote.Panel3)
            End If
            rk.Close()
            notnote.Panel3.Show()
            notnote.Panel3.UseWaitCursor = False
            RichTextBox1.Modified = False
            notnote.Panel3.Cursor = Cursors.Arrow
            ToolStrip2.Enabled = False
            TextBox4.Text = ""
            Panel4.Visible = False
            編集EToolStripMenuItem.Enabled = False
            SplitContainer1.Visible = True
            RichTextBox1.ContextMenuStrip = Nothing
        End If
        ' During bootup painting stays off. Otherwise redraw is switched back on, and Refresh
        ' repaints, because WM_SETREDRAW alone does not trigger a repaint.
        If 起動中 = False Then
            SendMessage(Panel1.Handle, WM_SETREDRAW, Win32True, 0)
            SendMessage(SplitContainer1.Handle, WM_SETREDRAW, Win32True, 0)
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Help is tried in three places, each only after the one before has thrown: the path recorded
    ''' under HKEY_LOCAL_MACHINE, a folder beside the program's parent folder, and then a web page.
    ''' </summary>
    Private Sub OpenHelp()
        Try
            Dim regkey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\DALDEZA\Help Center", False)
            Dim installpath As Object = regkey.GetValue("Path")
            regkey.Close()
            Process.Start(installpath & "\help center.exe ", "-haruka07")
        Catch ex As Exception
            ' GetDirectoryName of the startup path is its parent folder. For example, C:\A\B
            ' becomes C:\A, so the program looked for is C:\A\help center\help center.exe.
            Dim storedir As String = Path.GetDirectoryName(Application.StartupPath)
            Dim helpfilepath As String = storedir & "\help center\help center.exe"
            Try
                Process.Start(helpfilepath, "-haruka07")
            Catch ex2 As Exception
                Dim webfilepath As String = "http://help.example/manual/help_self.html"
                Try
                    Process.Start(webfilepath)
                Catch ex1 As System.ComponentModel.Win32Exception When ex1.ErrorCode = -2147467259
                    MessageBox.Show(ex1.Message)
                Catch ex3 As System.ComponentModel.Win32Exception
                    MessageBox.Show(ex3.Message)
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' This does nothing while the reference pane is already collapsed.
    ''' </summary>
    Private Sub sanshoclose()
        If SplitContainer2.Panel2Collapsed = False Then
            ' A minimum size of 0 lets the splitter reach the bottom edge; it is set back to 25
            ' after collapsing.
            SplitContainer2.Panel2MinSize = 0
            Dim currentY As Integer = SplitContainer2.SplitterDistance '指定したコントロールの位置および高さXXを取得する
            Dim targetY As Integer = Me.Height
            Dim vel As Object = 1
            Dim i As Integer
            ' VB evaluates Step once, when the loop starts, so the step stays 2 even though vel
            ' grows. For example, going from 300 to 600 runs the body 151 times.
            For i = currentY To targetY Step 2 * vel
                SplitContainer2.SplitterDistance = Me.Height
                ' Update repaints at once on each pass, so the splitter's move is drawn instead of
                ' being merged into one final paint.
                SplitContainer2.Update()
                vel += 1
            Next
            SplitContainer2.Panel2Collapsed = True
            RichTextBox4.Clear()
            SplitContainer2.Panel2MinSize = 25
            ' An empty TextBox2 means that no reference page is open, which FileStreamTimer
            ' checks.
            TextBox2.Text = ""
            ' Unchecking runs Sansho_Sync_CheckedChanged, which disables Timer2.
            Sansho_Sync.Checked = False
        End If
    End Sub

    Public Sub NormalUpdateUser()
        お待ちください.Show()
        お待ちください.Refresh()
        ' A second call while the check is running cancels it and closes the wait window instead
        ' of starting another run.
        If 手動更新.IsBusy Then
            手動更新.CancelAsync()
            お待ちください.Close()
        Else
            手動更新.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' The note's RTF is copied into RichTextBox2, and the copy is walked one character at a time
    ''' to build HTML. A span opens whenever the font, size or color changes, and b/i tags follow
    ''' bold and italic. The finished HTML replaces RichTextBox2's content as plain text.
    ''' </summary>
    Sub ConvertToHTML()

        Dim fontbold As Boolean
        Dim fontitalic As Boolean

        Dim texts As String = Me.Text
        Me.Text &= " (HTMLに変換中です...)"
        RichTextBox2.Rtf = RichTextBox1.Rtf

        Dim i As Object = 0
        ' The loop goes up to TextLength. At that index Select picks nothing and SelectedText is
        ' "", so no replacement happens. Swapping one character for one keeps every index valid.
        Do
            RichTextBox2.Select(i, 1)
            If RichTextBox2.SelectedText = Chr(32) Then
                RichTextBox2.SelectedText = ChrW(160) '書き出すときに &#160; になります。
            End If
            ' DoEvents keeps the window responsive during the character-by-character walk.
            Application.DoEvents()
            i += 1
        Loop Until i > RichTextBox2.TextLength

        ' An empty note gives no HTML; only the window title is restored.
        If RichTextBox2.Text.Length() = 0 Then
            Me.Text = texts
            Exit Sub
        End If

        Dim strTarget As String
        Dim strFontName As String
        Dim intFontSize As Single
        Dim strFontColor As String
        Dim i_s As Long
        Dim i_e As Long
        i_e = RichTextBox2.TextLength
        i_s = 0
        Dim i2 As Integer

        Dim i2_s As String
        Dim htmlt As String

        Dim intCurrentCnt As Integer
        Dim newcolor As Color


        ' The first character's formatting opens the first span. That character is written before
        ' the loop, so the loop starts at i2 = 2, which is index 1.
        RichTextBox2.Select(0, 1)
        htmlt = "<html><meta name=GENERATOR content=" & HarukaName & "><title>" & HtmlEncode(Label1.Text) & "</title><body><span style=font-family:" & Me.Label1.Font.FontFamily.Name & ";font-size:" & Me.Label1.Font.Size & "pt;>" & HtmlEncode(Me.Label1.Text) & "</span><br>"


        fontbold = RichTextBox2.SelectionFont.Bold
        fontitalic = RichTextBox2.SelectionFont.Italic
        strFontName = RichTextBox2.SelectionFont.FontFamily.Name
        intFontSize = RichTextBox2.SelectionFont.Size
        newcolor = RichTextBox2.SelectionColor
        ' The color is written as #RRGGBB. For example, R=255, G=0, B=128 gives "#FF0080".
        strFontColor = String.Format("#{0:X2}{1:X2}{2:X2}", newcolor.R, newcolor.G, newcolor.B)
        htmlt &= "<span style=""font-family: " & strFontName & "; font-size: " & intFontSize & "pt; color: " & strFontColor & """>"

        If (fontbold = True) Then
            htmlt &= "<b>"
        End If
        If (fontitalic = True) Then
            htmlt &= "<i>"
        End If

        htmlt &= HtmlEncode(RichTextBox2.Text.Substring(0, 1))

        i2_s = 0
        For i2 = 2 To RichTextBox2.Text.Length

            ' 処理
            Application.DoEvents()
            Me.Text = texts & " (HTMLに変換中です... " & RichTextBox2.TextLength & " 文字中 " & i2_s & " 文字を変換しました。)"

            ' This is read before Select moves on, so strFontColor holds the previous character's
            ' color, which the test at 468 compares against.
            newcolor = RichTextBox2.SelectionColor
            strFontColor = String.Format("#{0:X2}{1:X2}{2:X2}", newcolor.R, newcolor.G, newcolor.B)

            RichTextBox2.Select(i2 - 1, 1)
            ' A line feed adds "<br>", and "</li>" when the line is bulleted; the line feed itself
            ' is still encoded at 491.
            If RichTextBox2.Text.Substring(i2 - 1, 1) = Convert.ToChar(10) Then
                If RichTextBox2.SelectionBullet = True Then
                    htmlt &= "</li>"
                End If
                htmlt &= "<br>"
            End If

            '現在処理中のカウントを表示条件に一致しているか
            Dim newcolor1 As Object = RichTextBox2.SelectionColor
            ' Or evaluates every operand. A difference in any one of font name, size or color
            ' closes the current span and opens one with the new values.
            If RichTextBox2.SelectionFont.FontFamily.Name <> strFontName Or _
            RichTextBox2.SelectionFont.Size <> intFontSize Or _
            strFontColor <> String.Format("#{0:X2}{1:X2}{2:X2}", newcolor1.R, newcolor1.G, newcolor1.B) Then

                htmlt &= "</span><span style=""font-family: " & RichTextBox2.SelectionFont.FontFamily.Name & "; font-size: " & RichTextBox2.SelectionFont.Size & "pt; color: " & String.Format("#{0:X2}{1:X2}{2:X2}", newcolor1.R, newcolor1.G, newcolor1.B) & """>"
            End If

            If RichTextBox2.SelectionFont.Bold <> fontbold Then
                If RichTextBox2.SelectionFont.Bold = False Then
                    htmlt &= "</b>"
                Else
                    htmlt &= "<b>"
                End If
            End If

            If RichTextBox2.SelectionFont.Italic <> fontitalic Then
                If RichTextBox2.SelectionFont.Italic = False Then
                    htmlt &= "</i>"
                Else
                    htmlt &= "<i>"
                End If
            End If

            ' Mid counts from 1, so Mid(text, i2, 1) is the same character as Select(i2 - 1, 1).
            htmlt &= HtmlEncode(Mid(RichTextBox2.Text, i2, 1))
            strFontColor = RichTextBox2.SelectionColor.ToKnownColor()
            fontbold = RichTextBox2.SelectionFont.Bold
            fontitalic = RichTextBox2.SelectionFont.Italic
            strFontName = RichTextBox2.SelectionFont.FontFamily.Name
            intFontSize = RichTextBox2.SelectionFont.Size

            i2_s = i2_s + 1
        Next
        ' Any bold or italic still open at the end is closed before the span and the document.
        If (fontbold = True) Then
            htmlt &= "</b>"
        End If
        If (fontitalic = True) Then
            htmlt &= "</i>"
        End If
        htmlt &= "</span></body></html>"

        RichTextBox2.Select(i_s, CType(i_e, Integer))
        RichTextBox2.Clear()
        RichTextBox2.Text = htmlt
        Me.Text = texts
    End Sub

    Public Sub 復号()
        fileunlock()
        ' The page is unlocked before XmlDocument.Load opens it, and it is locked again at the end
        ' whether or not decryption succeeded.
        Dim xmlDoc As New XmlDocument '作成
        xmlDoc.Load(TextBox1.Text)
        Dim root As XmlElement = xmlDoc.DocumentElement
        Dim nodeList As XmlNodeList = root.GetElementsByTagName("notertf")
        Dim nodeList2 As XmlNodeList = root.GetElementsByTagName("encode")

        Do
            Try
                Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
                Dim pass As Byte() = System.Text.Encoding.UTF8.GetBytes(復号化.TextBox1.Text)
                ' The key and IV are both built from the password bytes typed in the 復号化 form,
                ' sized to the provider's key and IV lengths.
                des.Key = ResizeBytesArray(pass, des.Key.Length)
                des.IV = ResizeBytesArray(pass, des.IV.Length)

                '復号化する文字列
                Dim s As String = nodeList.Item(0).InnerText
                'Base64で文字列をバイト型配列に変換
                Dim bs As Byte() = Convert.FromBase64String(s)

                '出力ストリーム
                Dim inMemory As New System.IO.MemoryStream(bs)
                'CryptoStreamオブジェクトの作成
                Dim encStream As New System.Security.Cryptography.CryptoStream(inMemory, _
                    des.CreateDecryptor(), _
                    System.Security.Cryptography.CryptoStreamMode.Read)
                '読み込む
                Dim sr As New System.IO.StreamReader(encStream, System.Text.Encoding.UTF8)
                Dim result As String = sr.ReadToEnd()

                sr.Close()
                encStream.Close()
                inMemory.Close()
                ' The note is replaced only after the whole stream has been read. On any exception
                ' the catch leaves the loop and RichTextBox1 keeps its previous content.
                RichTextBox1.Rtf = result
            Catch ex As Exception
                Exit Do
            End Try
            ' The Do loop runs once; Exit Do on both paths gives it a single exit point.
            Exit Do
        Loop
        filelock(TextBox1.Text)
    End Sub

    Public Sub explorer()
        SendMessage(ListBox1.Handle, WM_SETREDRAW, Win32False, 0)
        ListBox1.Items.Clear()

        ' With no folder path, the list gets only the trailing listspace.
        If TextBox4.Text = "" Then
        Else
            検索文字.search_res(TextBox4.Text)
            Dim intUserCount As Integer = 0
            ' The folder is taken from TextBox4's path. For example, C:\notes\a.hrk gives
            ' C:\notes.
            Dim files() As String = System.IO.Directory.GetFiles( _
            System.IO.Path.GetDirectoryName(TextBox4.Text))
            For Each filename As String In files
                ' ToLower makes the count include ".HRK" files as well.
                If System.IO.Path.GetExtension(filename).ToLower = ".hrk" Then
                    intUserCount = intUserCount + 1
                End If
            Next
            TextBox3.Text = intUserCount

            ToolStripSplitButton1.DropDownItems.Clear()
            Try
                Dim folders() As String = System.IO.Directory.GetDirectories(System.IO.Path.GetDirectoryName(TextBox4.Text))
                For Each ffi As String In folders
                    Dim dir2 As New ToolStripMenuItem
                    dir2.Text = System.IO.Path.GetFileName(ffi)
                    ' Name keeps the full folder path, while Text shows only the last part.
                    dir2.Name = ffi
                    dir2.Image = My.Resources.foldericon
                    dir2.TextImageRelation = TextImageRelation.ImageBeforeText
                    ToolStripSplitButton1.DropDownItems.Add(dir2)
                Next
            Catch ex As Exception
            End Try

            Try
                Dim lngFileCount As Integer = 0
                Dim files2() As String = System.IO.Directory.GetFiles( _
                System.IO.Path.GetDirectoryName(TextBox4.Text))
                For Each file2 As String In files2
                    If System.IO.Path.GetExtension(file2).ToLower = ".hrk" Then
                        ' TextBox4 ends up as the last .hrk file's path. It stays in the same
                        ' folder, so later GetDirectoryName calls still give this folder.
                        TextBox4.Text = file2
                        ListBox1.Items.Add(file2)
                    End If
                Next
                If ListBox1.Items.Count = 0 Then
                    ListBox1.Items.Add(nonhrk)

                End If
                RichTextBox2.Clear()
            Catch exIO As IO.IOException
                MessageBox.Show(diropenalart, HarukaName)
            End Try
        End If
        ' listspace is always added last, whether or not a folder was listed.
        ListBox1.Items.Add(listspace)
        SendMessage(ListBox1.Handle, WM_SETREDRAW, Win32True, 0)
        ListBox1.Invalidate()
    End Sub

    Public Sub openselect()
        Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", False)


        ' The registry value is converted for the comparison with False, so a stored "False" sends
        ' the caret to the start before the page's own position is read.
        If regkey.GetValue("openselect") = False Then
            RichTextBox1.SelectionStart = 0
        End If
        'XMLファイルを開く
        Try
            Dim xmlDoc As New XmlDocument '作成
            xmlDoc.Load(TextBox1.Text)
            Dim root As XmlElement = xmlDoc.DocumentElement

            Dim nodeList As XmlNodeList = root.GetElementsByTagName("selection") '値取得

            ' The encryption menu caption is updated only for pages that have a selection element;
            ' other pages keep the caption from before.
            If nodeList.Count > 0 Then
                Dim nodeList2 As XmlNodeList = root.GetElementsByTagName("encode") '暗号化状態
                If nodeList2.Count = 0 Then
                    このページを暗号化EToolStripMenuItem.Text = "このページを暗号化(&E)"
                Else
                    ' CType turns the element text, "True" or "False", into a Boolean; any other
                    ' text throws, and the empty catch swallows it.
                    If CType(nodeList2.Item(0).InnerText, Boolean) = True Then
                        このページを暗号化EToolStripMenuItem.Text = "このページの暗号化を解除(&E)"
                    Else
                        このページを暗号化EToolStripMenuItem.Text = "このページを暗号化(&E)"
                    End If
                End If

                ' The caret goes to the position saved in the page only when openselect is not
                ' False.
                If regkey.GetValue("openselect") <> False Then RichTextBox1.SelectionStart = CInt(nodeList.Item(0).InnerText)
            End If
        Catch ex As Exception

        End Try
        regkey.Close()
    End Sub

    ''' <summary>
    ''' 起動中 stays True throughout, so textbox1textclear leaves painting suspended until bootup has
    ''' finished.
    ''' </summary>
    Private Sub bootup()
        起動中 = True
        検索ペイン.Control.Controls.Add(検索文字.Panel1)
        ListBox1.Visible = False
        ListBox2.Visible = False

        If 検索ペイン.Focused = False Then
            検索ペイン.BackColor = Color.WhiteSmoke
            ToolStrip3.BackColor = Color.WhiteSmoke
            検索ペイン.Control.Controls.Add(検索文字.Panel1)
        End If

        ' Engine files are copied only when the user's search folder does not exist yet. An
        ' existing folder is never refilled.
        If Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\search\") = False Then
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\search\")
            Try
                If 0 <> Directory.GetFiles(Application.StartupPath, "*.bthksf").Length Then
                    For Each strFilePath As String In Directory.GetFiles(Application.StartupPath, "*.bthksf") 'Haruka v1.4.3 アイコンを抽出 移行
                        ' Each icon copy and each engine copy fails on its own, so a missing .png
                        ' does not stop its .bthksf from being copied.
                        Try
                            File.Copy(Application.StartupPath & "\" & Path.GetFileNameWithoutExtension(strFilePath) & ".png", Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\search\" & Path.GetFileNameWithoutExtension(strFilePath) & ".png", True)
                        Catch ex As Exception

                        End Try

                        Try
                            File.Copy(strFilePath, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\DALDEZA\shinkansen\haruka\search\" & Path.GetFileName(strFilePath), True)
                        Catch ex As Exception

                        End Try
                    Next
                End If
            Catch ex As Exception

            End Try
        End If


        ' The key is opened writable because the startup path is recorded below.
        Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\DALDEZA\Shinkansen\Haruka", True)
        Dim printDoc As New PrintDocument
        printDoc.PrintController = New StandardPrintController
        ToolStripSeparator1.Enabled = False
        ToolStripSeparator9.Enabled = False
        ToolStripSeparator27.Enabled = False
        ToolStripSeparator4.Enabled = False
        ノートの領域を拡大NToolStripMenuItem.Image = ノートの領域を拡大.Image
        ノートの新規作成NToolStripMenuItem.Image = 新規作成NToolStripButton.Image
        ノートを開くOToolStripMenuItem.Image = 開くOToolStripButton.Image
        ノートのコピーを保存SToolStripMenuItem.Image = 上書き保存SToolStripButton.Image
        このページを電子メールで送信MToolStripMenuItem.Image = 電子メールの送信.Image
        印刷RToolStripMenuItem.Image = 印刷PToolStripButton.Image
        コピー.Image = コピーCToolStripButton.Image
        貼り付け.Image = 貼り付けPToolStripButton.Image
        切り取り.Image = 切り取りUToolStripButton.Image
        元に戻すToolStripMenuItem.Image = 元に戻す.Image
        やり直しToolStripMenuItem.Image = やり直し.Image
        切り取りToolStripMenuItem.Image = 切り取り.Image
        コピーToolStripMenuItem.Image = コピー.Image
        貼り付けToolStripMenuItem.Image = 貼り付け.Image
        検索ToolStripMenuItem.Image = Me.検索.Image
        regkey.SetValue("path", Application.StartupPath)
        ' Option Compare Text makes this string test ignore case. The automatic check reports back
        ' only when an update exists.
        If regkey.GetValue("update") = "True" Then
            自動更新.RunWorkerAsync()
        End If

        ToolStripComboBox1.Items.Clear()
        Dim ifc As New Drawing.Text.InstalledFontCollection
        Dim affFamily() As FontFamily
        affFamily = ifc.Families
        For Each ff As FontFamily In affFamily
            ToolStripComboBox1.Items.Add(ff.Name)
        Next
        AddHandler ToolStripComboBox1.ComboBox.DrawItem, New System.Windows.Forms.DrawItemEventHandler(AddressOf ToolStripComboBox1_ComboBox_DrawItem)
        AddHandler ToolStripComboBox2.ComboBox.DrawItem, New System.Windows.Forms.DrawItemEventHandler(AddressOf ToolStripComboBox2_ComboBox_DrawItem)
        AddHandler ToolStripComboBox1.ComboBox.MeasureItem, New System.Windows.Forms.MeasureItemEventHandler(AddressOf ToolStripComboBox1_ComboBox_MeasureItem)
        ' OwnerDrawVariable lets the MeasureItem handler give each font its own row height, while
        ' the size list uses fixed rows.
        ToolStripComboBox1.ComboBox.DrawMode = DrawMode.OwnerDrawVariable
        ToolStripComboBox2.ComboBox.DrawMode = DrawMode.OwnerDrawFixed
        ToolStripComboBox1.ComboBox.DropDownWidth = 500
        ToolStripComboBox2.Items.Add("8")
        ToolStripComboBox2.Items.Add("9")
        ToolStripComboBox2.Items.Add("10")
        ToolStripComboBox2.Items.Add("10.5")
        ToolStripComboBox2.Items.Add("11")
        ToolStripComboBox2.Items.Add("12")
        ToolStripComboBox2.Items.Add("14")
        ToolStripComboBox2.Items.Add("16")
        ToolStripComboBox2.Items.Add("18")
        ToolStripComboBox2.Items.Add("20")
        ToolStripComboBox2.Items.Add("22")
        ToolStripComboBox2.Items.Add("24")
        ToolStripComboBox2.Items.Add("26")
        ToolStripComboBox2.Items.Add("28")
        ToolStripComboBox2.Items.Add("36")
        ToolStripComboBox2.Items.Add("48")
        ToolStripComboBox2.Items.Add("72")

        Try
            ToolStripComboBox1.SelectedItem = RichTextBox1.Font.FontFamily.Name
        Catch ex As Exception
            ToolStripComboBox1.SelectedItem = ""
        End Try

        Try
            ' SelectionFont can be Nothing when the selection mixes fonts; the catch then leaves
            ' the size box as it was.
            ToolStripComboBox2.Text = RichTextBox1.SelectionFont.Size
        Catch ex As Exception
        End Try

        regkey.Close()

        toolstrip4_update()

        利き手()

        起動中 = False
        resizeendeve()
        LineHeight()

        regkey.Close()
    End Sub

End Class
