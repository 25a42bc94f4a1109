' Stand-in for the maker's lsfrtfboxx control library, which is not to be had: the note's
' rich text box and the print helper that the main window holds, with only what it uses.

''' <summary>The note's editor: a RichTextBox.</summary>
Public Class lsfrtfbox
    Inherits System.Windows.Forms.RichTextBox
End Class

''' <summary>The print helper that the main window creates; the program calls none of its members.</summary>
Public Class lsfrtfboxPrint
End Class
