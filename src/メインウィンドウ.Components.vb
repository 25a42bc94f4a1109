' Declares the main window form's components as Friend WithEvents fields: tool strip panels,
' context menus and their items, timers, background workers, file, folder and color dialogs, an
' image list and a tooltip. WithEvents lets methods in other parts of this partial class bind to
' these components' events through Handles clauses. Friend opens the fields to code in the same
' assembly. No field is assigned here, so each stays Nothing until code elsewhere creates it, and
' that creation must run before anything reads the field.
Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents 開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so Tick handlers for this and the other
    ''' Forms timers can touch controls directly, but a long handler blocks the window.
    ''' </summary>
    Friend WithEvents Search As System.Windows.Forms.Timer
    Friend WithEvents プロダクトID監査 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Each dialog instance keeps its own FileName, filter and folder state between ShowDialog
    ''' calls, so separate instances keep those settings apart.
    ''' </summary>
    Friend WithEvents SaveFileDialog4 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' DoWork runs on a thread-pool thread and must not touch controls. ProgressChanged and
    ''' RunWorkerCompleted are the events meant for UI updates. Calling RunWorkerAsync while the
    ''' worker is busy throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents 手動更新 As System.ComponentModel.BackgroundWorker
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog3 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents 更新の再通知 As System.Windows.Forms.Timer
    Friend WithEvents 更新状況を消す As System.Windows.Forms.Timer
    ''' <summary>
    ''' Has the same threading and busy rules as 手動更新. The two are separate instances, so both can
    ''' run at the same time unless calling code prevents it.
    ''' </summary>
    Friend WithEvents 自動更新 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents 開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents このフォルダーをここから削除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 場所の追加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 場所の編集EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolstrip2Context As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 参照ペインを閉じてメインペインに表示するMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 参照ペインと本文を入れ替えるNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents コピー As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 切り取り As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 貼り付け As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 参照ペインと本文を入れ替えるNToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator

End Class
