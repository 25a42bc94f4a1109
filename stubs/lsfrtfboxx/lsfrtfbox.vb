' Stand-in for the maker's lsfrtfboxx control library, which is not to be had: the note's
' rich text box and the print helper that the main window holds, with only what it uses.
' Mono's own RichTextBox writes every character past ASCII wrongly into its RTF (and reads no
' marker colours and no Shift-JIS), so the note's RTF is written and read here (RtfCodec.vb).
Imports System.IO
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
End Class

''' <summary>The print helper that the main window creates; the program calls none of its members.</summary>
Public Class lsfrtfboxPrint
End Class
