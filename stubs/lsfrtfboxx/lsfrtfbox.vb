' Stand-in for the maker's lsfrtfboxx control library, which is not to be had: the note's
' rich text box and the print helper that the main window holds, with only what it uses.
' Mono's own RichTextBox writes every character past ASCII wrongly into its RTF (and reads no
' marker colours and no Shift-JIS), so the note's RTF is written and read here (RtfCodec.vb).
' Below the file members: what Mono's RichTextBox leaves empty or does wrongly for the note's
' commands (marker colours, inserted RTF, the clipboard's RTF, paragraph indents).
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Windows.Forms

''' <summary>The note's editor: a RichTextBox whose RTF keeps Japanese text.</summary>
Public Class lsfrtfbox
    Inherits RichTextBox

    ''' <summary>The note as RTF.</summary>
    Public Shadows Property Rtf As String
        Get
            Return RtfCodec.Write(Me)
        End Get
        Set(ByVal value As String)
            RtfCodec.Read(Me, value)
        End Set
    End Property

    Public Shadows Sub LoadFile(ByVal path As String, ByVal fileType As RichTextBoxStreamType)
        If fileType = RichTextBoxStreamType.RichText Then
            Rtf = File.ReadAllText(path, Encoding.GetEncoding(28591))
        Else
            MyBase.LoadFile(path, fileType)
            ClearUndo()
        End If
    End Sub

    Public Shadows Sub SaveFile(ByVal path As String)
        SaveFile(path, RichTextBoxStreamType.RichText)
    End Sub

    Public Shadows Sub SaveFile(ByVal path As String, ByVal fileType As RichTextBoxStreamType)
        If fileType = RichTextBoxStreamType.RichText Then
            File.WriteAllText(path, Rtf, Encoding.ASCII)
        Else
            MyBase.SaveFile(path, fileType)
        End If
    End Sub

    ' Mono's own members, reached below where its RichTextBox leaves a member empty or wrong.
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Private Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetField(name, Hidden).GetValue(owner)
    End Function

    ''' <summary>Mono's text of the box, its lines and their runs (System.Windows.Forms.Document).</summary>
    Private Function Document() As Object
        Return Field(Me, "document")
    End Function

    ' Mono's RichTextBox keeps one SelectionBackColor for the whole box and shows it nowhere, while
    ' the runs (LineTag) of its lines hold and draw a back colour each: this sets and reads those,
    ' as Mono's SelectionColor does with the text colour.
    ''' <summary>The marker colour of the selection's first character.</summary>
    Public Shadows Property SelectionBackColor As Color
        Get
            Dim first As Object = Field(Document(), "selection_start")
            Dim line As Object = Field(first, "line")
            Dim tag As Object = line.GetType().GetMethod("FindTag", Hidden).Invoke(line, {CInt(Field(first, "pos")) + If(SelectionLength > 0, 1, 0)})
            Dim back As Color = CType(Field(tag, "back_color"), Color)
            Return If(back.IsEmpty, BackColor, back)
        End Get
        Set(ByVal value As Color)
            If SelectionLength = 0 Then Exit Property
            Dim document As Object = Me.Document()
            Dim first As Object = Field(document, "selection_start")
            Dim last As Object = Field(document, "selection_end")
            Dim format As MethodInfo = document.GetType().GetMethod("FormatText", Hidden)
            format.Invoke(document, {Field(first, "line"), CInt(Field(first, "pos")) + 1, Field(last, "line"), CInt(Field(last, "pos")) + 1,
                                     Nothing, Color.Empty, value, [Enum].Parse(format.GetParameters()(7).ParameterType, "BackColor")})
            [Select](SelectionStart, SelectionLength)
            Invalidate()
        End Set
    End Property

    ' Mono puts RTF of more than one paragraph in the wrong places (what follows the caret stays
    ' on the first line): this inserts the text, then gives it the RTF's formatting.
    ''' <summary>The selection as RTF.</summary>
    Public Shadows Property SelectedRtf As String
        Get
            Return RtfCodec.Write(Me, SelectionStart, SelectionLength)
        End Get
        Set(ByVal value As String)
            Using source As New lsfrtfbox
                source.Rtf = value
                Dim start As Integer = SelectionStart
                SelectedText = source.Text
                For i As Integer = 0 To source.TextLength - 1
                    source.Select(i, 1)
                    [Select](start + i, 1)
                    SelectionFont = source.SelectionFont
                    SelectionColor = source.SelectionColor
                    If source.SelectionBackColor <> source.BackColor Then SelectionBackColor = source.SelectionBackColor
                    If i > 0 AndAlso source.Text(i - 1) = vbLf Then SelectionAlignment = source.SelectionAlignment
                Next
                [Select](start + source.TextLength, 0)
            End Using
        End Set
    End Property

    ' Mono's Copy and Cut put Mono's RTF on the clipboard, whose non-ASCII characters come back
    ' garbled, and its Paste reads RTF as its SelectedRtf does: these use this RTF instead.
    Public Shadows Sub Copy()
        If SelectionLength = 0 Then Exit Sub
        Dim data As New DataObject(DataFormats.UnicodeText, SelectedText)
        data.SetData(DataFormats.Rtf, RtfCodec.Write(Me, SelectionStart, SelectionLength))
        Clipboard.SetDataObject(data)
    End Sub

    Public Shadows Sub Cut()
        Copy()
        SelectedText = ""
    End Sub

    Public Overloads Sub Paste()
        If Clipboard.ContainsData(DataFormats.Rtf) Then
            SelectedRtf = CStr(Clipboard.GetData(DataFormats.Rtf))
        Else
            MyBase.Paste()
        End If
    End Sub

    ' Mono's undo list loses line breaks and runs typing at different places into one, so its Undo and
    ' Redo put text into the note that nobody typed: the box keeps its own list of the changes of its text.
    ''' <summary>One change of the text: at Start, Removed gave way to Added.</summary>
    Private Class Change
        Public Start As Integer
        Public Removed, Added As String
    End Class

    Private ReadOnly undoList As New Stack(Of Change)
    Private ReadOnly redoList As New Stack(Of Change)
    Private shown As String = ""
    Private undoing As Boolean

    Public Shadows ReadOnly Property CanUndo As Boolean
        Get
            Return undoList.Count > 0
        End Get
    End Property

    Public Shadows ReadOnly Property CanRedo As Boolean
        Get
            Return redoList.Count > 0
        End Get
    End Property

    ' As on Windows, setting or loading the whole text (Clear, a plain text page) empties the undo list.
    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal value As String)
            MyBase.Text = value
            ClearUndo()
        End Set
    End Property

    Public Shadows Sub ClearUndo()
        MyBase.ClearUndo()
        undoList.Clear()
        redoList.Clear()
        shown = Text
    End Sub

    Public Shadows Sub Undo()
        Revert(undoList, redoList, False)
    End Sub

    Public Shadows Sub Redo()
        Revert(redoList, undoList, True)
    End Sub

    ''' <summary>Takes the last change of one list back (or again, for redo) and puts it on the other.</summary>
    Private Sub Revert(ByVal from As Stack(Of Change), ByVal into As Stack(Of Change), ByVal again As Boolean)
        If from.Count = 0 Then Exit Sub
        Dim change As Change = from.Pop()
        into.Push(change)
        undoing = True
        [Select](change.Start, If(again, change.Removed, change.Added).Length)
        SelectedText = If(again, change.Added, change.Removed)
        undoing = False
    End Sub

    ''' <summary>Keeps each change of the text: what differs between the text before and now, up to the caret,
    ''' which stands after what was put in. Typing goes on the change that it follows.</summary>
    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        Dim now As String = Text
        If Not undoing AndAlso now <> shown Then
            Dim same As Integer = 0
            While same < shown.Length AndAlso same < now.Length - SelectionStart AndAlso shown(shown.Length - 1 - same) = now(now.Length - 1 - same)
                same += 1
            End While
            Dim first As Integer = 0
            While first < shown.Length - same AndAlso first < now.Length - same AndAlso shown(first) = now(first)
                first += 1
            End While
            Dim change As New Change With {.Start = first, .Removed = shown.Substring(first, shown.Length - first - same), .Added = now.Substring(first, now.Length - first - same)}
            Dim last As Change = If(undoList.Count > 0, undoList.Peek(), Nothing)
            If last IsNot Nothing AndAlso redoList.Count = 0 AndAlso change.Removed = "" AndAlso change.Added.Length = 1 AndAlso
               last.Removed = "" AndAlso last.Start + last.Added.Length = first Then
                last.Added &= change.Added
            Else
                undoList.Push(change)
            End If
            redoList.Clear()
        End If
        shown = now
        MyBase.OnTextChanged(e)
    End Sub

    ' Mono's keys Ctrl+C, Ctrl+X and Ctrl+V call Mono's own Copy, Cut and Paste, and Ctrl+Z and Ctrl+Y
    ' Mono's Undo and Redo: these call the ones above.
    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        If e.KeyData = (Keys.Control Or Keys.C) Then
            Copy()
        ElseIf e.KeyData = (Keys.Control Or Keys.Z) AndAlso Not [ReadOnly] Then
            Undo()
        ElseIf e.KeyData = (Keys.Control Or Keys.Y) AndAlso Not [ReadOnly] Then
            Redo()
        ElseIf e.KeyData = (Keys.Control Or Keys.X) AndAlso Not [ReadOnly] Then
            Cut()
        ElseIf e.KeyData = (Keys.Control Or Keys.V) AndAlso Not [ReadOnly] Then
            Paste()
        Else
            MyBase.OnKeyDown(e)
            Exit Sub
        End If
        e.Handled = True
    End Sub

    ' Mono's RichTextBox leaves SelectionIndent and SelectionRightIndent empty, but its lines
    ' (System.Windows.Forms.Line) hold indent, hanging_indent and right_indent in pixels and its
    ' layout draws them: these two set and read them on the lines of the selected paragraphs.
    ''' <summary>The left indent of the selected paragraphs, in pixels.</summary>
    Public Shadows Property SelectionIndent As Integer
        Get
            Return CInt(Field(Paragraphs()(0), "indent"))
        End Get
        Set(ByVal value As Integer)
            SetIndent(value, "indent", "hanging_indent")
        End Set
    End Property

    ''' <summary>The right indent of the selected paragraphs, in pixels.</summary>
    Public Shadows Property SelectionRightIndent As Integer
        Get
            Return CInt(Field(Paragraphs()(0), "right_indent"))
        End Get
        Set(ByVal value As Integer)
            SetIndent(value, "right_indent")
        End Set
    End Property

    ''' <summary>Mono's lines from the first selected paragraph's first line to the last one's last line.</summary>
    Private Function Paragraphs() As List(Of Object)
        Dim document As Object = Me.Document()
        Dim getLine As Func(Of Integer, Object) = Function(n) document.GetType().GetMethod("GetLine", Hidden).Invoke(document, {n})
        Dim number As Integer = GetLineFromCharIndex(SelectionStart) + 1
        Dim last As Integer = GetLineFromCharIndex(SelectionStart + SelectionLength) + 1
        While number > 1 AndAlso Field(getLine(number - 1), "ending").ToString() = "Wrap"
            number -= 1
        End While
        Dim lines As New List(Of Object)
        Do
            Dim line As Object = getLine(number)
            If line Is Nothing Then Exit Do
            lines.Add(line)
            number += 1
            If number > last AndAlso Field(line, "ending").ToString() <> "Wrap" Then Exit Do
        Loop
        Return lines
    End Function

    Private Sub SetIndent(ByVal pixels As Integer, ByVal ParamArray names As String())
        For Each line As Object In Paragraphs()
            For Each name As String In names
                line.GetType().GetField(name, Hidden).SetValue(line, pixels)
            Next
            line.GetType().GetField("recalc", Hidden).SetValue(line, True)
        Next
        Dim document As Object = Me.Document()
        Using g As Graphics = CreateGraphics()
            document.GetType().GetMethod("RecalculateDocument", Hidden, Nothing, {GetType(Graphics)}, Nothing).Invoke(document, {g})
        End Using
        Invalidate()
    End Sub
End Class

''' <summary>The print helper that the main window creates; the program calls none of its members.</summary>
Public Class lsfrtfboxPrint
End Class
