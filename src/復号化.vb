''' <summary>
''' ページのパスワードを尋ねます。TextBox1 のパスワードは、ページを開いている間、復号と暗号化の保存に使われます。
''' </summary>
Public Class 復号化
End Class
