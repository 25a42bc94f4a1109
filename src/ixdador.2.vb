Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

End Class
