' Declares the state of a Windows Forms window: the designer-created controls, the fields its
' other members share, and native Windows calls. Each control field is declared WithEvents, so
' handlers elsewhere in the class can attach to it with Handles clauses. The printing, status and
' file fields start at their default values until other code sets them. The native declarations
' cover four Windows features: suspending window redraw through SendMessage, reading an enhanced
' metafile from the clipboard, getting shell file icons, and adding paths to the shell's
' recent-documents list.
Imports lsfrtfboxx.RTFSTR
Imports lsfrtfboxx.RTFTYPES
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Web
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Handles clauses follow the WithEvents field rather than the control object. Assigning a
    ''' different control instance to one of these fields detaches the handlers from the old control
    ''' and attaches them to the new one.
    ''' </summary>
    Friend WithEvents 選択された単語で検索 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ネット検索 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 選択された文字数の計算ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents MainPain As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox5 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents SubPain As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents 検索ペイン As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents このページで検索SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents このノートブック全体を検索AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents エクスプローラペイン As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents notepanel As System.Windows.Forms.Panel
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip14 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip15 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip16 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip17 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton25 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip20 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton28 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton26 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 図として保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop. Its handlers
    ''' can touch these controls directly, but a slow handler freezes the window while it runs.
    ''' </summary>
    Friend WithEvents FileStreamTimer As System.Windows.Forms.Timer
    Friend WithEvents Sansho_Close As System.Windows.Forms.Button
    Friend WithEvents Sansho_Sync As System.Windows.Forms.CheckBox
    Friend WithEvents RightIndentToolstripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents 取り消し線 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 上付き As System.Windows.Forms.ToolStripButton
    Friend WithEvents 下付き As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' This is the standard clipboard format number for an enhanced metafile, meant as the wFormat
    ''' argument of IsClipboardFormatAvailable and GetClipboardData below. The handle
    ''' GetClipboardData returns for it stays owned by the clipboard, so the reader must not delete
    ''' it.
    ''' </summary>
    Const CF_ENHMETAFILE = 14

    ''' <summary>
    ''' There is no initializer, so the field reads False until some code assigns it.
    ''' </summary>
    Public 初回 As Boolean


#Region "フォームロード時の処理（ローディング操作）"
    Public filenamelong As String
    ''' <summary>
    ''' There is no initializer, so the value is 0 until assigned.
    ''' </summary>
    Private notezoom As Single
#End Region


#Region "パラメータ"
    ''' <summary>
    ''' A Size field starts as Size.Empty, with width 0 and height 0.
    ''' </summary>
    Private locate As System.Drawing.Size
    Private フォントの変更 As Boolean
    Private カーソル As Boolean
    Private ツールバーの有効 As Boolean
    Public IxdadorName As String '読み込みエラー時に表示するユーザーの名前
    ''' <summary>
    ''' The array is Nothing until assigned, so reading its Length or indexing it before then throws
    ''' a NullReferenceException.
    ''' </summary>
    Public IxdadorNames() As String
    Public IxdadorNamewithcodename As String

#End Region

#Region "ステータス変数類"
    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string, until assigned.
    ''' </summary>
    Private menowstate As String
#End Region

#Region "印刷変数類"
    '印刷変数類
    Private printingText As String
    Private printingPosition As Integer
#End Region
    Private contexttemptoolstrip4item As System.Windows.Forms.ToolStripItem
    Private checkPrint As Integer


    'リサイズを停止させるためのAPI
    Public Const WM_SETREDRAW As Integer = 11
    ''' <summary>
    ''' These values are passed as wParam together with WM_SETREDRAW (11) through SendMessage.
    ''' Sending 0 stops the window from repainting while many changes are made, and sending 1 lets
    ''' it repaint again. After redraw is turned back on, the window usually needs Invalidate or
    ''' Refresh to show what changed while it was off.
    ''' </summary>
    Public Const Win32False As Integer = 0
    Public Const Win32True As Integer = 1


    'SendMessageAPIのインポート
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto)> _
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As IntPtr
    End Function


    ''' <summary>
    ''' As a field, the stream and any sharing lock it was opened with stay alive between calls
    ''' until it is closed or disposed.
    ''' </summary>
    Private fs As System.IO.FileStream

    ''' <summary>
    ''' OpenClipboard must succeed before GetClipboardData is called, and CloseClipboard must follow
    ''' every successful open. While one window holds the clipboard open, no other window can open
    ''' it. Passing IntPtr.Zero ties the open to the current task instead of a window.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="OpenClipboard")> _
    Private Shared Function OpenClipboard(ByVal hWndNewOwner As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' Returns nonzero when the clipboard holds data in the given format, for example 14 for
    ''' CF_ENHMETAFILE. It can be called without opening the clipboard first.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="IsClipboardFormatAvailable")> _
    Private Shared Function IsClipboardFormatAvailable(ByVal wFormat As Integer) As Integer
    End Function
    ''' <summary>
    ''' Returns IntPtr.Zero when the format is absent or the clipboard is not open. The handle it
    ''' returns belongs to the clipboard and is valid only until CloseClipboard is called.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetClipboardData")> _
    Private Shared Function GetClipboardData(ByVal wFormat As Integer) As IntPtr
    End Function
    ''' <summary>
    ''' Returns nonzero on success and releases the clipboard for other windows. Any handle obtained
    ''' from GetClipboardData must not be used after this call.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="CloseClipboard")> _
    Private Shared Function CloseClipboard() As Integer
    End Function

    '32×32アイコンの場合
    Private Const SHGFI_ICON As Integer = &H100  '取得するもの（アイコン）
    ''' <summary>
    ''' These size flags are combined with SHGFI_ICON using Or. SHGFI_ICON Or SHGFI_LARGEICON gives
    ''' &amp;H100 for a large icon, and SHGFI_ICON Or SHGFI_SMALLICON gives &amp;H101 for a small
    ''' one.
    ''' </summary>
    Private Const SHGFI_LARGEICON As Integer = &H0  '大きいアイコン
    ''' <summary>
    ''' Because SHGFI_LARGEICON is 0, leaving out a size flag gives the large icon by default.
    ''' </summary>
    Private Const SHGFI_SMALLICON As Integer = &H1  '小さいアイコン


    ''' <summary>
    ''' Fills the SHFILEINFO structure passed by reference, and cbFileInfo must be that structure's
    ''' marshalled size from Marshal.SizeOf. With SHGFI_ICON, the icon handle written into the
    ''' structure belongs to the caller, who must release it with DestroyIcon. A Declare statement
    ''' without Ansi, Unicode or Auto marshals strings as ANSI, so the structure's text fields must
    ''' also be laid out as ANSI.
    ''' </summary>
    Private Declare Function SHGetFileInfo Lib "shell32.dll" Alias "SHGetFileInfo" _
     (ByVal pszPath As String, ByVal dwFileAttributes As Int32, ByRef psfi As SHFILEINFO, _
      ByVal cbFileInfo As Int32, ByVal uFlags As Int32) As IntPtr

    ''' <summary>
    ''' Adds a path to the shell's recent-documents list. The type argument tells the shell how to
    ''' read the second argument, and because this Declare marshals the String as ANSI, the ANSI
    ''' path flag value 2 matches it. Passing Nothing as the path clears the list instead of adding
    ''' an entry.
    ''' </summary>
    Public Declare Sub SHAddToRecentDocs Lib "shell32" Alias "SHAddToRecentDocs" (ByVal [type] As Integer, ByVal patha As String)


End Class
