' Supplies the main form's user-facing Japanese message text, product-name strings and a few state
' fields, along with its constructor and disposal. Product-name strings are joined into later
' messages when the fields initialize, while several messages carry a literal "<harukaname>" token
' or a "{0}" slot that nothing here fills. Option Compare Text makes string comparisons in this
' file case-insensitive.
Option Compare Text
Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Dim nonhrk = "ご指定の場所にはLooseleafのノートがございません。"
    Dim searchwait = "お待ちください。"
    Dim searchremove = "このビューを元に戻すにはここをクリックしてください。"
    ''' <summary>
    ''' The {0} slot is filled through String.Format, so formatting with "abc" puts "abc" at the
    ''' start of the message.
    ''' </summary>
    Dim search404 = "{0} は見つかりませんでした。このビューを元に戻すにはここをクリックしてください。"
    Dim kanren404 = "関連するページが見つかりませんでした。"
    Dim savenow = " (保存中)"
    Dim changename = "名前の変更"
    Dim listspace = "余白"
#Region "dialoge_string"
    Private timefl As Boolean = False
    Dim sansho_stream = "- ストリーミングモード"
    Dim filelockend = "このページの、別のアプリケーションもしくは別のユーザーからの編集が終了しました。参照ペインを閉じてメインペインで開きますか?"
    Dim ress As Boolean = False
    Public HarukaName As String = "Daldeza Looseleaf"
    ''' <summary>
    ''' Field initializers run in declaration order, so HarukaName is already set here. This array
    ''' and the strings built from HarukaName below keep that value even if HarukaName is reassigned
    ''' later.
    ''' </summary>
    Public HarukaNames As String() = {HarukaName, "Daldeza Looseleaf Beta", "Daldeza Looseleaf", "Soltalia Shinkansen Haruka 2007"}
    Public HarukaNamewithcodename As String = HarukaName & " 2.1 For Windows" & vbCrLf & "Build:2119 [04/30/2013]"
    Public filenametempch As String = "このページの名前を変更しますか?"
    Public fileopenalart As String = "ページを開けません。ページのパスにページが存在していることを確認してください。また、存在している場合はアクセス権の設定をご確認ください。"
    Public diropenalart As String = "ディレクトリを開けません。ディレクトリが存在していることを確認してください。また、存在している場合はアクセス権の設定をご確認ください。"
    Public filesavess As String = "現在開いているページは、最後に現在起動中の <harukaname> 以外から変更されています。このまま保存すると変更点が上書きされます。変更点を確認するには「いいえ」をクリックして参照ペインに表示します。"
    Public progara As String = "このファイルは <harukaname> のファイルと思われますが、このソフトウェアでは開けません。次のことを試してください。" & vbCrLf & _
"" & vbCrLf & _
"　　*このソフトウェアのバージョンを新しいものにしてください。" & vbCrLf & _
"　　*ファイルを電子メールで得た場合は、ファイルが破損している可能性があります。" & vbCrLf & _
"" & vbCrLf & _
"ここで「OK」をクリックするとファイルを開きますが、仮にこのファイルが新しいバージョンで作成されていた場合ファイルの破損を起こす可能性があります。"
    Public unknown As String = "このファイルは <harukaname> のファイルと思われますが、現在お使いの <harukaname> よりも新しいバージョンのソフトウェアで作成されている可能性があります。" & vbCrLf & _
"" & vbCrLf & _
"安全にこのファイルを開くにはこのソフトウェアのバージョンを新しいものにすることを推奨します。" & vbCrLf & _
"ここで「OK」をクリックするとファイルを開きますが、仮に今お使いのバージョンにない機能を使って作成されていた場合、このバージョンでサポートされていない機能が使われている箇所が破棄されたり、ファイルの破損を起こす可能性があります。"
    Public unwtguide As String = "Looseleaf のガイドが見つかりませんでした。再びガイドを閲覧できるようにするには、この" & HarukaName & "を再インストールしてください"
    Private savealart As String = "ページの保存に失敗しました。データーが失われた可能性があります。"
    Private saveioex As String = "ページの保存先にアクセスできません。保存先のアクセス権を確認してください。中止をクリックすると新しい場所にページを作成できます。再試行をクリックすると、もう一度アクセスを試みます。無視をクリックするとページの保存をキャンセルしますが、データーが失われることがあります。"
    Private savenothrk As String = "このファイルは" & HarukaName & "形式のページではない可能性があります。保存をすると、他のアプリケーションで開けなくなることがあります。保存しますか?"
#End Region
    Dim mewinstate As String() = {"max", "nomal"}
    Dim 関連検索work As Boolean = False
    Public startup = Application.StartupPath
    Dim timer3count As Integer = 0
    Dim searchcount As Integer = 0
    Dim filepath As String = ""
    Dim resizecount As Integer = 0
    Private 起動中 As Boolean = False
#Region "printstudy"
    Public BTHRPrint As New lsfrtfboxx.lsfrtfboxPrint
    ''' <summary>
    ''' The key is opened read-only when the form is constructed, and OpenSubKey returns Nothing if
    ''' the key is absent.
    ''' </summary>
    Private regkey9 As Microsoft.Win32.RegistryKey = _
     Microsoft.Win32.Registry.LocalMachine.OpenSubKey( _
         "Software\microsoft\windows NT\CurrentVersion", False)
#End Region

    ''' <summary>
    ''' The field initializers above run before InitializeComponent, so every string is already set
    ''' when it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no components, so this check avoids a
        ' null dereference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs whatever the value of disposing, so the base form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
