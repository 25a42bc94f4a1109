' Part of the lsfrtfboxx stand-in: writes and reads the RTF of a rich text box through its
' public members: fonts, sizes, bold, italic, underline, strike-through, text and marker colours,
' and paragraph alignment and indents, the formatting that Mono's rich text box holds.
Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms

Friend Module RtfCodec
    ''' <summary>RTF measures indents in twips, the box in pixels (96 per inch).</summary>
    Private Const TwipsPerPixel As Integer = 15

#Region "Writing"
    ''' <summary>The RTF of what box holds, or of count characters from first.</summary>
    Function Write(ByVal box As lsfrtfbox, Optional ByVal first As Integer = 0, Optional ByVal count As Integer = -1) As String
        Dim start As Integer = box.SelectionStart
        Dim length As Integer = box.SelectionLength
        Dim fonts As New List(Of String)
        Dim colors As New List(Of Color)
        Dim body As New StringBuilder
        Dim text As String = box.Text
        Dim last As String = Nothing
        Dim paragraph As Boolean = True
        For i As Integer = first To If(count < 0, text.Length, first + count) - 1
            ' Writing the RTF selects each character in turn and puts the selection back only at
            ' the end, whereas the Windows RichTextBox gives its Rtf without moving the selection.
            box.Select(i, 1)
            If paragraph Then
                body.Append("\pard").Append(AlignWord(box.SelectionAlignment))
                If box.SelectionIndent <> 0 Then body.Append("\li").Append(box.SelectionIndent * TwipsPerPixel)
                If box.SelectionRightIndent <> 0 Then body.Append("\ri").Append(box.SelectionRightIndent * TwipsPerPixel)
                last = Nothing
                paragraph = False
            End If
            If text(i) = ControlChars.Lf Then
                body.Append("\par").Append(vbCrLf)
                paragraph = True
                Continue For
            End If
            Dim font As Font = If(box.SelectionFont, box.Font)
            Dim back As Color = box.SelectionBackColor
            Dim format As String = String.Format("\f{0}\fs{1}{2}{3}{4}{5}\cf{6}\highlight{7} ",
                IndexOf(fonts, font.Name), CInt(font.SizeInPoints * 2),
                If(font.Bold, "\b", "\b0"), If(font.Italic, "\i", "\i0"),
                If(font.Underline, "\ul", "\ulnone"), If(font.Strikeout, "\strike", "\strike0"),
                IndexOf(colors, box.SelectionColor) + 1,
                If(IsPlainBack(box, back), 0, IndexOf(colors, back) + 1))
            If format <> last Then
                body.Append(format)
                last = format
            End If
            AppendText(body, text(i))
        Next
        box.Select(start, length)

        Dim rtf As New StringBuilder("{\rtf1\ansi\ansicpg932\deff0{\fonttbl")
        For i As Integer = 0 To fonts.Count - 1
            rtf.Append("{\f").Append(i).Append("\fnil ")
            For Each c As Char In fonts(i)
                AppendText(rtf, c)
            Next
            rtf.Append(";}")
        Next
        rtf.Append("}{\colortbl ;")
        For Each c As Color In colors
            rtf.AppendFormat("\red{0}\green{1}\blue{2};", c.R, c.G, c.B)
        Next
        rtf.Append("}").Append(vbCrLf).Append(body).Append("}")
        Return rtf.ToString()
    End Function

    Private Function IsPlainBack(ByVal box As RichTextBox, ByVal back As Color) As Boolean
        Return back.IsEmpty OrElse back.ToArgb() = box.BackColor.ToArgb() OrElse back = SystemColors.Control OrElse back = SystemColors.Window
    End Function

    Private Function IndexOf(Of T)(ByVal list As List(Of T), ByVal item As T) As Integer
        Dim index As Integer = list.IndexOf(item)
        If index < 0 Then
            list.Add(item)
            index = list.Count - 1
        End If
        Return index
    End Function

    Private Function AlignWord(ByVal alignment As HorizontalAlignment) As String
        Select Case alignment
            Case HorizontalAlignment.Center
                Return "\qc"
            Case HorizontalAlignment.Right
                Return "\qr"
            Case Else
                Return "\ql"
        End Select
    End Function

    Private Sub AppendText(ByVal rtf As StringBuilder, ByVal c As Char)
        Dim code As Integer = AscW(c)
        If c = "\"c OrElse c = "{"c OrElse c = "}"c Then
            rtf.Append("\"c).Append(c)
        ElseIf c = ControlChars.Tab Then
            rtf.Append("\tab ")
        ElseIf code > 127 OrElse code < 0 Then
            rtf.Append("\u").Append(CShort(If(code > 32767, code - 65536, code))).Append("?"c)
        ElseIf code >= 32 Then
            rtf.Append(c)
        End If
    End Sub
#End Region

#Region "Reading"
    ''' <summary>The character formatting that a group carries.</summary>
    Private Class State
        Public Font As Integer
        Public Size As Single = 12
        Public Bold, Italic, Underline, Strike As Boolean
        Public Fore, Back As Integer
        Public Skip As Boolean
        Public Destination As String = ""
        Public SkipCount As Integer = 1

        Function Copy() As State
            Return CType(MemberwiseClone(), State)
        End Function

        Function SameLook(ByVal other As State) As Boolean
            Return Font = other.Font AndAlso Size = other.Size AndAlso Bold = other.Bold AndAlso Italic = other.Italic AndAlso
                Underline = other.Underline AndAlso Strike = other.Strike AndAlso Fore = other.Fore AndAlso Back = other.Back
        End Function
    End Class

    ''' <summary>Reads rtf into box; throws ArgumentException when rtf is not RTF.</summary>
    Sub Read(ByVal box As lsfrtfbox, ByVal rtf As String)
        If rtf Is Nothing OrElse Not rtf.TrimStart().StartsWith("{\rtf") Then
            Throw New ArgumentException("File format is not valid.")
        End If
        Dim fonts As New Dictionary(Of Integer, String)
        Dim colors As New List(Of Color)
        Dim text As New StringBuilder
        Dim runs As New List(Of KeyValuePair(Of Integer, State))
        Dim aligns As New List(Of HorizontalAlignment)
        Dim align As HorizontalAlignment = HorizontalAlignment.Left
        Dim indents As New List(Of Integer())
        Dim indent(1) As Integer
        Dim encoding As Encoding = Encoding.GetEncoding(1252)
        Dim bytes As New List(Of Byte)
        Dim stack As New Stack(Of State)
        Dim state As New State
        Dim fontIndex As Integer = 0
        Dim fontName As New StringBuilder
        Dim red, green, blue As Integer
        Dim toSkip As Integer = 0
        Dim defaultFont As Integer = 0

        ' Text goes to the font table, or to the note with the group's formatting.
        Dim put As Action(Of String) =
            Sub(s As String)
                If state.Skip Then Exit Sub
                If state.Destination = "fonttbl" Then
                    fontName.Append(s)
                ElseIf state.Destination = "" Then
                    If runs.Count = 0 OrElse Not runs(runs.Count - 1).Value.SameLook(state) Then
                        runs.Add(New KeyValuePair(Of Integer, State)(text.Length, state.Copy()))
                    End If
                    text.Append(s)
                End If
            End Sub
        Dim flush As Action =
            Sub()
                If bytes.Count > 0 Then
                    put(encoding.GetString(bytes.ToArray()))
                    bytes.Clear()
                End If
            End Sub
        Dim character As Action(Of String) =
            Sub(s As String)
                flush()
                If toSkip > 0 Then
                    toSkip -= 1
                Else
                    put(s)
                End If
            End Sub

        Dim i As Integer = 0
        While i < rtf.Length
            Dim c As Char = rtf(i)
            i += 1
            Select Case c
                Case "{"c
                    flush()
                    stack.Push(state)
                    state = state.Copy()
                Case "}"c
                    flush()
                    If stack.Count = 0 Then Exit While
                    state = stack.Pop()
                Case "\"c
                    If i >= rtf.Length Then Exit While
                    Dim n As Char = rtf(i)
                    If Not Char.IsLetter(n) Then
                        i += 1
                        Select Case n
                            Case "'"c
                                Dim value As Integer = Convert.ToInt32(rtf.Substring(i, 2), 16)
                                i += 2
                                If toSkip > 0 Then
                                    toSkip -= 1
                                ElseIf Not state.Skip Then
                                    bytes.Add(CByte(value))
                                End If
                            Case "*"c
                                state.Skip = True
                            Case "~"c
                                character(ChrW(160))
                            Case ControlChars.Cr, ControlChars.Lf
                                character(vbLf)
                            Case "\"c, "{"c, "}"c
                                character(n)
                        End Select
                        Continue While
                    End If
                    Dim wordStart As Integer = i
                    While i < rtf.Length AndAlso Char.IsLetter(rtf(i))
                        i += 1
                    End While
                    Dim word As String = rtf.Substring(wordStart, i - wordStart)
                    Dim numberStart As Integer = i
                    If i < rtf.Length AndAlso rtf(i) = "-"c Then i += 1
                    While i < rtf.Length AndAlso Char.IsDigit(rtf(i))
                        i += 1
                    End While
                    Dim hasNumber As Boolean = i > numberStart
                    Dim number As Integer = If(hasNumber, CInt(rtf.Substring(numberStart, i - numberStart)), 1)
                    If i < rtf.Length AndAlso rtf(i) = " "c Then i += 1
                    If word <> "u" Then flush()
                    Select Case word
                        Case "ansicpg"
                            encoding = Encoding.GetEncoding(number)
                        Case "deff"
                            defaultFont = number
                            state.Font = number
                        Case "fonttbl", "colortbl"
                            state.Destination = word
                        ' Pictures and embedded objects in these groups are dropped with the rest
                        ' of the group, unlike the Windows RichTextBox, which shows \pict images
                        ' within the text.
                        Case "stylesheet", "info", "pict", "object", "header", "footer", "listtable", "listoverridetable",
                             "pntext", "pn", "themedata", "colorschememapping", "latentstyles", "datastore", "xmlnstbl", "rsidtbl", "generator"
                            state.Skip = True
                        Case "f"
                            If state.Destination = "fonttbl" Then fontIndex = number Else state.Font = number
                        Case "fs"
                            state.Size = number / 2.0F
                        Case "b"
                            state.Bold = number <> 0
                        Case "i"
                            state.Italic = number <> 0
                        Case "ul"
                            state.Underline = number <> 0
                        Case "ulnone"
                            state.Underline = False
                        Case "strike"
                            state.Strike = number <> 0
                        Case "cf"
                            state.Fore = number
                        Case "highlight", "cb"
                            state.Back = number
                        Case "plain"
                            state.Font = defaultFont
                            state.Size = 12
                            state.Bold = False : state.Italic = False : state.Underline = False : state.Strike = False
                            state.Fore = 0 : state.Back = 0
                        Case "pard"
                            align = HorizontalAlignment.Left
                            indent = {0, 0}
                        Case "li", "ri"
                            indent(If(word = "li", 0, 1)) = number \ TwipsPerPixel
                        Case "ql", "qj"
                            align = HorizontalAlignment.Left
                        Case "qc"
                            align = HorizontalAlignment.Center
                        Case "qr"
                            align = HorizontalAlignment.Right
                        Case "par", "line"
                            If Not state.Skip AndAlso state.Destination = "" Then
                                aligns.Add(align)
                                indents.Add(indent.Clone())
                            End If
                            character(vbLf)
                        Case "tab"
                            character(vbTab)
                        Case "emdash"
                            character(ChrW(&H2014))
                        Case "endash"
                            character(ChrW(&H2013))
                        Case "bullet"
                            character(ChrW(&H2022))
                        Case "lquote", "rquote"
                            character(If(word = "lquote", ChrW(&H2018), ChrW(&H2019)))
                        Case "ldblquote", "rdblquote"
                            character(If(word = "ldblquote", ChrW(&H201C), ChrW(&H201D)))
                        Case "uc"
                            state.SkipCount = number
                        Case "u"
                            character(ChrW(If(number < 0, number + 65536, number)))
                            toSkip = state.SkipCount
                        Case "red"
                            red = number
                        Case "green"
                            green = number
                        Case "blue"
                            blue = number
                    End Select
                Case ControlChars.Cr, ControlChars.Lf
                Case Else
                    If state.Destination = "fonttbl" AndAlso c = ";"c Then
                        fonts(fontIndex) = fontName.ToString().Trim()
                        fontName.Clear()
                    ElseIf state.Destination = "colortbl" AndAlso c = ";"c Then
                        colors.Add(If(colors.Count = 0 AndAlso red + green + blue = 0, Color.Empty, Color.FromArgb(red, green, blue)))
                        red = 0 : green = 0 : blue = 0
                    Else
                        character(c)
                    End If
            End Select
        End While
        flush()
        aligns.Add(align)
        indents.Add(indent)

        box.Text = text.ToString()
        For r As Integer = 0 To runs.Count - 1
            Dim look As State = runs(r).Value
            Dim runEnd As Integer = If(r + 1 < runs.Count, runs(r + 1).Key, text.Length)
            box.Select(runs(r).Key, runEnd - runs(r).Key)
            Dim style As FontStyle = FontStyle.Regular
            If look.Bold Then style = style Or FontStyle.Bold
            If look.Italic Then style = style Or FontStyle.Italic
            If look.Underline Then style = style Or FontStyle.Underline
            If look.Strike Then style = style Or FontStyle.Strikeout
            Dim name As String = Nothing
            If Not fonts.TryGetValue(look.Font, name) Then name = box.Font.Name
            box.SelectionFont = New Font(name, look.Size, style)
            box.SelectionColor = If(look.Fore > 0 AndAlso look.Fore < colors.Count, colors(look.Fore), box.ForeColor)
            If look.Back > 0 AndAlso look.Back < colors.Count Then box.SelectionBackColor = colors(look.Back)
        Next
        Dim lineStart As Integer = 0
        For p As Integer = 0 To aligns.Count - 1
            If lineStart > text.Length Then Exit For
            box.Select(lineStart, 0)
            box.SelectionAlignment = aligns(p)
            If indents(p)(0) <> 0 Then box.SelectionIndent = indents(p)(0)
            If indents(p)(1) <> 0 Then box.SelectionRightIndent = indents(p)(1)
            Dim lineEnd As Integer = text.ToString().IndexOf(vbLf, lineStart)
            lineStart = If(lineEnd < 0, text.Length + 1, lineEnd + 1)
        Next
        box.Select(0, 0)
        box.ClearUndo()
    End Sub
#End Region

End Module
