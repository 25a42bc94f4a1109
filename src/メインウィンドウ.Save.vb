Option Compare Text
Imports System.IO
Imports System.Text
Imports System.Drawing.Imaging
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.Win32
Imports System.Xml
Imports System.Runtime.InteropServices
Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' savefile turns this timer off while it works, and every exit path in this file turns it back
    ''' on, either directly or through savefileioexmsg.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Used only by savefile as a probe: the existing file is loaded here to learn whether it is
    ''' RTF, and nothing from it is kept.
    ''' </summary>
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Holds the path of the note being edited. An empty value means there is no file yet, so
    ''' savefile returns quietly. The Abort path of savefileioexmsg clears it.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As lsfrtfboxx.lsfrtfbox


    ''' <summary>
    ''' Shows the save-error dialog and acts on the answer. Abort saves the editor under a new name
    ''' chosen by the user. Retry runs savefile again, which can land back here, so the loop ends
    ''' only when a save succeeds or the user picks another button. Ignore re-locks the current path
    ''' without saving.
    ''' </summary>
    Public Sub savefileioexmsg()
        Dim result As DialogResult
        ' The filter is replaced below and restored once the Abort branch finishes.
        Dim filtera = SaveFileDialog1.Filter
        result = MessageBox.Show(saveioex, HarukaName, _
                MessageBoxButtons.AbortRetryIgnore, _
                MessageBoxIcon.Error)
        If result = DialogResult.Abort Then
            Dim namea = Me.Text
            TextBox1.Text = ""
            ' Strips the suffix that savefile appends to the title, so the dialog offers the bare
            ' note name.
            SaveFileDialog1.FileName = namea.Replace(" - " & HarukaName & savenow, "")
            ' GetTempFileName creates an empty file. It is deleted, and the name is then given the
            ' extension that the writers below create. For example, tmpAB12.tmp becomes
            ' tmpAB12.hrk.
            Dim tempFileName = Path.GetTempFileName
            File.Delete(tempFileName)
            tempFileName = tempFileName.Replace(".tmp", ".hrk")
            SaveFileDialog1.Filter = "Daldeza Looseleafノート|*.hrk|Haruka 2006形式メモ|*.hrk"
            Dim saveresult = SaveFileDialog1.ShowDialog
            ' Both filter entries use *.hrk. Index 1 writes the serialized xmlclass, and index 2
            ' (the ElseIf below) writes raw RTF.
            If saveresult = Windows.Forms.DialogResult.OK And SaveFileDialog1.FileName.Length And SaveFileDialog1.FilterIndex = 1 Then
                Try
                    Dim filename = SaveFileDialog1.FileName
                    Dim xml As New xmlclass
                    ' A new file gets an empty creator and is never encrypted, because encode
                    ' keeps its False default.
                    xml.createuser = ""
                    xml.notertf = RichTextBox1.Rtf
                    xml.selection = RichTextBox1.SelectionStart
                    xml.notelength = RichTextBox1.TextLength
                    xml.selection = 0
                    Dim serializer As New System.Xml.Serialization.XmlSerializer( _
                            GetType(xmlclass))
                    ' The note is written to the temporary path first and then copied over the
                    ' target. If serialization fails, the chosen file is left as it was.
                    Dim fs As New FileStream(tempFileName, FileMode.Create)
                    serializer.Serialize(fs, xml)
                    fs.Close()
                    File.Copy(tempFileName, filename, True)

                    File.Delete(tempFileName)

                    ファイルを開く(filename)
                Catch ex As Exception
                    MessageBox.Show(savealart, HarukaName, _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
                End Try
            ElseIf saveresult = Windows.Forms.DialogResult.OK And SaveFileDialog1.FilterIndex = 2 Then
                Try
                    Dim filename = SaveFileDialog1.FileName
                    ' RichText writes the editor's RTF as it is, without the XML wrapper.
                    RichTextBox1.SaveFile(tempFileName, RichTextBoxStreamType.RichText)
                    File.Copy(tempFileName, filename, True)
                    File.Delete(tempFileName)
                    ファイルを開く(filename)
                Catch ex As Exception
                    MessageBox.Show(savealart, HarukaName, _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Error)

                End Try

            End If
            SaveFileDialog1.Filter = filtera
        ElseIf result = DialogResult.Retry Then
            ' savefile runs its whole sequence again, starting with the attribute and
            ' write-permission checks.
            savefile()
        ElseIf result = DialogResult.Ignore Then
            filelock(TextBox1.Text)
        End If
        ' Runs for every button, so the timer that savefile stopped is restarted however the
        ' dialog was answered.
        Timer3.Enabled = True
    End Sub

    ''' <summary>
    ''' The layout passed by reference to SHGetFileInfo. The two strings are marshalled as fixed
    ''' inline buffers of 260 and 80 characters, so the field order and sizes must stay exactly as
    ''' declared.
    ''' </summary>
    Private Structure SHFILEINFO
        Public hIcon As IntPtr
        Public iIcon As IntPtr
        Public dwAttributes As Integer
        <MarshalAsAttribute(UnmanagedType.ByValTStr, SizeConst:=260)> _
        Public szDisplayName As String
        <MarshalAsAttribute(UnmanagedType.ByValTStr, SizeConst:=80)> _
        Public szTypeName As String
    End Structure

    ''' <summary>
    ''' Saves the editor back to the path in TextBox1. It unlocks the file, checks that the file is
    ''' not read-only and that its folder is writable, and confirms a non-.hrk extension with the
    ''' user. It then reads the old file to choose a format. If the old file is XML, its encode,
    ''' createuser and group values are carried over. If it is not XML, the editor is written as RTF
    ''' or plain text to match the old file. The title shows the savenow suffix during the save and
    ''' is restored on every return.
    ''' </summary>
    Public Sub savefile()
        Dim attr As FileAttributes
        ' The title is kept so the savenow suffix added below can be taken off again.
        Dim nametimer = Me.Text
        ' The lock is released before the file is touched. filelock takes it again on the
        ' read-only, "No" and finished paths.
        fileunlock()
        Timer3.Enabled = False
        Try
            ' GetAttributes throws ArgumentException for an empty path and an IOException when the
            ' file or its folder is missing.
            attr = File.GetAttributes(TextBox1.Text)
            ' A read-only file is never written. It is re-locked and the method returns without a
            ' message.
            If (attr And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                filelock(TextBox1.Text)
                Timer3.Enabled = True
                Exit Sub
            End If
        Catch ex As System.ArgumentException
            If TextBox1.Text = "" Then
                Timer3.Enabled = True
                Exit Sub
            Else
                Me.Text = nametimer & savenow
                savefileioexmsg()
                Me.Text = nametimer
                Exit Sub
            End If

        Catch ex As System.IO.IOException
            Me.Text = nametimer & savenow
            savefileioexmsg()
            Me.Text = nametimer
            Exit Sub
        End Try
        Me.Text = nametimer & savenow

        '書き込み権限があるか確かめる
        Try
            ' Write-permission probe. For C:\notes\a.hrk it writes and then deletes
            ' C:\notes\~$a.hrktmp. An IO or access failure sends the user to savefileioexmsg
            ' before anything real is written.
            System.IO.File.WriteAllText( _
                Path.GetDirectoryName(TextBox1.Text) + "\~$" _
                + Path.GetFileNameWithoutExtension(TextBox1.Text) + ".hrktmp", _
                    HarukaNamewithcodename)
            System.IO.File.Delete(Path.GetDirectoryName(TextBox1.Text) + "\~$" _
                + Path.GetFileNameWithoutExtension(TextBox1.Text) + ".hrktmp")
        Catch ex As Exception When TypeOf ex Is System.IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
            savefileioexmsg()
            Me.Text = nametimer
            Exit Sub
        End Try

        ' ToLower makes the check case-insensitive. Answering No re-locks the file and leaves it
        ' unsaved.
        If TextBox1.Text.ToLower.EndsWith(".hrk") = False Then
            If MessageBox.Show(savenothrk, HarukaName, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                filelock(TextBox1.Text)
                Timer3.Enabled = True
                Me.Text = nametimer
                Exit Sub
            End If
        End If
        Dim tempFileName = Path.GetTempFileName
        File.Delete(tempFileName)
        tempFileName = tempFileName.Replace(".tmp", ".hrk")

        ' A read-only editor skips all writing, but still re-locks the file and restores the
        ' title.
        If RichTextBox1.ReadOnly = False Then
            Try
                Dim XML As New xmlclass

                Dim doc As New XmlDocument()
                Dim element As XmlElement
                ' Loads the old file from disk only to read its settings. If the file is not XML,
                ' an XmlException sends control to the RTF/plain-text fallback.
                doc.Load(TextBox1.Text)
                element = doc.DocumentElement
                Dim elements As XmlNodeList = element.GetElementsByTagName("encode")
                Dim elementscreate As XmlNodeList = element.GetElementsByTagName("createuser")
                Dim elementsgroup As XmlNodeList = element.GetElementsByTagName("group")
                ' A file with no encode element is saved unencrypted, with the creator and group
                ' carried over where they are present.
                If elements.Count = 0 Then
                    XML.encode = False
                    XML.notertf = RichTextBox1.Rtf
                    ' A missing or empty creator is filled from the RegisteredOwner value read
                    ' through regkey9.
                    If elementscreate.Count = 0 OrElse elementscreate.Item(0).InnerText = "" Then
                        XML.createuser = regkey9.GetValue("RegisteredOwner")
                    Else
                        XML.createuser = elementscreate.Item(0).InnerText
                    End If
                    If elementsgroup.Count = 0 OrElse elementsgroup.Item(0).InnerText = "" Then
                        XML.group = ""
                    Else
                        XML.group = elementsgroup.Item(0).InnerText
                    End If
                    XML.selection = RichTextBox1.SelectionStart
                    XML.notelength = RichTextBox1.TextLength
                    Dim serializer As New System.Xml.Serialization.XmlSerializer( _
                            GetType(xmlclass))
                    Dim fs As New FileStream(tempFileName, FileMode.Create)
                    serializer.Serialize(fs, XML)
                    fs.Close()
                    File.Copy(tempFileName, TextBox1.Text, True)
                    File.Delete(tempFileName)
                Else
                    ' An encode value that converts to True keeps the note encrypted. Otherwise it
                    ' is saved as plain RTF.
                    If elements.Item(0).InnerText = True Then
                        ' XmlNodeList.Item returns Nothing past the end. A file without createuser
                        ' or group therefore raises NullReferenceException at the Item(0) reads
                        ' below. The Catch then redoes the whole encryption with the default
                        ' creator and an empty group.
                        Try


                            Dim data As Byte() = _
                                System.Text.Encoding.UTF8.GetBytes( _
                                    RichTextBox1.Rtf)

                            Dim dataResult() As Byte

                            Dim des As New _
                                System.Security.Cryptography. _
                                    DESCryptoServiceProvider()

                            ' Key and IV are both fitted from the same bytes of the text in 復号化's
                            ' TextBox1. Reading the note back needs that same text.
                            Dim keyic As Byte() = _
                                System.Text.Encoding.UTF8.GetBytes( _
                                    My.Forms. _
                                        復号化.TextBox1.Text)

                            des.Key = ResizeBytesArray(keyic, _
                                                des.Key.Length)
                            des.IV = ResizeBytesArray(keyic, _
                                                des.IV.Length)
                            Dim ms As _
                                    New System.IO.MemoryStream()

                            Dim encryptor As _
                                System.Security.Cryptography. _
                                    ICryptoTransform = des.CreateEncryptor()
                            Dim cs As _
                                New System.Security.Cryptography.CryptoStream(ms, _
                                    encryptor, _
                                    System.Security.Cryptography.CryptoStreamMode.Write)

                            cs.Write(data, 0, data.Length)
                            ' FlushFinalBlock adds the PKCS7 padding, which is the DES default,
                            ' and must run before ToArray or the last block is lost. For example,
                            ' 13 bytes become 16, and 16 bytes become 24.
                            cs.FlushFinalBlock()

                            dataResult = ms.ToArray()


                            cs.Close()
                            ms.Close()

                            ' Base64 lets the ciphertext sit in an XML text node. 16 bytes become
                            ' 24 characters.
                            XML.notertf = System.Convert.ToBase64String _
                                (dataResult)
                            XML.encode = True

                            XML.selection = RichTextBox1.SelectionStart
                            XML.notelength = RichTextBox1.TextLength
                            If elementscreate.Item(0).InnerText = "" Then
                                XML.createuser = regkey9.GetValue("RegisteredOwner")
                            Else
                                XML.createuser = elementscreate.Item(0).InnerText
                            End If
                            If elementsgroup.Item(0).InnerText = "" Then
                                XML.group = ""
                            Else
                                XML.group = elementsgroup.Item(0).InnerText
                            End If
                            Dim serializer As New System.Xml.Serialization.XmlSerializer( _
                                    GetType(xmlclass))
                            Dim fs As New FileStream(tempFileName, FileMode.Create)
                            serializer.Serialize(fs, XML)
                            fs.Close()
                        Catch ex As System.NullReferenceException
                            Dim data As Byte() = _
                                System.Text.Encoding.UTF8.GetBytes( _
                                    RichTextBox1.Rtf)

                            Dim dataResult() As Byte

                            Dim des As New _
                                System.Security.Cryptography. _
                                    DESCryptoServiceProvider()

                            Dim keyic As Byte() = _
                                System.Text.Encoding.UTF8.GetBytes( _
                                    My.Forms. _
                                        復号化.TextBox1.Text)

                            des.Key = ResizeBytesArray(keyic, _
                                                des.Key.Length)
                            des.IV = ResizeBytesArray(keyic, _
                                                des.IV.Length)
                            Dim ms As _
                                    New System.IO.MemoryStream()

                            Dim encryptor As _
                                System.Security.Cryptography. _
                                    ICryptoTransform = des.CreateEncryptor()
                            Dim cs As _
                                New System.Security.Cryptography.CryptoStream(ms, _
                                    encryptor, _
                                    System.Security.Cryptography.CryptoStreamMode.Write)

                            cs.Write(data, 0, data.Length)
                            cs.FlushFinalBlock()

                            dataResult = ms.ToArray()


                            cs.Close()
                            ms.Close()

                            XML.notertf = System.Convert.ToBase64String _
                                (dataResult)
                            XML.encode = True

                            XML.selection = RichTextBox1.SelectionStart
                            XML.notelength = RichTextBox1.TextLength
                            XML.createuser = regkey9.GetValue("RegisteredOwner")
                            XML.group = ""
                            Dim serializer As New System.Xml.Serialization.XmlSerializer( _
                                    GetType(xmlclass))
                            Dim fs As New FileStream(tempFileName, FileMode.Create)
                            serializer.Serialize(fs, XML)
                            fs.Close()

                        End Try
                        ' Reached after either the Try or the Catch has written the temporary
                        ' file.
                        File.Copy(tempFileName, TextBox1.Text, True)
                        File.Delete(tempFileName)
                    Else
                        ' Same NullReferenceException fallback as the encrypted branch, here for
                        ' an unencrypted save.
                        Try

                            XML.encode = False
                            XML.notertf = RichTextBox1.Rtf

                            XML.selection = RichTextBox1.SelectionStart
                            XML.notelength = RichTextBox1.TextLength
                            If elementscreate.Item(0).InnerText = "" Then
                                XML.createuser = regkey9.GetValue("RegisteredOwner")
                            Else
                                XML.createuser = elementscreate.Item(0).InnerText
                            End If
                            If elementsgroup.Item(0).InnerText = "" Then
                                XML.group = ""
                            Else
                                XML.group = elementsgroup.Item(0).InnerText
                            End If
                            Dim serializer As New System.Xml.Serialization.XmlSerializer( _
                                    GetType(xmlclass))
                            Dim fs As New FileStream(tempFileName, FileMode.Create)
                            serializer.Serialize(fs, XML)
                            fs.Close()
                        Catch ex As System.NullReferenceException
                            XML.encode = False
                            XML.notertf = RichTextBox1.Rtf

                            XML.selection = RichTextBox1.SelectionStart
                            XML.notelength = RichTextBox1.TextLength

                            XML.createuser = regkey9.GetValue("RegisteredOwner")
                            XML.group = ""
                            Dim serializer As New System.Xml.Serialization.XmlSerializer( _
                                    GetType(xmlclass))
                            Dim fs As New FileStream(tempFileName, FileMode.Create)
                            serializer.Serialize(fs, XML)
                            fs.Close()

                        End Try
                        File.Copy(tempFileName, TextBox1.Text, True)
                        File.Delete(tempFileName)

                    End If

                End If

            Catch exxml As System.Xml.XmlException
                ' The old file is not XML. If it loads as RTF, the editor is saved as RTF, because
                ' SaveFile with no type writes RichText.
                Try
                    RichTextBox2.LoadFile(TextBox1.Text, RichTextBoxStreamType.RichText)
                    RichTextBox1.SaveFile(tempFileName)
                    File.Copy(tempFileName, TextBox1.Text, True)
                    File.Delete(tempFileName)
                Catch exrtf As System.ArgumentException
                    ' LoadFile rejected the old file as RTF, so the editor is saved as plain text
                    ' and all formatting is dropped.
                    RichTextBox1.SaveFile(tempFileName, RichTextBoxStreamType.PlainText)
                    File.Copy(tempFileName, TextBox1.Text, True)
                    File.Delete(tempFileName)
                End Try

            End Try


        End If

        ' Shared tail for every path that reached the format choice, including a read-only editor.
        filelock(TextBox1.Text)
        Timer3.Enabled = True
        Me.Text = nametimer

    End Sub

    ''' <summary>
    ''' XmlSerializer writes each public field as a child element named after the field. savefile
    ''' finds encode, createuser and group by those element names, so renaming a field breaks how
    ''' existing files are read. The serializer also needs the public parameterless constructor.
    ''' </summary>
    Public Class xmlclass
        'シリアライズ元クラスの定義
        Public createsoft As Object
        ''' <summary>
        ''' Defaults to False, so any save that does not set it produces an unencrypted note.
        ''' </summary>
        Public encode As Boolean
        Public createuser As String
        Public selection As Integer
        Public notertf As String
        ''' <summary>
        ''' A String field: the Integer TextLength assigned to it is stored as its decimal text.
        ''' </summary>
        Public notelength As String
        Public group As String
        Public Sub New()
            ' Reading My.Forms.メインウィンドウ goes through the default form instance, which Visual Basic
            ' creates if none exists yet.
            Me.createsoft = My.Forms.メインウィンドウ.HarukaName
        End Sub
    End Class


End Class
