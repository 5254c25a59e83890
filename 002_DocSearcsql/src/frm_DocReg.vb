' Declares the document registration window: its dialog controls, shared helper objects for
' logging, date conversion, file naming and connection strings, and the private fields that hold
' settings, user-account tables, log text and key-item values while the form runs. Control fields
' are declared WithEvents, so Handles clauses can attach to them. The constructor builds the
' controls through InitializeComponent. Dispose releases the designer container before the base
' form. The helper objects are created with the form itself, one set for each form instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_DocReg
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if components.Dispose throws, so the form's
        ' own resources are still released.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then. components is Nothing when the form has no designer
            ' container, which the IsNot check covers.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call tears down the window handle and child controls, so it stays last in
            ' both the success and failure paths.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new instance to a field
    ''' moves those handlers to the new object automatically.
    ''' </summary>
    Friend WithEvents cbx_KeyItem1 As ComboBox
    Friend WithEvents btn_DocReg_m As PictureBox
    Friend WithEvents btn_DocReg_e As PictureBox
    Friend WithEvents btn_DocReg As PictureBox
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents Infomsg1 As Label
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents cbx_FolderName As ComboBox
    Friend WithEvents cbx_CabinetName As ComboBox
    Friend WithEvents Button16 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents Cbx_SyokoName As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents cbx_StorageName As ComboBox
    Friend WithEvents Button2 As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents NotifyIconScan As NotifyIcon
    Friend WithEvents btn_Clear_m As PictureBox
    Friend WithEvents btn_Clear As PictureBox
    Friend WithEvents btn_inputfile_m As PictureBox
    Friend WithEvents btn_inputfile As PictureBox
    Friend WithEvents chk_eDocSave As CheckBox
    Friend WithEvents cbx_FileOpen As CheckBox
    Friend WithEvents Pic_Panel1Close As PictureBox
    Friend WithEvents Pic_Panel1Open As PictureBox
    Friend WithEvents txb_DocName As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lbx_SiiresakiCD As ListBox
    Friend WithEvents btn_AutoFname As Button
    Friend WithEvents lb_BlankNG1 As Label
    Friend WithEvents lb_BlankNG2 As Label
    Friend WithEvents lb_BlankNG3 As Label
    Friend WithEvents lb_BlankNG4 As Label
    Friend WithEvents lb_BlankNG5 As Label
    Friend WithEvents lb_BlankNG6 As Label
    Friend WithEvents lb_BlankNG7 As Label
    Friend WithEvents lb_BlankNG8 As Label
    Friend WithEvents lb_登録者名 As Label
    Friend WithEvents InfoFolder As Label

    '処理名:文書登録

    'STFシステム定型文共通モジュールオブジェクトを定義
    Public syscommon As New JalraLor.getcommon

    'STFシステム制御INIモジュールオブジェクト
    Public ctlini As New StfSystemctl.GetSystemCtlini

    '現在のログインID、ログイン名、ログインIDの記憶の有無をセットするオブジェクト定義
    Public GetCurrentID As New getcurrentloginID.GetcurrentloginID

    'MasterlistよりDBの登録フォルダ名を読み込むメソッドのオブジェクト定義
    Public Master As New StackMasterlist.StackMasterlist

    'STF操作ログファイルオブジェクト PutOpelog初期処理　putopelog メソッド
    Public PutOpelog As New stfPutOpelog.putopelog

    'STFエラーログファイルログオブジェクト PutErrlog メソッド
    Public PutErrlog As New stfPutErrlog.PutErrlog

    '定型表示プレビュー　showpreview　オブジェクト
    Public showpreview As New stfKeyPreview.showpreview

    '検索キー項目入力背景色設定　オブジェクト
    Public stfgetKeyitem As New stfgetKeyitem.stfgetKeyitem

    '内容変換タイトル取得メソッドのオブジェクト定義
    Public stfEditFname As New stfEditFname.stfEditFname

    '新ファイル名作成　stfnewfname オブジェクト
    Public stfnewfname As New stfnewfname.stfnewfname

    '日付関連　オブジェクト
    Public cvtdate As New cvtADdate.cvtADdate

    'Kinsoku制御コード　オブジェクト定義
    Public CheckKinsokuStr As New Rk2KinsokuStr.Rk2KinsokuStr

    '同名ファイルの判定処理を行うメソッドのオブジェクト定義
    Public SameNameReplace As New SameNameReplace.SameNameReplace

    'コネクションストリングの編集
    Public EditConectionString As New stfEditConectStr.EditConectStr

    ''' <summary>
    ''' The value is held in a field that is set when the form is built.
    ''' </summary>
    Private copyright As [String] = "copyright PRIBERIX SYSTEM SOLUTION"

    'システム日付、ユーザーアカウント記録ファイルフォルダ
    Private SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearchsqldb\ini"

    'SQLサーバー接続ストリング
    Private ConectionStringText As String

    ''' <summary>
    ''' Starting at "" rather than Nothing means String members such as Length can be called before
    ''' the first assignment without a NullReferenceException.
    ''' </summary>
    Private Continuflag As String = ""

    ''' <summary>
    ''' Starts False on every new instance of the form.
    ''' </summary>
    Private FormClosedCompleted As Boolean = False


    '管理情報取得　manage.csvレイアウト
    Private System_data_Folder As String

    Private System_Env_Folder As String

    Private System_Log_Folder As String

    Private CtlMode As String


    'SQLサーバー接続情報取り出し
    Private SQLServerHostName As String

    'ストレージルートフォルダパス
    Private StorageRootPath As String

    'スキャナー取り込みフォルダパス
    Private ScanFolderPath As String

    'メッセージポップアップ設定
    Private ScanPop As String

    'ログ出力項目
    Private log_OpeAction As String = ""
    ''' <summary>
    ''' The log fields start as "" so that joining them into a log line never meets Nothing before
    ''' an action has filled them in.
    ''' </summary>
    Private log_UserAccount As String = ""
    Private log_UserName As String = ""
    Private log_文書の種類 As String = ""

    Private log_OpeParam1 As String = ""
    Private log_OpeParam2 As String = ""

    'エラー内容出力
    '操作内容
    Private ErrAction As String
    '発生個所
    Private ErrParam1 As String
    'エラーメッセージ
    Private ErrParam2 As String


    'ユーザーアカウントテーブル
    Private TBL_UserID() As String
    ''' <summary>
    ''' These arrays are declared without a size, so each is Nothing until it is given a length with
    ''' ReDim or assigned. Indexing one before that throws.
    ''' </summary>
    Private TBL_Password() As String
    Private TBL_UserName() As String
    Private TBL_UserProfile() As String
    Private TBL_UserRegDate() As String
    Private TBL_UserLastUpdate() As String
    Private TBL_UserReg() As String
    Private TBL_UserSearch() As String
    Private TBL_UserDocOpen() As String
    Private TBL_UserDocUpdate() As String
    Private TBL_UserDocMove() As String
    Private TBL_UserDocDelete() As String
    Private TBL_Userbackup() As String
    Private TBL_UserRestore() As String
    Private TBL_UserManage() As String
    'ユーザーテーブルカウント
    Private UserAccountCount As Integer

    '文書の種類ファイル
    Private DocKindfile As String = ""

    ''' <summary>
    ''' Unlike DocKindfile, this list has no initializer, so it is Nothing until a New List is
    ''' assigned. Calling Add on it before then fails.
    ''' </summary>
    Private DocKindlist As List(Of String)


    'キー項目プロパティリスト
    Private ItemDeflist As List(Of String)

    'プロパティ初期設定書き込み用フィールドデータリスト
    Private Paramlist As List(Of String)


    '左右パネル表示制御フラグ
    Private PanelStatus As String = "Panel1Open"

    'クリア 暫定削除格納ファイル名　
    Private deletefile As String = ""

    '変換後のファイル拡張子
    Private RegfileExtension As String

    '文書登録実施可能フラグ
    Private DocRegExFlag As String

    Private KeyItem As String
    Private KeyDsp As String
    Private KeyName As String
    Private KeyType As String
    Private KeyChr As String
    Private KeyimeMode As String
    Private KeyAlign As String

    ''' <summary>
    ''' Decimal gives exact base-10 arithmetic with no binary rounding error for whatever number is
    ''' stored here.
    ''' </summary>
    Private result As Decimal

    Private EditCvtFname As String = ""

    Private TimeStamp As String

    Private targetdate As String

    Private ADdate As String

    Private KeyItem1 As String
    Private KeyItem2 As String
    Private KeyItem3 As String
    Private KeyItem4 As String
    Private KeyItem5 As String
    Private KeyItem6 As String
    Private KeyItem7 As String
    Private KeyItem8 As String

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above is Nothing until it
    ''' creates and places the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
