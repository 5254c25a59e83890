' Declares the designer-generated half of a Windows Forms form for editing up to eight numbered
' item slots. Each slot has an item-name text box, a txb_chr text box and a GroupBox holding a
' dspon/dspoff radio pair. Private fields keep connection and folder settings, a list of document
' kinds, and eight numbered copies of each per-key setting. A separate set of unnumbered Key
' fields holds one value of each setting at a time.
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.VisualBasic.FileIO
Imports JalraLor
Imports StfSystemctl
Imports stfEditConectStr
Imports stfPutErrlog
Imports stfPutOpelog
Imports getcurrentloginID
Imports PutMasterlist
Imports StackMasterlist
Imports stfkinsokustr
Imports stfeditlistitem
Imports stfgetKeyitem
Imports Stfkinsokustr2
Imports stfEditFname
Imports licenseencr
Imports licensedecr
Imports stfKeyPreview
Imports stfnewfname
Imports cvtADdate
Imports Rk2KinsokuStr
Imports SameNameReplace
Imports TssRegistry
Imports tempSystemctl
Imports TssRegOpe
Imports stfputfilelist
Imports pswencr
Imports pswdecr
Imports versioncheck
Imports docsearchsqlinitial
Imports stfdelsavedef
Imports stfcreateadmin
Imports stfstrencr
Imports strdecr
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls for slots 5 to 8 are declared before those for slots 1 to 4, so declaration order
    ''' does not follow slot number. Code that maps a slot number to its controls must go by the
    ''' name suffix.
    ''' </summary>
    Friend WithEvents txb_chr7 As TextBox
    Friend WithEvents txb_chr8 As TextBox
    Friend WithEvents txb_chr6 As TextBox
    Friend WithEvents txb_ItemName8 As TextBox
    Friend WithEvents txb_ItemName6 As TextBox
    Friend WithEvents txb_ItemName7 As TextBox
    Friend WithEvents txb_ItemName5 As TextBox
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents GroupBox17 As GroupBox
    ''' <summary>
    ''' The radio buttons that share a GroupBox are mutually exclusive under Windows Forms rules.
    ''' Checking dspon8 clears dspoff8, so each slot holds exactly one display state once either
    ''' button is checked.
    ''' </summary>
    Friend WithEvents rbt_dspoff8 As RadioButton
    Friend WithEvents rbt_dspon8 As RadioButton
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    ''' <summary>
    ''' The group boxes are named both GroupBoxNN and Grp_DispN. The number in a GroupBoxNN name
    ''' does not match the slot it holds: GroupBox22 holds the slot 1 radios.
    ''' </summary>
    Friend WithEvents GroupBox22 As GroupBox
    Friend WithEvents rbt_dspoff1 As RadioButton
    Friend WithEvents rbt_dspon1 As RadioButton
    Friend WithEvents GroupBox23 As GroupBox
    Friend WithEvents rbt_dspoff2 As RadioButton
    Friend WithEvents rbt_dspon2 As RadioButton
    Friend WithEvents Grp_Disp3 As GroupBox
    Friend WithEvents rbt_dspoff3 As RadioButton
    Friend WithEvents rbt_dspon3 As RadioButton
    Friend WithEvents Label59 As Label
    ''' <summary>
    ''' These text boxes are declared WithEvents like the other controls. That lets event handlers
    ''' bind to them through Handles clauses.
    ''' </summary>
    Friend WithEvents txb_chr3 As TextBox
    Friend WithEvents txb_chr4 As TextBox
    Friend WithEvents txb_chr2 As TextBox
    Friend WithEvents txb_ItemName4 As TextBox
    Friend WithEvents txb_ItemName2 As TextBox
    Friend WithEvents txb_ItemName3 As TextBox
    Friend WithEvents txb_ItemName1 As TextBox
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Grp_Disp4 As GroupBox
    Friend WithEvents rbt_dspoff4 As RadioButton
    Friend WithEvents rbt_dspon4 As RadioButton

    ''' <summary>
    ''' These strings stay Nothing until assigned, so code that reads them before setup gets
    ''' Nothing, not an empty string.
    ''' </summary>
    Private ConectionStringText As String
    Private System_data_Folder As String
    Private System_Env_Folder As String
    Private System_Log_Folder As String
    ''' <summary>
    ''' Declaring the list does not create it. It must be assigned with New before Add or Count is
    ''' called, or a NullReferenceException follows.
    ''' </summary>
    Private DocKindlist As List(Of String)
    Private SQLServerHostName As String
    Private StorageRootPath As String

    Private DocKindAction As String
    Private DocKindCopyName As String
    Private DeleteString As String
    '--2021.9.29 start
    Private KeyDsp1 As Char   'key表示
    Private KeyDsp2 As Char   'key表示
    Private KeyDsp3 As Char   'key表示
    Private KeyDsp4 As Char   'key表示
    Private KeyDsp5 As Char   'key表示
    Private KeyDsp6 As Char   'key表示
    Private KeyDsp7 As Char   'key表示
    Private KeyDsp8 As Char   'key表示
    Private KeyName1 As String   'キー項目名
    Private KeyName2 As String   'キー項目名
    Private KeyName3 As String   'キー項目名
    Private KeyName4 As String   'キー項目名
    Private KeyName5 As String   'キー項目名
    Private KeyName6 As String   'キー項目名
    Private KeyName7 As String   'キー項目名
    Private KeyName8 As String   'キー項目名
    Private KeyType1 As String   'キータイプ
    Private KeyType2 As String   'キータイプ
    Private KeyType3 As String   'キータイプ
    Private KeyType4 As String   'キータイプ
    Private KeyType5 As String   'キータイプ
    Private KeyType6 As String   'キータイプ
    Private KeyType7 As String   'キータイプ
    Private KeyType8 As String   'キータイプ
    ''' <summary>
    ''' The widths are stored as strings. Any numeric use, such as setting a column width, needs a
    ''' parse that can fail on empty or non-numeric text.
    ''' </summary>
    Private KeyWidth1 As String  ' 項目幅
    Private KeyWidth2 As String  ' 項目幅
    Private KeyWidth3 As String  ' 項目幅
    Private KeyWidth4 As String  ' 項目幅
    Private KeyWidth5 As String  ' 項目幅
    Private KeyWidth6 As String  ' 項目幅
    Private KeyWidth7 As String  ' 項目幅
    Private KeyWidth8 As String  ' 項目幅
    Private IndexItem1 As String  'インデックス項目
    Private IndexItem2 As String  'インデックス項目
    Private IndexItem3 As String  'インデックス項目
    Private IndexItem4 As String  'インデックス項目
    Private IndexItem5 As String  'インデックス項目
    Private IndexItem6 As String  'インデックス項目
    Private IndexItem7 As String  'インデックス項目
    Private IndexItem8 As String  'インデックス項目
    ''' <summary>
    ''' The input-mode settings are strings, so they must be converted before being assigned to a
    ''' control's ImeMode property, which takes an enumeration.
    ''' </summary>
    Private imeMode1 As String 'インデックス入力制限
    Private imeMode2 As String 'インデックス入力制限
    Private imeMode3 As String 'インデックス入力制限
    Private imeMode4 As String 'インデックス入力制限
    Private imeMode5 As String 'インデックス入力制限
    Private imeMode6 As String 'インデックス入力制限
    Private imeMode7 As String 'インデックス入力制限
    Private imeMode8 As String 'インデックス入力制限
    Private TextAlign1 As String
    Private TextAlign2 As String
    Private TextAlign3 As String
    Private TextAlign4 As String
    Private TextAlign5 As String
    Private TextAlign6 As String
    Private TextAlign7 As String
    Private TextAlign8 As String
    Private ContentItem1 As String 'インデックス内の内容
    Private ContentItem2 As String 'インデックス内の内容
    Private ContentItem3 As String 'インデックス内の内容
    Private ContentItem4 As String 'インデックス内の内容
    Private ContentItem5 As String 'インデックス内の内容
    Private ContentItem6 As String 'インデックス内の内容
    Private ContentItem7 As String 'インデックス内の内容
    Private ContentItem8 As String 'インデックス内の内容
    '--2021.9.29 end

    Private KeyItem As String
    ''' <summary>
    ''' These unnumbered fields hold one slot's settings at a time. They mirror the numbered sets
    ''' above one for one, and KeyChr stands in the place of KeyWidth.
    ''' </summary>
    Private KeyDsp As String
    Private KeyName As String
    Private KeyType As String
    Private KeyChr As String
    Private KeyimeMode As String
    Private KeyAlign As String

End Class
