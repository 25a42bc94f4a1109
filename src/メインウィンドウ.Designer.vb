Partial Class メインウィンドウ
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(メインウィンドウ))
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me.開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.削除ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Search = New System.Windows.Forms.Timer(Me.components)
        Me.プロダクトID監査 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog4 = New System.Windows.Forms.SaveFileDialog
        Me.手動更新 = New System.ComponentModel.BackgroundWorker
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.新規作成NToolStripButton = New System.Windows.Forms.ToolStripMenuItem
        Me.開くOToolStripButton = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.上書き保存SToolStripButton = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.電子メールの送信 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.印刷PToolStripButton = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.設定CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ヘルプとサポートHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem
        Me.終了XToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Sansho_Close = New System.Windows.Forms.Button
        Me.Sansho_Sync = New System.Windows.Forms.CheckBox
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog3 = New System.Windows.Forms.SaveFileDialog
        Me.更新の再通知 = New System.Windows.Forms.Timer(Me.components)
        Me.更新状況を消す = New System.Windows.Forms.Timer(Me.components)
        Me.自動更新 = New System.ComponentModel.BackgroundWorker
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.このフォルダーをここから削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.場所の追加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.場所の編集EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Toolstrip2Context = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.参照ペインを閉じてメインペインに表示するMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.参照ペインと本文を入れ替えるNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.コピー = New System.Windows.Forms.ToolStripMenuItem
        Me.切り取り = New System.Windows.Forms.ToolStripMenuItem
        Me.貼り付け = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.参照ペインと本文を入れ替えるNToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.選択された単語で検索 = New System.Windows.Forms.ToolStripMenuItem
        Me.ネット検索 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.選択された文字数の計算ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.図として保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ToolStrip8 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip
        Me.箇条書き = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
        Me.インデントの解除 = New System.Windows.Forms.ToolStripButton
        Me.インデント = New System.Windows.Forms.ToolStripButton
        Me.RightIndentToolstripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.左揃え = New System.Windows.Forms.ToolStripButton
        Me.中央揃え = New System.Windows.Forms.ToolStripButton
        Me.右揃え = New System.Windows.Forms.ToolStripButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.太字 = New System.Windows.Forms.ToolStripButton
        Me.斜体 = New System.Windows.Forms.ToolStripButton
        Me.下線 = New System.Windows.Forms.ToolStripButton
        Me.取り消し線 = New System.Windows.Forms.ToolStripButton
        Me.上付き = New System.Windows.Forms.ToolStripButton
        Me.下付き = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.フォント色の設定 = New System.Windows.Forms.ToolStripButton
        Me.マーカー = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip
        Me.切り取りUToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.コピーCToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.貼り付けPToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.検索 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.元に戻す = New System.Windows.Forms.ToolStripButton
        Me.やり直し = New System.Windows.Forms.ToolStripButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.ToolStrip10 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.画像PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ファイルFToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.日付と時刻TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ToolStrip9 = New System.Windows.Forms.ToolStrip
        Me.ノートの領域を拡大 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.拡縮ZToolStripMenuItem = New System.Windows.Forms.ToolStripDropDownButton
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.ToolStrip20 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton28 = New System.Windows.Forms.ToolStripButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.MainPain = New System.Windows.Forms.Panel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ノートの新規作成NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ノートを開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.参照して開くRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ノートのコピーを保存SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.このページを電子メールで送信MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.このノートを最終版として保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.このページを暗号化EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.印刷RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.印刷プレビューPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.印刷の設定EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.終了XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.編集EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.元に戻すToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.やり直しToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.切り取りToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.貼り付けToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.すべて選択ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.検索ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.置換RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.挿入IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItemHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ノートの領域を拡大NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.お気に入りメニュー = New System.Windows.Forms.ToolStripMenuItem
        Me.ブックマークに追加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ブックマークを整理SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ブックマーク一覧DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.notepanel = New System.Windows.Forms.Panel
        Me.RichTextBox1 = New lsfrtfboxx.lsfrtfbox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.SubPain = New System.Windows.Forms.Panel
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.検索ペイン = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.このページで検索SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.このノートブック全体を検索AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.エクスプローラペイン = New System.Windows.Forms.SplitContainer
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ToolStrip11 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSplitButton3 = New System.Windows.Forms.ToolStripSplitButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.ToolStrip12 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.ToolStrip13 = New System.Windows.Forms.ToolStrip
        Me.ToolStripComboBox3 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripComboBox4 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.ToolStrip14 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.ToolStrip15 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.ToolStrip16 = New System.Windows.Forms.ToolStrip
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.ToolStrip17 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton25 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem
        Me.FileStreamTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip5.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.Toolstrip2Context.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ToolStrip8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.ToolStrip10.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ToolStrip9.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.ToolStrip20.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.MainPain.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.notepanel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SubPain.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.エクスプローラペイン.Panel1.SuspendLayout()
        Me.エクスプローラペイン.Panel2.SuspendLayout()
        Me.エクスプローラペイン.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.ToolStrip11.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.ToolStrip12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.ToolStrip13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.ToolStrip14.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.ToolStrip15.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.ToolStrip16.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.ToolStrip17.SuspendLayout()
        Me.SuspendLayout()
        'BottomToolStripPanel
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        'TopToolStripPanel
        Me.TopToolStripPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        'RightToolStripPanel
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        'LeftToolStripPanel
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        'ContentPanel
        Me.ContentPanel.Size = New System.Drawing.Size(1020, 717)
        '開くToolStripMenuItem
        Me.開くToolStripMenuItem.Name = "開くToolStripMenuItem"
        Me.開くToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.開くToolStripMenuItem.Text = "開く"
        '削除ToolStripMenuItem1
        Me.削除ToolStripMenuItem1.Name = "削除ToolStripMenuItem1"
        Me.削除ToolStripMenuItem1.Size = New System.Drawing.Size(100, 22)
        Me.削除ToolStripMenuItem1.Text = "削除"
        'ContextMenuStrip5
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くToolStripMenuItem, Me.削除ToolStripMenuItem1})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip5"
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(101, 48)
        'ImageList1
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        'Search
        Me.Search.Interval = 1
        'プロダクトID監査
        Me.プロダクトID監査.Enabled = True
        Me.プロダクトID監査.Interval = 1
        'Timer3
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 1000
        'SaveFileDialog4
        Me.SaveFileDialog4.Filter = "Daldeza Looseleafノート|*.hrk"
        Me.SaveFileDialog4.RestoreDirectory = True
        Me.SaveFileDialog4.SupportMultiDottedExtensions = True
        Me.SaveFileDialog4.Title = "Daldeza Looseleaf ノートブックの保存"
        '手動更新
        Me.手動更新.WorkerSupportsCancellation = True
        'FolderBrowserDialog1
        Me.FolderBrowserDialog1.Description = "フォルダペインに追加するフォルダを指定してください。"
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        'Timer2
        Me.Timer2.Interval = 500
        'Timer1
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        'ToolTip1
        Me.ToolTip1.IsBalloon = True
        'Button1
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.Location = New System.Drawing.Point(758, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(39, 31)
        Me.Button1.TabIndex = 9
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.Button1, "このページを削除します。")
        Me.Button1.UseVisualStyleBackColor = False
        'Label3
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(797, 23)
        Me.Label3.TabIndex = 6
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label3, "ここをダブルクリックすると、作成日付時刻を変更します。")
        'MenuStrip2
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuStrip2.GripMargin = New System.Windows.Forms.Padding(2)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.TableLayoutPanel1.SetRowSpan(Me.MenuStrip2, 2)
        Me.MenuStrip2.Size = New System.Drawing.Size(44, 91)
        Me.MenuStrip2.TabIndex = 10
        Me.MenuStrip2.Text = "MenuStrip2"
        Me.ToolTip1.SetToolTip(Me.MenuStrip2, "このボタンからはじめます... Looseleaf メニュー")
        'ToolStripDropDownButton1
        Me.ToolStripDropDownButton1.AutoToolTip = False
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DoubleClickEnabled = True
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新規作成NToolStripButton, Me.開くOToolStripButton, Me.ToolStripSeparator1, Me.上書き保存SToolStripButton, Me.電子メールの送信, Me.ToolStripSeparator9, Me.印刷PToolStripButton, Me.ToolStripSeparator27, Me.設定CToolStripMenuItem, Me.ヘルプとサポートHToolStripMenuItem, Me.終了XToolStripMenuItem1})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripDropDownButton1.ShowDropDownArrow = False
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(36, 84)
        Me.ToolStripDropDownButton1.Text = "Looseleaf"
        Me.ToolStripDropDownButton1.ToolTipText = "このボタンからはじめます... Looseleaf メニュー"
        '新規作成NToolStripButton
        Me.新規作成NToolStripButton.Image = CType(resources.GetObject("新規作成NToolStripButton.Image"), System.Drawing.Image)
        Me.新規作成NToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.新規作成NToolStripButton.Name = "新規作成NToolStripButton"
        Me.新規作成NToolStripButton.Size = New System.Drawing.Size(315, 38)
        Me.新規作成NToolStripButton.Text = "ノートブックおよびページの新規作成(&N)"
        Me.新規作成NToolStripButton.ToolTipText = "新しいページを作成します。"
        '開くOToolStripButton
        Me.開くOToolStripButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9})
        Me.開くOToolStripButton.Image = CType(resources.GetObject("開くOToolStripButton.Image"), System.Drawing.Image)
        Me.開くOToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.開くOToolStripButton.ImageTransparentColor = System.Drawing.Color.Silver
        Me.開くOToolStripButton.Name = "開くOToolStripButton"
        Me.開くOToolStripButton.Size = New System.Drawing.Size(315, 38)
        Me.開くOToolStripButton.Text = "ノートブックおよびページを開く(&O)..."
        Me.開くOToolStripButton.ToolTipText = "既存のページを開きます。"
        'ToolStripMenuItem9
        Me.ToolStripMenuItem9.Image = CType(resources.GetObject("ToolStripMenuItem9.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem9.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(230, 38)
        Me.ToolStripMenuItem9.Text = "ページを参照して開く(&R)"
        Me.ToolStripMenuItem9.ToolTipText = "参照ペインで既存のページを開きます。参照ペインで開くと、そのページを見ながら別のページを書き込めます。"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(312, 6)
        '上書き保存SToolStripButton
        Me.上書き保存SToolStripButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13, Me.ToolStripMenuItem14})
        Me.上書き保存SToolStripButton.Image = CType(resources.GetObject("上書き保存SToolStripButton.Image"), System.Drawing.Image)
        Me.上書き保存SToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.上書き保存SToolStripButton.Name = "上書き保存SToolStripButton"
        Me.上書き保存SToolStripButton.Size = New System.Drawing.Size(315, 38)
        Me.上書き保存SToolStripButton.Text = "コピーの保存(&S)..."
        Me.上書き保存SToolStripButton.ToolTipText = "このページのコピーを保存します。制作者名と現在のカーソル位置が記録されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "また、以前のHarukaと互換性のある形式での保存も可能です。"
        'ToolStripMenuItem13
        Me.ToolStripMenuItem13.Image = CType(resources.GetObject("ToolStripMenuItem13.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem13.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(278, 38)
        Me.ToolStripMenuItem13.Text = "このページを最終版として保存(&S)"
        Me.ToolStripMenuItem13.ToolTipText = "このページを保存する際に現在のカーソル位置や制作者名を記録せずに読み取り専用として保存します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "また、以前のHarukaと互換性のある形式での保存も可能です。"
        'ToolStripMenuItem14
        Me.ToolStripMenuItem14.Image = CType(resources.GetObject("ToolStripMenuItem14.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem14.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(278, 38)
        Me.ToolStripMenuItem14.Text = "このページを暗号化(&E)"
        Me.ToolStripMenuItem14.ToolTipText = "このページをパスワードで保護します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保護されたページはインテリサーチなどが行えなくなります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パスワードを忘れるとページを開くことができなくなります。"
        '電子メールの送信
        Me.電子メールの送信.Image = CType(resources.GetObject("電子メールの送信.Image"), System.Drawing.Image)
        Me.電子メールの送信.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.電子メールの送信.ImageTransparentColor = System.Drawing.Color.Black
        Me.電子メールの送信.Name = "電子メールの送信"
        Me.電子メールの送信.Size = New System.Drawing.Size(315, 38)
        Me.電子メールの送信.Text = "このページを電子メールなどで送信(&M)"
        Me.電子メールの送信.ToolTipText = "このページを保存する際に現在のカーソル位置や制作者名を記録せずに読み取り専用として保存し、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "さらに通常のプレーンテキス" & _
            "トで同内容を保存します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "この機能で生成されるファイルは以前のHarukaとは互換性がありません。"
        'ToolStripSeparator9
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(312, 6)
        '印刷PToolStripButton
        Me.印刷PToolStripButton.Image = CType(resources.GetObject("印刷PToolStripButton.Image"), System.Drawing.Image)
        Me.印刷PToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.印刷PToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.印刷PToolStripButton.Name = "印刷PToolStripButton"
        Me.印刷PToolStripButton.Size = New System.Drawing.Size(315, 38)
        Me.印刷PToolStripButton.Text = "印刷(&R)..."
        Me.印刷PToolStripButton.ToolTipText = "現在表示されているページを印刷します。印刷設定は次の画面で行えます。"
        'ToolStripSeparator27
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(312, 6)
        '設定CToolStripMenuItem
        Me.設定CToolStripMenuItem.Image = CType(resources.GetObject("設定CToolStripMenuItem.Image"), System.Drawing.Image)
        Me.設定CToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.設定CToolStripMenuItem.Name = "設定CToolStripMenuItem"
        Me.設定CToolStripMenuItem.Size = New System.Drawing.Size(315, 38)
        Me.設定CToolStripMenuItem.Text = "設定(&C)"
        Me.設定CToolStripMenuItem.ToolTipText = "Looseleafの設定画面を表示します。"
        'ヘルプとサポートHToolStripMenuItem
        Me.ヘルプとサポートHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem23})
        Me.ヘルプとサポートHToolStripMenuItem.Image = CType(resources.GetObject("ヘルプとサポートHToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ヘルプとサポートHToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ヘルプとサポートHToolStripMenuItem.Name = "ヘルプとサポートHToolStripMenuItem"
        Me.ヘルプとサポートHToolStripMenuItem.Size = New System.Drawing.Size(315, 38)
        Me.ヘルプとサポートHToolStripMenuItem.Text = "ヘルプとサポート(&H)..."
        Me.ヘルプとサポートHToolStripMenuItem.ToolTipText = "ヘルプ画面を表示します。"
        'ToolStripMenuItem23
        Me.ToolStripMenuItem23.Image = CType(resources.GetObject("ToolStripMenuItem23.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem23.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(242, 38)
        Me.ToolStripMenuItem23.Text = "Looseleaf ガイドブック(&G)"
        Me.ToolStripMenuItem23.ToolTipText = "Looseleafのガイドブックを表示します。インストール後一番最初に表示されるページはこのペー" & _
            "ジです。"
        '終了XToolStripMenuItem1
        Me.終了XToolStripMenuItem1.Image = CType(resources.GetObject("終了XToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.終了XToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.終了XToolStripMenuItem1.Name = "終了XToolStripMenuItem1"
        Me.終了XToolStripMenuItem1.Size = New System.Drawing.Size(315, 38)
        Me.終了XToolStripMenuItem1.Text = "終了(&X)"
        Me.終了XToolStripMenuItem1.ToolTipText = "Looseleafを終了します。"
        'Sansho_Close
        Me.Sansho_Close.Dock = System.Windows.Forms.DockStyle.Top
        Me.Sansho_Close.Image = CType(resources.GetObject("Sansho_Close.Image"), System.Drawing.Image)
        Me.Sansho_Close.Location = New System.Drawing.Point(3, 3)
        Me.Sansho_Close.Name = "Sansho_Close"
        Me.Sansho_Close.Size = New System.Drawing.Size(24, 24)
        Me.Sansho_Close.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Sansho_Close, "参照ペインを閉じます。")
        Me.Sansho_Close.UseVisualStyleBackColor = True
        'Sansho_Sync
        Me.Sansho_Sync.Appearance = System.Windows.Forms.Appearance.Button
        Me.Sansho_Sync.Dock = System.Windows.Forms.DockStyle.Top
        Me.Sansho_Sync.Image = My.Resources.Resources.sansho_sync_start
        Me.Sansho_Sync.Location = New System.Drawing.Point(3, 27)
        Me.Sansho_Sync.Name = "Sansho_Sync"
        Me.Sansho_Sync.Size = New System.Drawing.Size(24, 24)
        Me.Sansho_Sync.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Sansho_Sync, "参照ペインの内容を更新して同期します。")
        Me.Sansho_Sync.UseVisualStyleBackColor = True
        'OpenFileDialog2
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        Me.OpenFileDialog2.RestoreDirectory = True
        Me.OpenFileDialog2.SupportMultiDottedExtensions = True
        'SaveFileDialog3
        Me.SaveFileDialog3.Filter = "Daldeza Looseleafノート|*.hrk"
        Me.SaveFileDialog3.RestoreDirectory = True
        Me.SaveFileDialog3.SupportMultiDottedExtensions = True
        Me.SaveFileDialog3.Title = "新しいページの作成"
        '更新の再通知
        Me.更新の再通知.Interval = 1800000
        '更新状況を消す
        Me.更新状況を消す.Interval = 30000
        '自動更新
        Me.自動更新.WorkerSupportsCancellation = True
        'ColorDialog1
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        'SaveFileDialog2
        Me.SaveFileDialog2.Filter = "Daldeza Looseleafノート|*.hrk|Haruka 2006形式メモ|*.hrk|HTMLファイル|*.html|テキストファイル|*.t" & _
            "xt|すべてのファイル|*.*"
        Me.SaveFileDialog2.RestoreDirectory = True
        Me.SaveFileDialog2.SupportMultiDottedExtensions = True
        Me.SaveFileDialog2.Title = "Daldeza Looseleaf ノートブックの保存"
        'SaveFileDialog1
        Me.SaveFileDialog1.Filter = "Daldeza Looseleafノート|*.hrk|Haruka 2006形式メモ|*.hrk|HTMLファイル|*.html|テキストファイル|*.t" & _
            "xt|すべてのファイル|*.*"
        Me.SaveFileDialog1.RestoreDirectory = True
        Me.SaveFileDialog1.SupportMultiDottedExtensions = True
        Me.SaveFileDialog1.Title = "Daldeza Looseleaf コピーを保存"
        'OpenFileDialog1
        Me.OpenFileDialog1.Filter = "Daldeza Looseleaf ノート|*.hrk"
        Me.OpenFileDialog1.RestoreDirectory = True
        Me.OpenFileDialog1.SupportMultiDottedExtensions = True
        Me.OpenFileDialog1.Title = "ノートブックを開く"
        '開くOToolStripMenuItem
        Me.開くOToolStripMenuItem.Name = "開くOToolStripMenuItem"
        Me.開くOToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.開くOToolStripMenuItem.Text = "この場所を表示(&O)"
        'このフォルダーをここから削除DToolStripMenuItem
        Me.このフォルダーをここから削除DToolStripMenuItem.Name = "このフォルダーをここから削除DToolStripMenuItem"
        Me.このフォルダーをここから削除DToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.このフォルダーをここから削除DToolStripMenuItem.Text = "この場所を閉じる(&D)"
        'ToolStripSeparator29
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(188, 6)
        '場所の追加AToolStripMenuItem
        Me.場所の追加AToolStripMenuItem.Name = "場所の追加AToolStripMenuItem"
        Me.場所の追加AToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.場所の追加AToolStripMenuItem.Text = "場所の追加(&A)"
        '場所の編集EToolStripMenuItem
        Me.場所の編集EToolStripMenuItem.Name = "場所の編集EToolStripMenuItem"
        Me.場所の編集EToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.場所の編集EToolStripMenuItem.Text = "場所の編集(&E)"
        'Toolstrip2Context
        Me.Toolstrip2Context.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くOToolStripMenuItem, Me.このフォルダーをここから削除DToolStripMenuItem, Me.ToolStripSeparator29, Me.場所の追加AToolStripMenuItem, Me.場所の編集EToolStripMenuItem})
        Me.Toolstrip2Context.Name = "Toolstrip2Context"
        Me.Toolstrip2Context.Size = New System.Drawing.Size(192, 98)
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(336, 22)
        Me.ToolStripMenuItem1.Text = "コピー"
        '参照ペインを閉じてメインペインに表示するMToolStripMenuItem
        Me.参照ペインを閉じてメインペインに表示するMToolStripMenuItem.Name = "参照ペインを閉じてメインペインに表示するMToolStripMenuItem"
        Me.参照ペインを閉じてメインペインに表示するMToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.参照ペインを閉じてメインペインに表示するMToolStripMenuItem.Text = "参照ペインを閉じてメインペインに表示する(&M)"
        '参照ペインと本文を入れ替えるNToolStripMenuItem
        Me.参照ペインと本文を入れ替えるNToolStripMenuItem.Name = "参照ペインと本文を入れ替えるNToolStripMenuItem"
        Me.参照ペインと本文を入れ替えるNToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.参照ペインと本文を入れ替えるNToolStripMenuItem.Text = "参照ペインと本文を入れ替える(&N)"
        'ToolStripSeparator26
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(333, 6)
        'ToolStripMenuItem5
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(336, 22)
        Me.ToolStripMenuItem5.Text = "選択された単語で検索"
        'ToolStripMenuItem7
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(336, 22)
        Me.ToolStripMenuItem7.Text = "選択された単語で<name>を検索"
        'ToolStripSeparator28
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(333, 6)
        'ToolStripMenuItem8
        Me.ToolStripMenuItem8.Image = CType(resources.GetObject("ToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(336, 22)
        Me.ToolStripMenuItem8.Text = "選択された文字数の計算"
        'ContextMenuStrip3
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.参照ペインを閉じてメインペインに表示するMToolStripMenuItem, Me.参照ペインと本文を入れ替えるNToolStripMenuItem, Me.ToolStripSeparator26, Me.ToolStripMenuItem5, Me.ToolStripMenuItem7, Me.ToolStripSeparator28, Me.ToolStripMenuItem8})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(337, 148)
        'コピー
        Me.コピー.Name = "コピー"
        Me.コピー.Size = New System.Drawing.Size(263, 22)
        Me.コピー.Text = "コピー"
        '切り取り
        Me.切り取り.Name = "切り取り"
        Me.切り取り.Size = New System.Drawing.Size(263, 22)
        Me.切り取り.Text = "切り取り"
        '貼り付け
        Me.貼り付け.Name = "貼り付け"
        Me.貼り付け.Size = New System.Drawing.Size(263, 22)
        Me.貼り付け.Text = "貼り付け"
        'ToolStripSeparator14
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(260, 6)
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(263, 22)
        Me.ToolStripMenuItem2.Text = "参照ペインに表示する"
        '参照ペインと本文を入れ替えるNToolStripMenuItem1
        Me.参照ペインと本文を入れ替えるNToolStripMenuItem1.Name = "参照ペインと本文を入れ替えるNToolStripMenuItem1"
        Me.参照ペインと本文を入れ替えるNToolStripMenuItem1.Size = New System.Drawing.Size(263, 22)
        Me.参照ペインと本文を入れ替えるNToolStripMenuItem1.Text = "本文と参照ペインを入れ替える(&N)"
        'ToolStripSeparator12
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(260, 6)
        '選択された単語で検索
        Me.選択された単語で検索.Name = "選択された単語で検索"
        Me.選択された単語で検索.Size = New System.Drawing.Size(263, 22)
        Me.選択された単語で検索.Text = "選択された単語で検索"
        'ネット検索
        Me.ネット検索.Image = CType(resources.GetObject("ネット検索.Image"), System.Drawing.Image)
        Me.ネット検索.Name = "ネット検索"
        Me.ネット検索.Size = New System.Drawing.Size(263, 22)
        Me.ネット検索.Text = "選択された単語で<name>を検索"
        'ToolStripSeparator17
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(260, 6)
        '選択された文字数の計算ToolStripMenuItem
        Me.選択された文字数の計算ToolStripMenuItem.Image = CType(resources.GetObject("選択された文字数の計算ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.選択された文字数の計算ToolStripMenuItem.Name = "選択された文字数の計算ToolStripMenuItem"
        Me.選択された文字数の計算ToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.選択された文字数の計算ToolStripMenuItem.Text = "選択された文字数の計算"
        'ContextMenuStrip2
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.コピー, Me.切り取り, Me.貼り付け, Me.ToolStripSeparator14, Me.ToolStripMenuItem2, Me.参照ペインと本文を入れ替えるNToolStripMenuItem1, Me.ToolStripSeparator12, Me.選択された単語で検索, Me.ネット検索, Me.ToolStripSeparator17, Me.選択された文字数の計算ToolStripMenuItem, Me.ToolStripSeparator10, Me.図として保存ToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(264, 226)
        'ToolStripSeparator10
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(260, 6)
        '図として保存ToolStripMenuItem
        Me.図として保存ToolStripMenuItem.Image = CType(resources.GetObject("図として保存ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.図として保存ToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.図として保存ToolStripMenuItem.Name = "図として保存ToolStripMenuItem"
        Me.図として保存ToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.図として保存ToolStripMenuItem.Text = "図として保存..."
        'Panel1
        Me.Panel1.AutoSize = False
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1020, 91)
        Me.Panel1.TabIndex = 5
        'TableLayoutPanel1
        Me.TableLayoutPanel1.AutoSize = False
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 3.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.MenuStrip2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1020, 91)
        Me.TableLayoutPanel1.TabIndex = 9
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(47, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.SetRowSpan(Me.TabControl1, 2)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(973, 91)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 2
        'TabPage1
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(965, 65)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ホーム"
        Me.TabPage1.UseVisualStyleBackColor = True
        'TableLayoutPanel2
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.36992!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.31662!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.31346!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox4, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox3, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox1, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(965, 65)
        Me.TableLayoutPanel2.TabIndex = 0
        'GroupBox4
        Me.GroupBox4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox4.Controls.Add(Me.ToolStrip8)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(656, 0)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox4.Size = New System.Drawing.Size(73, 59)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "お気に入り"
        'ToolStrip8
        Me.ToolStrip8.AutoSize = False
        Me.ToolStrip8.CanOverflow = False
        Me.ToolStrip8.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton2})
        Me.ToolStrip8.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip8.Name = "ToolStrip8"
        Me.ToolStrip8.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip8.Size = New System.Drawing.Size(67, 39)
        Me.ToolStrip8.Stretch = True
        Me.ToolStrip8.TabIndex = 0
        Me.ToolStrip8.Text = "ToolStrip8"
        'ToolStripSplitButton2
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton2.Image = CType(resources.GetObject("ToolStripSplitButton2.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton2.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripSplitButton2.Size = New System.Drawing.Size(32, 23)
        Me.ToolStripSplitButton2.Text = "ブックマーク"
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.ToolStrip7)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(736, 0)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox3.Size = New System.Drawing.Size(227, 59)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "段落"
        'ToolStrip7
        Me.ToolStrip7.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.箇条書き, Me.ToolStripSeparator25, Me.ToolStripTextBox1, Me.インデントの解除, Me.インデント, Me.RightIndentToolstripButton, Me.ToolStripSeparator16, Me.左揃え, Me.中央揃え, Me.右揃え})
        Me.ToolStrip7.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip7.Size = New System.Drawing.Size(221, 39)
        Me.ToolStrip7.Stretch = True
        Me.ToolStrip7.TabIndex = 0
        Me.ToolStrip7.Text = "ToolStrip7"
        '箇条書き
        Me.箇条書き.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.箇条書き.Image = CType(resources.GetObject("箇条書き.Image"), System.Drawing.Image)
        Me.箇条書き.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.箇条書き.Margin = New System.Windows.Forms.Padding(3)
        Me.箇条書き.Name = "箇条書き"
        Me.箇条書き.Size = New System.Drawing.Size(23, 23)
        Me.箇条書き.Text = "箇条書き"
        'ToolStripSeparator25
        Me.ToolStripSeparator25.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 23)
        'ToolStripTextBox1
        Me.ToolStripTextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripTextBox1.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripTextBox1.MaxLength = 3
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(50, 23)
        'インデントの解除
        Me.インデントの解除.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.インデントの解除.Image = CType(resources.GetObject("インデントの解除.Image"), System.Drawing.Image)
        Me.インデントの解除.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.インデントの解除.Margin = New System.Windows.Forms.Padding(3)
        Me.インデントの解除.Name = "インデントの解除"
        Me.インデントの解除.Size = New System.Drawing.Size(23, 23)
        Me.インデントの解除.Text = "インデントの解除"
        'インデント
        Me.インデント.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.インデント.Image = CType(resources.GetObject("インデント.Image"), System.Drawing.Image)
        Me.インデント.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.インデント.Margin = New System.Windows.Forms.Padding(3)
        Me.インデント.Name = "インデント"
        Me.インデント.Size = New System.Drawing.Size(23, 23)
        Me.インデント.Text = "インデント"
        'RightIndentToolstripButton
        Me.RightIndentToolstripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RightIndentToolstripButton.Image = CType(resources.GetObject("RightIndentToolstripButton.Image"), System.Drawing.Image)
        Me.RightIndentToolstripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RightIndentToolstripButton.Name = "RightIndentToolstripButton"
        Me.RightIndentToolstripButton.Size = New System.Drawing.Size(23, 26)
        Me.RightIndentToolstripButton.Text = "RightIndent"
        Me.RightIndentToolstripButton.ToolTipText = "右側の余白を設定します。"
        'ToolStripSeparator16
        Me.ToolStripSeparator16.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 23)
        '左揃え
        Me.左揃え.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.左揃え.Image = CType(resources.GetObject("左揃え.Image"), System.Drawing.Image)
        Me.左揃え.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.左揃え.Margin = New System.Windows.Forms.Padding(3)
        Me.左揃え.Name = "左揃え"
        Me.左揃え.Size = New System.Drawing.Size(23, 20)
        Me.左揃え.Text = "左揃え"
        '中央揃え
        Me.中央揃え.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.中央揃え.Image = CType(resources.GetObject("中央揃え.Image"), System.Drawing.Image)
        Me.中央揃え.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.中央揃え.Margin = New System.Windows.Forms.Padding(3)
        Me.中央揃え.Name = "中央揃え"
        Me.中央揃え.Size = New System.Drawing.Size(23, 20)
        Me.中央揃え.Text = "中央揃え"
        '右揃え
        Me.右揃え.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.右揃え.Image = CType(resources.GetObject("右揃え.Image"), System.Drawing.Image)
        Me.右揃え.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.右揃え.Margin = New System.Windows.Forms.Padding(3)
        Me.右揃え.Name = "右揃え"
        Me.右揃え.Size = New System.Drawing.Size(23, 20)
        Me.右揃え.Text = "右揃え"
        'GroupBox2
        Me.GroupBox2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox2.Controls.Add(Me.ToolStrip2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(5, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox2.Size = New System.Drawing.Size(412, 59)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "フォント"
        'ToolStrip2
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip2.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox1, Me.ToolStripComboBox2, Me.ToolStripSeparator2, Me.太字, Me.斜体, Me.下線, Me.取り消し線, Me.上付き, Me.下付き, Me.ToolStripSeparator3, Me.フォント色の設定, Me.マーカー})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip2.Margin = New System.Windows.Forms.Padding(5)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip2.Size = New System.Drawing.Size(406, 39)
        Me.ToolStrip2.Stretch = True
        Me.ToolStrip2.TabIndex = 3
        'ToolStripComboBox1
        Me.ToolStripComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ToolStripComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ToolStripComboBox1.AutoSize = False
        Me.ToolStripComboBox1.DropDownHeight = 400
        Me.ToolStripComboBox1.DropDownWidth = 300
        Me.ToolStripComboBox1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripComboBox1.IntegralHeight = False
        Me.ToolStripComboBox1.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripComboBox1.MaxDropDownItems = 10
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(150, 21)
        Me.ToolStripComboBox1.Sorted = True
        'ToolStripComboBox2
        Me.ToolStripComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ToolStripComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ToolStripComboBox2.DropDownWidth = 20
        Me.ToolStripComboBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripComboBox2.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripComboBox2.MaxLength = 3
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(75, 23)
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '太字
        Me.太字.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.太字.Image = CType(resources.GetObject("太字.Image"), System.Drawing.Image)
        Me.太字.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.太字.Margin = New System.Windows.Forms.Padding(3)
        Me.太字.Name = "太字"
        Me.太字.Size = New System.Drawing.Size(23, 23)
        Me.太字.Text = "太字"
        '斜体
        Me.斜体.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.斜体.Image = CType(resources.GetObject("斜体.Image"), System.Drawing.Image)
        Me.斜体.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.斜体.Margin = New System.Windows.Forms.Padding(3)
        Me.斜体.Name = "斜体"
        Me.斜体.Size = New System.Drawing.Size(23, 23)
        Me.斜体.Text = "斜体"
        '下線
        Me.下線.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.下線.Image = CType(resources.GetObject("下線.Image"), System.Drawing.Image)
        Me.下線.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.下線.Margin = New System.Windows.Forms.Padding(3)
        Me.下線.Name = "下線"
        Me.下線.Size = New System.Drawing.Size(23, 23)
        Me.下線.Text = "下線"
        '取り消し線
        Me.取り消し線.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.取り消し線.Image = CType(resources.GetObject("取り消し線.Image"), System.Drawing.Image)
        Me.取り消し線.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.取り消し線.Name = "取り消し線"
        Me.取り消し線.Size = New System.Drawing.Size(23, 26)
        Me.取り消し線.Text = "ToolStripButton27"
        '上付き
        Me.上付き.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.上付き.Image = CType(resources.GetObject("上付き.Image"), System.Drawing.Image)
        Me.上付き.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.上付き.Name = "上付き"
        Me.上付き.Size = New System.Drawing.Size(23, 20)
        Me.上付き.Text = "上付け文字"
        '下付き
        Me.下付き.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.下付き.Image = CType(resources.GetObject("下付き.Image"), System.Drawing.Image)
        Me.下付き.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.下付き.Name = "下付き"
        Me.下付き.Size = New System.Drawing.Size(23, 20)
        Me.下付き.Text = "下付け文字"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        'フォント色の設定
        Me.フォント色の設定.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.フォント色の設定.Image = CType(resources.GetObject("フォント色の設定.Image"), System.Drawing.Image)
        Me.フォント色の設定.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.フォント色の設定.Margin = New System.Windows.Forms.Padding(3)
        Me.フォント色の設定.Name = "フォント色の設定"
        Me.フォント色の設定.Size = New System.Drawing.Size(23, 20)
        Me.フォント色の設定.Text = "文字色の変更"
        'マーカー
        Me.マーカー.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.マーカー.Image = CType(resources.GetObject("マーカー.Image"), System.Drawing.Image)
        Me.マーカー.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.マーカー.Margin = New System.Windows.Forms.Padding(3)
        Me.マーカー.Name = "マーカー"
        Me.マーカー.Size = New System.Drawing.Size(23, 20)
        Me.マーカー.Text = "マーカー"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.ToolStrip6)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(424, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox1.Size = New System.Drawing.Size(225, 59)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "クリップボード"
        'ToolStrip6
        Me.ToolStrip6.AllowMerge = False
        Me.ToolStrip6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.切り取りUToolStripButton, Me.コピーCToolStripButton, Me.貼り付けPToolStripButton, Me.ToolStripSeparator7, Me.検索, Me.ToolStripSeparator11, Me.元に戻す, Me.やり直し})
        Me.ToolStrip6.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip6.Size = New System.Drawing.Size(219, 39)
        Me.ToolStrip6.Stretch = True
        Me.ToolStrip6.TabIndex = 0
        Me.ToolStrip6.Text = "ToolStrip6"
        '切り取りUToolStripButton
        Me.切り取りUToolStripButton.Image = CType(resources.GetObject("切り取りUToolStripButton.Image"), System.Drawing.Image)
        Me.切り取りUToolStripButton.Margin = New System.Windows.Forms.Padding(3)
        Me.切り取りUToolStripButton.Name = "切り取りUToolStripButton"
        Me.切り取りUToolStripButton.Size = New System.Drawing.Size(23, 23)
        'コピーCToolStripButton
        Me.コピーCToolStripButton.AutoSize = False
        Me.コピーCToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.コピーCToolStripButton.Image = CType(resources.GetObject("コピーCToolStripButton.Image"), System.Drawing.Image)
        Me.コピーCToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.コピーCToolStripButton.Margin = New System.Windows.Forms.Padding(3)
        Me.コピーCToolStripButton.Name = "コピーCToolStripButton"
        Me.コピーCToolStripButton.Size = New System.Drawing.Size(23, 23)
        Me.コピーCToolStripButton.Text = "コピー"
        '貼り付けPToolStripButton
        Me.貼り付けPToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.貼り付けPToolStripButton.Image = CType(resources.GetObject("貼り付けPToolStripButton.Image"), System.Drawing.Image)
        Me.貼り付けPToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.貼り付けPToolStripButton.Margin = New System.Windows.Forms.Padding(3)
        Me.貼り付けPToolStripButton.Name = "貼り付けPToolStripButton"
        Me.貼り付けPToolStripButton.Size = New System.Drawing.Size(23, 23)
        Me.貼り付けPToolStripButton.Text = "貼り付け"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 23)
        '検索
        Me.検索.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.検索.Image = CType(resources.GetObject("検索.Image"), System.Drawing.Image)
        Me.検索.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.検索.Margin = New System.Windows.Forms.Padding(3)
        Me.検索.Name = "検索"
        Me.検索.Size = New System.Drawing.Size(23, 23)
        Me.検索.Text = "インスタント検索"
        'ToolStripSeparator11
        Me.ToolStripSeparator11.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 23)
        '元に戻す
        Me.元に戻す.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.元に戻す.Image = CType(resources.GetObject("元に戻す.Image"), System.Drawing.Image)
        Me.元に戻す.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.元に戻す.Margin = New System.Windows.Forms.Padding(3)
        Me.元に戻す.Name = "元に戻す"
        Me.元に戻す.Size = New System.Drawing.Size(23, 23)
        Me.元に戻す.Text = "元に戻す"
        'やり直し
        Me.やり直し.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.やり直し.Image = CType(resources.GetObject("やり直し.Image"), System.Drawing.Image)
        Me.やり直し.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.やり直し.Margin = New System.Windows.Forms.Padding(3)
        Me.やり直し.Name = "やり直し"
        Me.やり直し.Size = New System.Drawing.Size(23, 23)
        Me.やり直し.Text = "やり直し"
        'TabPage2
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(965, 65)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "表示"
        Me.TabPage2.UseVisualStyleBackColor = True
        'TableLayoutPanel3
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.47894!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.52106!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox7, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox6, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox5, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(965, 65)
        Me.TableLayoutPanel3.TabIndex = 0
        'GroupBox7
        Me.GroupBox7.Controls.Add(Me.ToolStrip10)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Location = New System.Drawing.Point(621, 0)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox7.Size = New System.Drawing.Size(342, 59)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "検索"
        'ToolStrip10
        Me.ToolStrip10.AutoSize = False
        Me.ToolStrip10.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton4})
        Me.ToolStrip10.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip10.Margin = New System.Windows.Forms.Padding(5)
        Me.ToolStrip10.Name = "ToolStrip10"
        Me.ToolStrip10.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip10.Size = New System.Drawing.Size(336, 39)
        Me.ToolStrip10.TabIndex = 0
        Me.ToolStrip10.Text = "ToolStrip10"
        'ToolStripButton3
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(52, 26)
        Me.ToolStripButton3.Text = "検索"
        'ToolStripButton4
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(52, 26)
        Me.ToolStripButton4.Text = "置換"
        'GroupBox6
        Me.GroupBox6.Controls.Add(Me.ToolStrip1)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox6.Location = New System.Drawing.Point(267, 0)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox6.Size = New System.Drawing.Size(347, 59)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "挿入"
        'ToolStrip1
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.画像PToolStripMenuItem, Me.ファイルFToolStripMenuItem1, Me.ToolStripSeparator23, Me.日付と時刻TToolStripMenuItem})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip1.Margin = New System.Windows.Forms.Padding(5)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip1.Size = New System.Drawing.Size(341, 39)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '画像PToolStripMenuItem
        Me.画像PToolStripMenuItem.Image = CType(resources.GetObject("画像PToolStripMenuItem.Image"), System.Drawing.Image)
        Me.画像PToolStripMenuItem.Name = "画像PToolStripMenuItem"
        Me.画像PToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.画像PToolStripMenuItem.Size = New System.Drawing.Size(77, 29)
        Me.画像PToolStripMenuItem.Text = "画像(&P)"
        'ファイルFToolStripMenuItem1
        Me.ファイルFToolStripMenuItem1.Image = CType(resources.GetObject("ファイルFToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ファイルFToolStripMenuItem1.Name = "ファイルFToolStripMenuItem1"
        Me.ファイルFToolStripMenuItem1.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.ファイルFToolStripMenuItem1.Size = New System.Drawing.Size(101, 29)
        Me.ファイルFToolStripMenuItem1.Text = "ファイル(&F)"
        'ToolStripSeparator23
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 29)
        '日付と時刻TToolStripMenuItem
        Me.日付と時刻TToolStripMenuItem.Image = CType(resources.GetObject("日付と時刻TToolStripMenuItem.Image"), System.Drawing.Image)
        Me.日付と時刻TToolStripMenuItem.Name = "日付と時刻TToolStripMenuItem"
        Me.日付と時刻TToolStripMenuItem.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.日付と時刻TToolStripMenuItem.Size = New System.Drawing.Size(114, 29)
        Me.日付と時刻TToolStripMenuItem.Text = "日付と時刻(&T)"
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.ToolStrip9)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(5, 0)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox5.Size = New System.Drawing.Size(255, 59)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "エキストラ"
        'ToolStrip9
        Me.ToolStrip9.AutoSize = False
        Me.ToolStrip9.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ノートの領域を拡大, Me.ToolStripSeparator13, Me.拡縮ZToolStripMenuItem})
        Me.ToolStrip9.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip9.Margin = New System.Windows.Forms.Padding(5)
        Me.ToolStrip9.Name = "ToolStrip9"
        Me.ToolStrip9.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip9.Size = New System.Drawing.Size(249, 39)
        Me.ToolStrip9.Stretch = True
        Me.ToolStrip9.TabIndex = 0
        Me.ToolStrip9.Text = "ToolStrip9"
        'ノートの領域を拡大
        Me.ノートの領域を拡大.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ノートの領域を拡大.Image = CType(resources.GetObject("ノートの領域を拡大.Image"), System.Drawing.Image)
        Me.ノートの領域を拡大.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ノートの領域を拡大.Name = "ノートの領域を拡大"
        Me.ノートの領域を拡大.Size = New System.Drawing.Size(23, 26)
        Me.ノートの領域を拡大.Text = "ノートの領域を拡大"
        'ToolStripSeparator13
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 29)
        '拡縮ZToolStripMenuItem
        Me.拡縮ZToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.拡縮ZToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AToolStripMenuItem, Me.BToolStripMenuItem, Me.CToolStripMenuItem, Me.DToolStripMenuItem, Me.EToolStripMenuItem, Me.FToolStripMenuItem, Me.GToolStripMenuItem, Me.HToolStripMenuItem, Me.IToolStripMenuItem})
        Me.拡縮ZToolStripMenuItem.Image = CType(resources.GetObject("拡縮ZToolStripMenuItem.Image"), System.Drawing.Image)
        Me.拡縮ZToolStripMenuItem.Name = "拡縮ZToolStripMenuItem"
        Me.拡縮ZToolStripMenuItem.Size = New System.Drawing.Size(29, 26)
        Me.拡縮ZToolStripMenuItem.Text = "拡縮(&Z)"
        'AToolStripMenuItem
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.AToolStripMenuItem.Text = "200%(&A)"
        'BToolStripMenuItem
        Me.BToolStripMenuItem.Name = "BToolStripMenuItem"
        Me.BToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.BToolStripMenuItem.Text = "180%(&B)"
        'CToolStripMenuItem
        Me.CToolStripMenuItem.Name = "CToolStripMenuItem"
        Me.CToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.CToolStripMenuItem.Text = "160%(&C)"
        'DToolStripMenuItem
        Me.DToolStripMenuItem.Name = "DToolStripMenuItem"
        Me.DToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.DToolStripMenuItem.Text = "140%(&D)"
        'EToolStripMenuItem
        Me.EToolStripMenuItem.Name = "EToolStripMenuItem"
        Me.EToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.EToolStripMenuItem.Text = "120%(&E)"
        'FToolStripMenuItem
        Me.FToolStripMenuItem.Name = "FToolStripMenuItem"
        Me.FToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.FToolStripMenuItem.Text = "100%(&F)"
        'GToolStripMenuItem
        Me.GToolStripMenuItem.Name = "GToolStripMenuItem"
        Me.GToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.GToolStripMenuItem.Text = "80%(&G)"
        'HToolStripMenuItem
        Me.HToolStripMenuItem.Name = "HToolStripMenuItem"
        Me.HToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.HToolStripMenuItem.Text = "60%(&H)"
        'IToolStripMenuItem
        Me.IToolStripMenuItem.Name = "IToolStripMenuItem"
        Me.IToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.IToolStripMenuItem.Text = "50%(&I)"
        'TabPage5
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage5.Controls.Add(Me.Label6)
        Me.TabPage5.Controls.Add(Me.Label2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(965, 65)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "エクスプローラー"
        Me.TabPage5.UseVisualStyleBackColor = True
        'TableLayoutPanel6
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.676349!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 92.32365!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.Controls.Add(Me.GroupBox17, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(965, 65)
        Me.TableLayoutPanel6.TabIndex = 1
        'GroupBox17
        Me.GroupBox17.Controls.Add(Me.ToolStrip20)
        Me.GroupBox17.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox17.Location = New System.Drawing.Point(5, 0)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox17.Size = New System.Drawing.Size(67, 59)
        Me.GroupBox17.TabIndex = 0
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "ナビゲート"
        'ToolStrip20
        Me.ToolStrip20.AutoSize = False
        Me.ToolStrip20.CanOverflow = False
        Me.ToolStrip20.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip20.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton26, Me.ToolStripButton28})
        Me.ToolStrip20.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip20.Margin = New System.Windows.Forms.Padding(5)
        Me.ToolStrip20.Name = "ToolStrip20"
        Me.ToolStrip20.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip20.Size = New System.Drawing.Size(61, 39)
        Me.ToolStrip20.Stretch = True
        Me.ToolStrip20.TabIndex = 0
        Me.ToolStrip20.Text = "ToolStrip20"
        'ToolStripButton26
        Me.ToolStripButton26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton26.Image = CType(resources.GetObject("ToolStripButton26.Image"), System.Drawing.Image)
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripButton26.Size = New System.Drawing.Size(23, 26)
        'ToolStripButton28
        Me.ToolStripButton28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton28.Image = CType(resources.GetObject("ToolStripButton28.Image"), System.Drawing.Image)
        Me.ToolStripButton28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton28.Name = "ToolStripButton28"
        Me.ToolStripButton28.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripButton28.Size = New System.Drawing.Size(23, 26)
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(540, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "h"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(496, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "h"
        'Panel2
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.SplitContainer1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 91)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.Panel2.Size = New System.Drawing.Size(1020, 651)
        Me.Panel2.TabIndex = 6
        'SplitContainer1
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(5, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer1.Name = "SplitContainer1"
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel1MinSize = 400
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SplitContainer1.Panel2.Controls.Add(Me.SubPain)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(1)
        Me.SplitContainer1.Panel2MinSize = 100
        Me.SplitContainer1.Size = New System.Drawing.Size(1010, 646)
        Me.SplitContainer1.SplitterDistance = 799
        Me.SplitContainer1.TabIndex = 0
        'SplitContainer2
        Me.SplitContainer2.BackColor = System.Drawing.Color.White
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer2.Panel1
        Me.SplitContainer2.Panel1.Controls.Add(Me.MainPain)
        Me.SplitContainer2.Panel1.Controls.Add(Me.RichTextBox5)
        'SplitContainer2.Panel2
        Me.SplitContainer2.Panel2.Controls.Add(Me.RichTextBox4)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel7)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel5)
        Me.SplitContainer2.Panel2Collapsed = True
        Me.SplitContainer2.Size = New System.Drawing.Size(797, 644)
        Me.SplitContainer2.SplitterDistance = 29
        Me.SplitContainer2.SplitterWidth = 2
        Me.SplitContainer2.TabIndex = 1
        'MainPain
        Me.MainPain.Controls.Add(Me.MenuStrip1)
        Me.MainPain.Controls.Add(Me.notepanel)
        Me.MainPain.Controls.Add(Me.Panel4)
        Me.MainPain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPain.Location = New System.Drawing.Point(0, 0)
        Me.MainPain.Name = "MainPain"
        Me.MainPain.Size = New System.Drawing.Size(797, 644)
        Me.MainPain.TabIndex = 7
        'MenuStrip1
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.編集EToolStripMenuItem, Me.MenuItemHelp, Me.設定ToolStripMenuItem, Me.表示ToolStripMenuItem, Me.お気に入りメニュー})
        Me.MenuStrip1.Location = New System.Drawing.Point(34, 87)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1020, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        'ファイルFToolStripMenuItem
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ノートの新規作成NToolStripMenuItem, Me.ノートを開くOToolStripMenuItem, Me.参照して開くRToolStripMenuItem, Me.ToolStripSeparator15, Me.ノートのコピーを保存SToolStripMenuItem, Me.このページを電子メールで送信MToolStripMenuItem, Me.ToolStripSeparator18, Me.このノートを最終版として保存ToolStripMenuItem, Me.このページを暗号化EToolStripMenuItem, Me.ToolStripSeparator5, Me.印刷RToolStripMenuItem, Me.印刷プレビューPToolStripMenuItem, Me.印刷の設定EToolStripMenuItem, Me.ToolStripSeparator6, Me.終了XToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        'ノートの新規作成NToolStripMenuItem
        Me.ノートの新規作成NToolStripMenuItem.Name = "ノートの新規作成NToolStripMenuItem"
        Me.ノートの新規作成NToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.ノートの新規作成NToolStripMenuItem.Text = "ノートブックおよびページの新規作成(&N)"
        'ノートを開くOToolStripMenuItem
        Me.ノートを開くOToolStripMenuItem.Name = "ノートを開くOToolStripMenuItem"
        Me.ノートを開くOToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.ノートを開くOToolStripMenuItem.Text = "ノートブックおよびページを開く(&O)"
        '参照して開くRToolStripMenuItem
        Me.参照して開くRToolStripMenuItem.Image = CType(resources.GetObject("参照して開くRToolStripMenuItem.Image"), System.Drawing.Image)
        Me.参照して開くRToolStripMenuItem.Name = "参照して開くRToolStripMenuItem"
        Me.参照して開くRToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.参照して開くRToolStripMenuItem.Text = "ページを参照して開く(&R)"
        'ToolStripSeparator15
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(296, 6)
        'ノートのコピーを保存SToolStripMenuItem
        Me.ノートのコピーを保存SToolStripMenuItem.Name = "ノートのコピーを保存SToolStripMenuItem"
        Me.ノートのコピーを保存SToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.ノートのコピーを保存SToolStripMenuItem.Text = "このページのコピーを保存(&A)"
        Me.ノートのコピーを保存SToolStripMenuItem.ToolTipText = "このページのコピーを保存します。制作者名と現在のカーソル位置が記録されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "また、以前のHarukaと互換" & _
            "性のある形式での保存も可能です。"
        'このページを電子メールで送信MToolStripMenuItem
        Me.このページを電子メールで送信MToolStripMenuItem.Name = "このページを電子メールで送信MToolStripMenuItem"
        Me.このページを電子メールで送信MToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.このページを電子メールで送信MToolStripMenuItem.Text = "このページを電子メールなどで送信(&M)"
        Me.このページを電子メールで送信MToolStripMenuItem.ToolTipText = "このページを保存する際に現在のカーソル位置や制作者名を記録せずに読み取り専用として保存し、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "さらに通常のプレーンテキスト" & _
            "で同内容を保存します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "この機能で生成されるファイルは以前のHarukaとは互換性がありません。"
        'ToolStripSeparator18
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(296, 6)
        'このノートを最終版として保存ToolStripMenuItem
        Me.このノートを最終版として保存ToolStripMenuItem.Image = CType(resources.GetObject("このノートを最終版として保存ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.このノートを最終版として保存ToolStripMenuItem.Name = "このノートを最終版として保存ToolStripMenuItem"
        Me.このノートを最終版として保存ToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.このノートを最終版として保存ToolStripMenuItem.Text = "このページを最終版として保存(&S)"
        Me.このノートを最終版として保存ToolStripMenuItem.ToolTipText = "このページを保存する際に現在のカーソル位置や制作者名を記録せずに読み取り専用として保存します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "また、以前のHarukaと互換性" & _
            "のある形式での保存も可能です。"
        'このページを暗号化EToolStripMenuItem
        Me.このページを暗号化EToolStripMenuItem.Image = CType(resources.GetObject("このページを暗号化EToolStripMenuItem.Image"), System.Drawing.Image)
        Me.このページを暗号化EToolStripMenuItem.Name = "このページを暗号化EToolStripMenuItem"
        Me.このページを暗号化EToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.このページを暗号化EToolStripMenuItem.Text = "このページを暗号化(&E)"
        Me.このページを暗号化EToolStripMenuItem.ToolTipText = "このページをパスワードで保護します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保護されたページはインテリサーチなどが行えなくなります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パスワード" & _
            "を忘れるとページを開くことができなくなります。"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(296, 6)
        '印刷RToolStripMenuItem
        Me.印刷RToolStripMenuItem.Name = "印刷RToolStripMenuItem"
        Me.印刷RToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.印刷RToolStripMenuItem.Text = "印刷(&R)"
        '印刷プレビューPToolStripMenuItem
        Me.印刷プレビューPToolStripMenuItem.Name = "印刷プレビューPToolStripMenuItem"
        Me.印刷プレビューPToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.印刷プレビューPToolStripMenuItem.Text = "印刷プレビュー(&P)"
        '印刷の設定EToolStripMenuItem
        Me.印刷の設定EToolStripMenuItem.Image = CType(resources.GetObject("印刷の設定EToolStripMenuItem.Image"), System.Drawing.Image)
        Me.印刷の設定EToolStripMenuItem.Name = "印刷の設定EToolStripMenuItem"
        Me.印刷の設定EToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.印刷の設定EToolStripMenuItem.Text = "印刷の設定(&E)"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(296, 6)
        '終了XToolStripMenuItem
        Me.終了XToolStripMenuItem.Name = "終了XToolStripMenuItem"
        Me.終了XToolStripMenuItem.Size = New System.Drawing.Size(299, 22)
        Me.終了XToolStripMenuItem.Text = "終了(&X)"
        '編集EToolStripMenuItem
        Me.編集EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.元に戻すToolStripMenuItem, Me.やり直しToolStripMenuItem, Me.ToolStripSeparator19, Me.切り取りToolStripMenuItem, Me.コピーToolStripMenuItem, Me.貼り付けToolStripMenuItem, Me.ToolStripSeparator20, Me.削除ToolStripMenuItem, Me.ToolStripSeparator21, Me.すべて選択ToolStripMenuItem, Me.ToolStripSeparator22, Me.検索ToolStripMenuItem, Me.置換RToolStripMenuItem, Me.挿入IToolStripMenuItem})
        Me.編集EToolStripMenuItem.Name = "編集EToolStripMenuItem"
        Me.編集EToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.編集EToolStripMenuItem.Text = "編集(&E)"
        '元に戻すToolStripMenuItem
        Me.元に戻すToolStripMenuItem.Name = "元に戻すToolStripMenuItem"
        Me.元に戻すToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.元に戻すToolStripMenuItem.Text = "元に戻す(&U)"
        'やり直しToolStripMenuItem
        Me.やり直しToolStripMenuItem.Name = "やり直しToolStripMenuItem"
        Me.やり直しToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.やり直しToolStripMenuItem.Text = "やり直し(&R)"
        'ToolStripSeparator19
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(151, 6)
        '切り取りToolStripMenuItem
        Me.切り取りToolStripMenuItem.Name = "切り取りToolStripMenuItem"
        Me.切り取りToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.切り取りToolStripMenuItem.Text = "切り取り(&T)"
        'コピーToolStripMenuItem
        Me.コピーToolStripMenuItem.Name = "コピーToolStripMenuItem"
        Me.コピーToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.コピーToolStripMenuItem.Text = "コピー(&C)"
        '貼り付けToolStripMenuItem
        Me.貼り付けToolStripMenuItem.Name = "貼り付けToolStripMenuItem"
        Me.貼り付けToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.貼り付けToolStripMenuItem.Text = "貼り付け(&P)"
        'ToolStripSeparator20
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(151, 6)
        '削除ToolStripMenuItem
        Me.削除ToolStripMenuItem.Image = CType(resources.GetObject("削除ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        Me.削除ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.削除ToolStripMenuItem.Text = "削除(&D)"
        'ToolStripSeparator21
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(151, 6)
        'すべて選択ToolStripMenuItem
        Me.すべて選択ToolStripMenuItem.Name = "すべて選択ToolStripMenuItem"
        Me.すべて選択ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.すべて選択ToolStripMenuItem.Text = "すべて選択(&A)"
        'ToolStripSeparator22
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(151, 6)
        '検索ToolStripMenuItem
        Me.検索ToolStripMenuItem.Name = "検索ToolStripMenuItem"
        Me.検索ToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.検索ToolStripMenuItem.Text = "検索(&F)"
        '置換RToolStripMenuItem
        Me.置換RToolStripMenuItem.Name = "置換RToolStripMenuItem"
        Me.置換RToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.置換RToolStripMenuItem.Text = "置換(&R)"
        '挿入IToolStripMenuItem
        Me.挿入IToolStripMenuItem.Image = CType(resources.GetObject("挿入IToolStripMenuItem.Image"), System.Drawing.Image)
        Me.挿入IToolStripMenuItem.Name = "挿入IToolStripMenuItem"
        Me.挿入IToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.挿入IToolStripMenuItem.Text = "挿入(&I)"
        'MenuItemHelp
        Me.MenuItemHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MenuItemHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MenuItemHelp.Image = CType(resources.GetObject("MenuItemHelp.Image"), System.Drawing.Image)
        Me.MenuItemHelp.Name = "MenuItemHelp"
        Me.MenuItemHelp.Size = New System.Drawing.Size(28, 20)
        Me.MenuItemHelp.Text = "ヘルプ(&H)"
        Me.MenuItemHelp.ToolTipText = "ヘルプ"
        '設定ToolStripMenuItem
        Me.設定ToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.設定ToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.設定ToolStripMenuItem.Image = CType(resources.GetObject("設定ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.Size = New System.Drawing.Size(28, 20)
        Me.設定ToolStripMenuItem.Text = "設定"
        Me.設定ToolStripMenuItem.ToolTipText = "設定を変更します。"
        '表示ToolStripMenuItem
        Me.表示ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ノートの領域を拡大NToolStripMenuItem})
        Me.表示ToolStripMenuItem.Name = "表示ToolStripMenuItem"
        Me.表示ToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.表示ToolStripMenuItem.Text = "表示(&V)"
        'ノートの領域を拡大NToolStripMenuItem
        Me.ノートの領域を拡大NToolStripMenuItem.Name = "ノートの領域を拡大NToolStripMenuItem"
        Me.ノートの領域を拡大NToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.ノートの領域を拡大NToolStripMenuItem.Text = "ノートの領域を拡大(&N)"
        'お気に入りメニュー
        Me.お気に入りメニュー.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ブックマークに追加AToolStripMenuItem, Me.ブックマークを整理SToolStripMenuItem, Me.ToolStripSeparator4, Me.ブックマーク一覧DToolStripMenuItem})
        Me.お気に入りメニュー.Name = "お気に入りメニュー"
        Me.お気に入りメニュー.Size = New System.Drawing.Size(110, 20)
        Me.お気に入りメニュー.Text = "ブックマーク(&B)"
        'ブックマークに追加AToolStripMenuItem
        Me.ブックマークに追加AToolStripMenuItem.Image = CType(resources.GetObject("ブックマークに追加AToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ブックマークに追加AToolStripMenuItem.Name = "ブックマークに追加AToolStripMenuItem"
        Me.ブックマークに追加AToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ブックマークに追加AToolStripMenuItem.Text = "ブックマークに追加(&A)"
        'ブックマークを整理SToolStripMenuItem
        Me.ブックマークを整理SToolStripMenuItem.Name = "ブックマークを整理SToolStripMenuItem"
        Me.ブックマークを整理SToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ブックマークを整理SToolStripMenuItem.Text = "ブックマークを整理(&S)"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(199, 6)
        'ブックマーク一覧DToolStripMenuItem
        Me.ブックマーク一覧DToolStripMenuItem.Name = "ブックマーク一覧DToolStripMenuItem"
        Me.ブックマーク一覧DToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ブックマーク一覧DToolStripMenuItem.Text = "ブックマーク一覧(&D)"
        'notepanel
        Me.notepanel.Controls.Add(Me.RichTextBox1)
        Me.notepanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.notepanel.Location = New System.Drawing.Point(0, 55)
        Me.notepanel.Margin = New System.Windows.Forms.Padding(0)
        Me.notepanel.Name = "notepanel"
        Me.notepanel.Size = New System.Drawing.Size(797, 589)
        Me.notepanel.TabIndex = 7
        'RichTextBox1
        Me.RichTextBox1.AcceptsTab = True
        Me.RichTextBox1.AutoWordSelection = True
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.BulletIndent = 25
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.EnableAutoDragDrop = True
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Black
        Me.RichTextBox1.HideSelection = False
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(5)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.RichTextBox1.ShowSelectionMargin = True
        Me.RichTextBox1.Size = New System.Drawing.Size(797, 589)
        Me.RichTextBox1.TabIndex = 9
        Me.RichTextBox1.Text = My.Resources.Resources.searchtemp
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.LinkLabel1)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Panel11)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(797, 55)
        Me.Panel4.TabIndex = 6
        'LinkLabel1
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LinkLabel1.Location = New System.Drawing.Point(674, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.LinkLabel1.Size = New System.Drawing.Size(84, 31)
        Me.LinkLabel1.TabIndex = 7
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label1
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(797, 31)
        Me.Label1.TabIndex = 8
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Panel11
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel11.Location = New System.Drawing.Point(0, 54)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(797, 1)
        Me.Panel11.TabIndex = 5
        Me.Panel11.Visible = False
        'RichTextBox5
        Me.RichTextBox5.Location = New System.Drawing.Point(344, 248)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.Size = New System.Drawing.Size(100, 96)
        Me.RichTextBox5.TabIndex = 6
        Me.RichTextBox5.Text = My.Resources.Resources.searchtemp
        Me.RichTextBox5.Visible = False
        'RichTextBox4
        Me.RichTextBox4.BackColor = System.Drawing.Color.White
        Me.RichTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox4.ContextMenuStrip = Me.ContextMenuStrip3
        Me.RichTextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RichTextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox4.HideSelection = False
        Me.RichTextBox4.Location = New System.Drawing.Point(12, 35)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.ReadOnly = True
        Me.RichTextBox4.Size = New System.Drawing.Size(108, 11)
        Me.RichTextBox4.TabIndex = 2
        Me.RichTextBox4.Text = My.Resources.Resources.searchtemp
        'Panel7
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(0, 35)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(12, 11)
        Me.Panel7.TabIndex = 3
        'Panel6
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.ContextMenuStrip = Me.ContextMenuStrip3
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(120, 35)
        Me.Panel6.TabIndex = 2
        'Label4
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 35)
        Me.Label4.TabIndex = 2
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.UseMnemonic = False
        'Panel5
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.Sansho_Sync)
        Me.Panel5.Controls.Add(Me.Sansho_Close)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(120, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel5.Size = New System.Drawing.Size(30, 46)
        Me.Panel5.TabIndex = 1
        'SubPain
        Me.SubPain.Controls.Add(Me.SplitContainer3)
        Me.SubPain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SubPain.Location = New System.Drawing.Point(1, 1)
        Me.SubPain.Margin = New System.Windows.Forms.Padding(0)
        Me.SubPain.Name = "SubPain"
        Me.SubPain.Size = New System.Drawing.Size(203, 642)
        Me.SubPain.TabIndex = 0
        'SplitContainer3
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.IsSplitterFixed = True
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer3.Name = "SplitContainer3"
        'SplitContainer3.Panel1
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        'SplitContainer3.Panel2
        Me.SplitContainer3.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel12)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel8)
        Me.SplitContainer3.Panel2MinSize = 40
        Me.SplitContainer3.Size = New System.Drawing.Size(203, 642)
        Me.SplitContainer3.SplitterDistance = 162
        Me.SplitContainer3.SplitterWidth = 1
        Me.SplitContainer3.TabIndex = 1
        'SplitContainer4
        Me.SplitContainer4.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.IsSplitterFixed = True
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer4.Panel1
        Me.SplitContainer4.Panel1.Controls.Add(Me.Panel13)
        Me.SplitContainer4.Panel1MinSize = 26
        'SplitContainer4.Panel2
        Me.SplitContainer4.Panel2.Controls.Add(Me.エクスプローラペイン)
        Me.SplitContainer4.Size = New System.Drawing.Size(162, 642)
        Me.SplitContainer4.SplitterDistance = 26
        Me.SplitContainer4.SplitterWidth = 1
        Me.SplitContainer4.TabIndex = 0
        'Panel13
        Me.Panel13.AutoSize = True
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(162, 26)
        Me.Panel13.TabIndex = 0
        'Panel14
        Me.Panel14.AutoSize = True
        Me.Panel14.BackColor = System.Drawing.Color.White
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.ToolStrip3)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(162, 26)
        Me.Panel14.TabIndex = 9
        'ToolStrip3
        Me.ToolStrip3.BackColor = System.Drawing.Color.White
        Me.ToolStrip3.CanOverflow = False
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip3.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.検索ペイン, Me.ToolStripButton1})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStrip3.Size = New System.Drawing.Size(160, 24)
        Me.ToolStrip3.Stretch = True
        Me.ToolStrip3.TabIndex = 6
        '検索ペイン
        Me.検索ペイン.AutoCompleteCustomSource.AddRange(New String() {"Title:"})
        Me.検索ペイン.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.検索ペイン.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.検索ペイン.AutoSize = False
        Me.検索ペイン.BackColor = System.Drawing.Color.White
        Me.検索ペイン.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.検索ペイン.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.検索ペイン.Margin = New System.Windows.Forms.Padding(0)
        Me.検索ペイン.Name = "検索ペイン"
        Me.検索ペイン.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.検索ペイン.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.検索ペイン.Size = New System.Drawing.Size(117, 24)
        'ToolStripButton1
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.このページで検索SToolStripMenuItem, Me.このノートブック全体を検索AToolStripMenuItem})
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripButton1.Size = New System.Drawing.Size(32, 24)
        Me.ToolStripButton1.Text = "インテリサーチ"
        'このページで検索SToolStripMenuItem
        Me.このページで検索SToolStripMenuItem.Image = CType(resources.GetObject("このページで検索SToolStripMenuItem.Image"), System.Drawing.Image)
        Me.このページで検索SToolStripMenuItem.Name = "このページで検索SToolStripMenuItem"
        Me.このページで検索SToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.このページで検索SToolStripMenuItem.Text = "このページで検索(&S)"
        'このノートブック全体を検索AToolStripMenuItem
        Me.このノートブック全体を検索AToolStripMenuItem.Name = "このノートブック全体を検索AToolStripMenuItem"
        Me.このノートブック全体を検索AToolStripMenuItem.Size = New System.Drawing.Size(250, 22)
        Me.このノートブック全体を検索AToolStripMenuItem.Text = "このノートブック全体を検索(&A)"
        'エクスプローラペイン
        Me.エクスプローラペイン.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.エクスプローラペイン.Dock = System.Windows.Forms.DockStyle.Fill
        Me.エクスプローラペイン.IsSplitterFixed = True
        Me.エクスプローラペイン.Location = New System.Drawing.Point(0, 0)
        Me.エクスプローラペイン.Margin = New System.Windows.Forms.Padding(0)
        Me.エクスプローラペイン.Name = "エクスプローラペイン"
        Me.エクスプローラペイン.Orientation = System.Windows.Forms.Orientation.Horizontal
        'エクスプローラペイン.Panel1
        Me.エクスプローラペイン.Panel1.BackColor = System.Drawing.Color.White
        Me.エクスプローラペイン.Panel1.Controls.Add(Me.Panel3)
        'エクスプローラペイン.Panel2
        Me.エクスプローラペイン.Panel2.Controls.Add(Me.Panel9)
        Me.エクスプローラペイン.Size = New System.Drawing.Size(162, 615)
        Me.エクスプローラペイン.SplitterDistance = 392
        Me.エクスプローラペイン.SplitterWidth = 1
        Me.エクスプローラペイン.TabIndex = 0
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.ListBox1)
        Me.Panel3.Controls.Add(Me.TextBox3)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.RichTextBox3)
        Me.Panel3.Controls.Add(Me.RichTextBox2)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.TextBox4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.MinimumSize = New System.Drawing.Size(100, 300)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(160, 390)
        Me.Panel3.TabIndex = 12
        'ListBox1
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.ListBox1.ItemHeight = 30
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(160, 390)
        Me.ListBox1.TabIndex = 11
        'TextBox3
        Me.TextBox3.Location = New System.Drawing.Point(4, 170)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 19)
        Me.TextBox3.TabIndex = 6
        Me.TextBox3.Visible = False
        'TextBox2
        Me.TextBox2.Location = New System.Drawing.Point(4, 145)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 19)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Visible = False
        'RichTextBox3
        Me.RichTextBox3.Location = New System.Drawing.Point(4, 210)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(100, 96)
        Me.RichTextBox3.TabIndex = 5
        Me.RichTextBox3.Text = My.Resources.Resources.searchtemp
        Me.RichTextBox3.Visible = False
        'RichTextBox2
        Me.RichTextBox2.HideSelection = False
        Me.RichTextBox2.Location = New System.Drawing.Point(3, 25)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(100, 96)
        Me.RichTextBox2.TabIndex = 3
        Me.RichTextBox2.Text = My.Resources.Resources.searchtemp
        Me.RichTextBox2.Visible = False
        'TextBox1
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 19)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Visible = False
        'PictureBox3
        Me.PictureBox3.Location = New System.Drawing.Point(16, 34)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(84, 51)
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.UseWaitCursor = True
        Me.PictureBox3.Visible = False
        'TextBox4
        Me.TextBox4.Location = New System.Drawing.Point(4, 313)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 19)
        Me.TextBox4.TabIndex = 7
        Me.TextBox4.Visible = False
        'Panel9
        Me.Panel9.AutoScroll = True
        Me.Panel9.Controls.Add(Me.ListBox2)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.MinimumSize = New System.Drawing.Size(2, 100)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(160, 220)
        Me.Panel9.TabIndex = 11
        'ListBox2
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.ListBox2.IntegralHeight = False
        Me.ListBox2.Location = New System.Drawing.Point(0, 23)
        Me.ListBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(160, 197)
        Me.ListBox2.Sorted = True
        Me.ListBox2.TabIndex = 12
        'Panel10
        Me.Panel10.BackColor = System.Drawing.Color.LemonChiffon
        Me.Panel10.BackgroundImage = CType(resources.GetObject("Panel10.BackgroundImage"), System.Drawing.Image)
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel10.Controls.Add(Me.Label5)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(160, 23)
        Me.Panel10.TabIndex = 3
        'Label5
        Me.Label5.AutoEllipsis = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 23)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "関連検索"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Panel12
        Me.Panel12.AutoScroll = True
        Me.Panel12.ContextMenuStrip = Me.Toolstrip2Context
        Me.Panel12.Controls.Add(Me.ToolStrip4)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(40, 562)
        Me.Panel12.TabIndex = 1
        'ToolStrip4
        Me.ToolStrip4.AllowItemReorder = True
        Me.ToolStrip4.AllowMerge = False
        Me.ToolStrip4.AutoSize = False
        Me.ToolStrip4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip4.ContextMenuStrip = Me.Toolstrip2Context
        Me.ToolStrip4.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip4.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip4.Size = New System.Drawing.Size(40, 454)
        Me.ToolStrip4.Stretch = True
        Me.ToolStrip4.TabIndex = 2
        Me.ToolStrip4.Text = "ToolStrip4"
        Me.ToolStrip4.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        'Panel8
        Me.Panel8.AutoSize = True
        Me.Panel8.Controls.Add(Me.ToolStrip5)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 562)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(40, 80)
        Me.Panel8.TabIndex = 0
        'ToolStrip5
        Me.ToolStrip5.AllowMerge = False
        Me.ToolStrip5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip5.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripSplitButton1})
        Me.ToolStrip5.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(40, 80)
        Me.ToolStrip5.Stretch = True
        Me.ToolStrip5.TabIndex = 3
        Me.ToolStrip5.Text = "ToolStrip5"
        Me.ToolStrip5.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        'ToolStripButton2
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(38, 36)
        Me.ToolStripButton2.Text = "場所の追加"
        'ToolStripSplitButton1
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownButtonWidth = 10
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolStripSplitButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(38, 36)
        Me.ToolStripSplitButton1.Text = "フォルダの場所"
        Me.ToolStripSplitButton1.ToolTipText = "フォルダのパス"
        'TabPage3
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(965, 62)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "ホーム"
        Me.TabPage3.UseVisualStyleBackColor = True
        'TableLayoutPanel4
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.36992!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.31662!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.31346!))
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox8, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox9, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox10, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox11, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(965, 62)
        Me.TableLayoutPanel4.TabIndex = 0
        'GroupBox8
        Me.GroupBox8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox8.Controls.Add(Me.ToolStrip11)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Location = New System.Drawing.Point(656, 0)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox8.Size = New System.Drawing.Size(73, 59)
        Me.GroupBox8.TabIndex = 7
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "お気に入り"
        'ToolStrip11
        Me.ToolStrip11.AutoSize = False
        Me.ToolStrip11.CanOverflow = False
        Me.ToolStrip11.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip11.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton3})
        Me.ToolStrip11.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip11.Name = "ToolStrip11"
        Me.ToolStrip11.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip11.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip11.Size = New System.Drawing.Size(67, 39)
        Me.ToolStrip11.Stretch = True
        Me.ToolStrip11.TabIndex = 0
        Me.ToolStrip11.Text = "ToolStrip11"
        'ToolStripSplitButton3
        Me.ToolStripSplitButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton3.Image = CType(resources.GetObject("ToolStripSplitButton3.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton3.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSplitButton3.Name = "ToolStripSplitButton3"
        Me.ToolStripSplitButton3.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripSplitButton3.Size = New System.Drawing.Size(32, 23)
        Me.ToolStripSplitButton3.Text = "ブックマーク"
        'GroupBox9
        Me.GroupBox9.Controls.Add(Me.ToolStrip12)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox9.Location = New System.Drawing.Point(736, 0)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox9.Size = New System.Drawing.Size(227, 59)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "段落"
        'ToolStrip12
        Me.ToolStrip12.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip12.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5, Me.ToolStripTextBox2, Me.ToolStripSeparator30, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripSeparator31, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10})
        Me.ToolStrip12.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip12.Name = "ToolStrip12"
        Me.ToolStrip12.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip12.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip12.Size = New System.Drawing.Size(221, 39)
        Me.ToolStrip12.Stretch = True
        Me.ToolStrip12.TabIndex = 0
        Me.ToolStrip12.Text = "ToolStrip12"
        'ToolStripButton5
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton5.Text = "箇条書き"
        'ToolStripTextBox2
        Me.ToolStripTextBox2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripTextBox2.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripTextBox2.MaxLength = 3
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(50, 23)
        'ToolStripSeparator30
        Me.ToolStripSeparator30.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 23)
        'ToolStripButton6
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton6.Text = "インデントの解除"
        'ToolStripButton7
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton7.Text = "インデント"
        'ToolStripSeparator31
        Me.ToolStripSeparator31.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(6, 23)
        'ToolStripButton8
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton8.Text = "左揃え"
        'ToolStripButton9
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton9.Text = "中央揃え"
        'ToolStripButton10
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton10.Text = "右揃え"
        'GroupBox10
        Me.GroupBox10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox10.Controls.Add(Me.ToolStrip13)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox10.Location = New System.Drawing.Point(5, 0)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox10.Size = New System.Drawing.Size(412, 59)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "フォント"
        'ToolStrip13
        Me.ToolStrip13.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip13.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip13.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip13.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox3, Me.ToolStripComboBox4, Me.ToolStripSeparator32, Me.ToolStripButton11, Me.ToolStripButton12, Me.ToolStripButton13, Me.ToolStripSeparator33, Me.ToolStripButton14, Me.ToolStripButton15})
        Me.ToolStrip13.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip13.Margin = New System.Windows.Forms.Padding(5)
        Me.ToolStrip13.Name = "ToolStrip13"
        Me.ToolStrip13.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip13.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip13.Size = New System.Drawing.Size(406, 39)
        Me.ToolStrip13.Stretch = True
        Me.ToolStrip13.TabIndex = 3
        'ToolStripComboBox3
        Me.ToolStripComboBox3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ToolStripComboBox3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ToolStripComboBox3.DropDownHeight = 400
        Me.ToolStripComboBox3.DropDownWidth = 200
        Me.ToolStripComboBox3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ToolStripComboBox3.IntegralHeight = False
        Me.ToolStripComboBox3.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripComboBox3.Name = "ToolStripComboBox3"
        Me.ToolStripComboBox3.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripComboBox3.Size = New System.Drawing.Size(150, 23)
        Me.ToolStripComboBox3.Sorted = True
        'ToolStripComboBox4
        Me.ToolStripComboBox4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ToolStripComboBox4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ToolStripComboBox4.DropDownWidth = 20
        Me.ToolStripComboBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripComboBox4.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripComboBox4.MaxLength = 3
        Me.ToolStripComboBox4.Name = "ToolStripComboBox4"
        Me.ToolStripComboBox4.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripComboBox4.Size = New System.Drawing.Size(75, 23)
        'ToolStripSeparator32
        Me.ToolStripSeparator32.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(6, 23)
        'ToolStripButton11
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton11.Text = "太字"
        'ToolStripButton12
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton12.Text = "斜体"
        'ToolStripButton13
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton13.Text = "下線"
        'ToolStripSeparator33
        Me.ToolStripSeparator33.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(6, 23)
        'ToolStripButton14
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton14.Text = "文字色の変更"
        'ToolStripButton15
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(23, 20)
        Me.ToolStripButton15.Text = "マーカー"
        'GroupBox11
        Me.GroupBox11.Controls.Add(Me.ToolStrip14)
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox11.Location = New System.Drawing.Point(424, 0)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox11.Size = New System.Drawing.Size(225, 59)
        Me.GroupBox11.TabIndex = 4
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "クリップボード"
        'ToolStrip14
        Me.ToolStrip14.AllowMerge = False
        Me.ToolStrip14.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip14.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton16, Me.ToolStripButton17, Me.ToolStripButton18, Me.ToolStripSeparator34, Me.ToolStripButton19, Me.ToolStripSeparator35, Me.ToolStripButton20, Me.ToolStripButton21})
        Me.ToolStrip14.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip14.Name = "ToolStrip14"
        Me.ToolStrip14.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip14.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip14.Size = New System.Drawing.Size(219, 39)
        Me.ToolStrip14.Stretch = True
        Me.ToolStrip14.TabIndex = 0
        Me.ToolStrip14.Text = "ToolStrip14"
        'ToolStripButton16
        Me.ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), System.Drawing.Image)
        Me.ToolStripButton16.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(23, 23)
        'ToolStripButton17
        Me.ToolStripButton17.AutoSize = False
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton17.Text = "コピー"
        'ToolStripButton18
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), System.Drawing.Image)
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton18.Text = "貼り付け"
        'ToolStripSeparator34
        Me.ToolStripSeparator34.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(6, 23)
        'ToolStripButton19
        Me.ToolStripButton19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton19.Image = CType(resources.GetObject("ToolStripButton19.Image"), System.Drawing.Image)
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton19.Text = "インスタント検索"
        'ToolStripSeparator35
        Me.ToolStripSeparator35.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(6, 23)
        'ToolStripButton20
        Me.ToolStripButton20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton20.Image = CType(resources.GetObject("ToolStripButton20.Image"), System.Drawing.Image)
        Me.ToolStripButton20.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton20.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton20.Text = "元に戻す"
        'ToolStripButton21
        Me.ToolStripButton21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton21.Image = CType(resources.GetObject("ToolStripButton21.Image"), System.Drawing.Image)
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Margin = New System.Windows.Forms.Padding(3)
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(23, 23)
        Me.ToolStripButton21.Text = "やり直し"
        'TabPage4
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(965, 62)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "表示"
        Me.TabPage4.UseVisualStyleBackColor = True
        'TableLayoutPanel5
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.47894!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.52106!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox12, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox13, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox14, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(965, 62)
        Me.TableLayoutPanel5.TabIndex = 0
        'GroupBox12
        Me.GroupBox12.Controls.Add(Me.ToolStrip15)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox12.Location = New System.Drawing.Point(783, 0)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox12.Size = New System.Drawing.Size(180, 59)
        Me.GroupBox12.TabIndex = 2
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "検索"
        'ToolStrip15
        Me.ToolStrip15.AutoSize = False
        Me.ToolStrip15.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip15.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton22, Me.ToolStripButton23})
        Me.ToolStrip15.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip15.Margin = New System.Windows.Forms.Padding(5)
        Me.ToolStrip15.Name = "ToolStrip15"
        Me.ToolStrip15.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip15.Size = New System.Drawing.Size(174, 39)
        Me.ToolStrip15.TabIndex = 0
        Me.ToolStrip15.Text = "ToolStrip15"
        'ToolStripButton22
        Me.ToolStripButton22.Image = CType(resources.GetObject("ToolStripButton22.Image"), System.Drawing.Image)
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(52, 26)
        Me.ToolStripButton22.Text = "検索"
        'ToolStripButton23
        Me.ToolStripButton23.Image = CType(resources.GetObject("ToolStripButton23.Image"), System.Drawing.Image)
        Me.ToolStripButton23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Size = New System.Drawing.Size(52, 26)
        Me.ToolStripButton23.Text = "置換"
        'GroupBox13
        Me.GroupBox13.Controls.Add(Me.ToolStrip16)
        Me.GroupBox13.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox13.Location = New System.Drawing.Point(335, 0)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox13.Size = New System.Drawing.Size(441, 59)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "挿入"
        'ToolStrip16
        Me.ToolStrip16.AutoSize = False
        Me.ToolStrip16.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip16.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripSeparator36, Me.ToolStripMenuItem6})
        Me.ToolStrip16.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip16.Margin = New System.Windows.Forms.Padding(5)
        Me.ToolStrip16.Name = "ToolStrip16"
        Me.ToolStrip16.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip16.Size = New System.Drawing.Size(435, 39)
        Me.ToolStrip16.TabIndex = 0
        Me.ToolStrip16.Text = "ToolStrip16"
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(77, 29)
        Me.ToolStripMenuItem3.Text = "画像(&P)"
        'ToolStripMenuItem4
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(101, 29)
        Me.ToolStripMenuItem4.Text = "ファイル(&F)"
        'ToolStripSeparator36
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(6, 29)
        'ToolStripMenuItem6
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Overflow = System.Windows.Forms.ToolStripItemOverflow.AsNeeded
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(114, 29)
        Me.ToolStripMenuItem6.Text = "日付と時刻(&T)"
        'GroupBox14
        Me.GroupBox14.Controls.Add(Me.ToolStrip17)
        Me.GroupBox14.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox14.Location = New System.Drawing.Point(5, 0)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(5, 0, 2, 0)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.GroupBox14.Size = New System.Drawing.Size(323, 59)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "エキストラ"
        'ToolStrip17
        Me.ToolStrip17.AutoSize = False
        Me.ToolStrip17.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip17.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton24, Me.ToolStripSeparator37, Me.ToolStripButton25, Me.ToolStripSeparator38, Me.ToolStripDropDownButton2})
        Me.ToolStrip17.Location = New System.Drawing.Point(3, 12)
        Me.ToolStrip17.Margin = New System.Windows.Forms.Padding(5)
        Me.ToolStrip17.Name = "ToolStrip17"
        Me.ToolStrip17.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStrip17.Size = New System.Drawing.Size(317, 39)
        Me.ToolStrip17.Stretch = True
        Me.ToolStrip17.TabIndex = 0
        Me.ToolStrip17.Text = "ToolStrip17"
        'ToolStripButton24
        Me.ToolStripButton24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), System.Drawing.Image)
        Me.ToolStripButton24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(23, 26)
        Me.ToolStripButton24.Text = "手書き入力"
        'ToolStripSeparator37
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(6, 29)
        'ToolStripButton25
        Me.ToolStripButton25.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton25.Image = CType(resources.GetObject("ToolStripButton25.Image"), System.Drawing.Image)
        Me.ToolStripButton25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton25.Name = "ToolStripButton25"
        Me.ToolStripButton25.Size = New System.Drawing.Size(23, 26)
        Me.ToolStripButton25.Text = "ノートの領域を拡大"
        'ToolStripSeparator38
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(6, 29)
        'ToolStripDropDownButton2
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18, Me.ToolStripMenuItem20, Me.ToolStripMenuItem22})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(29, 26)
        Me.ToolStripDropDownButton2.Text = "拡縮(&Z)"
        'ToolStripMenuItem10
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem10.Text = "200%(&A)"
        'ToolStripMenuItem11
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem11.Text = "180%(&B)"
        'ToolStripMenuItem12
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem12.Text = "160%(&C)"
        'ToolStripMenuItem15
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem15.Text = "140%(&D)"
        'ToolStripMenuItem16
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem16.Text = "120%(&E)"
        'ToolStripMenuItem17
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem17.Text = "100%(&F)"
        'ToolStripMenuItem18
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem18.Text = "80%(&G)"
        'ToolStripMenuItem20
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem20.Text = "60%(&H)"
        'ToolStripMenuItem22
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripMenuItem22.Text = "50%(&I)"
        'FileStreamTimer
        Me.FileStreamTimer.Interval = 10000
        'メインウィンドウ
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1020, 742)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip2
        Me.Name = "メインウィンドウ"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ContextMenuStrip5.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.Toolstrip2Context.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ToolStrip8.ResumeLayout(False)
        Me.ToolStrip8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.ToolStrip10.ResumeLayout(False)
        Me.ToolStrip10.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ToolStrip9.ResumeLayout(False)
        Me.ToolStrip9.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.ToolStrip20.ResumeLayout(False)
        Me.ToolStrip20.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.MainPain.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.notepanel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.SubPain.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.エクスプローラペイン.Panel1.ResumeLayout(False)
        Me.エクスプローラペイン.Panel2.ResumeLayout(False)
        Me.エクスプローラペイン.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.ToolStrip11.ResumeLayout(False)
        Me.ToolStrip11.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ToolStrip12.ResumeLayout(False)
        Me.ToolStrip12.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ToolStrip13.ResumeLayout(False)
        Me.ToolStrip13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.ToolStrip14.ResumeLayout(False)
        Me.ToolStrip14.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.ToolStrip15.ResumeLayout(False)
        Me.ToolStrip15.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.ToolStrip16.ResumeLayout(False)
        Me.ToolStrip16.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.ToolStrip17.ResumeLayout(False)
        Me.ToolStrip17.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
