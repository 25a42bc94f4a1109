''' <summary>
''' Panel3 は、ページを開いていないときにメインウィンドウのノートの上に表示します。
''' </summary>
Public Class notnote
End Class
