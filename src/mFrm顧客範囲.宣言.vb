' Declares the designer half of the customer-range form. It holds the range controls, the
' function-key slot numbers, the layout coordinates and numeric codes for each range item. It also
' holds public settings fields, private state flags and the events the form exposes to code that
' subscribes to it. No method is declared here, so these members carry state and fixed numbers for
' code elsewhere in the partial class. Item codes and their From/To indexes follow one arithmetic
' rule, described at those constants.
Imports System.Data.OracleClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mFrm顧客範囲
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets code in the same assembly reach these controls and lets Handles
    ''' clauses bind to their events; birth date, rank and amount each get a caption label, a から
    ''' label and a Note label.
    ''' </summary>
    Friend WithEvents cbo誕生基準日From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo生年月日From As System.Windows.Forms.ComboBox
    Friend WithEvents cbo生年月日To As System.Windows.Forms.ComboBox
    Friend WithEvents lbl順位から As System.Windows.Forms.Label
    Friend WithEvents lbl順位 As System.Windows.Forms.Label
    Friend WithEvents lbl順位Note As System.Windows.Forms.Label
    Friend WithEvents lbl金額から As System.Windows.Forms.Label
    Friend WithEvents lbl金額 As System.Windows.Forms.Label
    Friend WithEvents lbl金額Note As System.Windows.Forms.Label

#Region "定数定義"
    '//*****************************************************************************************
    '//ファンクション定数関連
    Const C_F終了 As Integer = 1                '//終了        取消
    Const C_F中止 As Integer = 3                '//中止F
    ''' <summary>
    ''' These values are key slots, not F-key labels. As the trailing comments give, F4 is slot 5
    ''' and F5 is slot 6. Each constant needs its own number.
    ''' </summary>
    Const C_F印刷 As Integer = 5                '//F4:印刷ﾀﾞｲｱﾛｸﾞ表示 Fkey(5)
    Const C_F即印刷 As Integer = 6              '//F5:即 印 刷       Fkey(6)
    Const C_FＰＤＦ As Integer = 7                '//F6:取      消     Fkey(7)
    Const C_FＣＳＶ As Integer = 8                '//F8:オ プ シ ョ ン Fkey(8)

    Const C_F実行 As Integer = 12               '//実　行
    Const C_F担当 As Integer = 13               '//担当者
    Const C_F設定 As Integer = 17               '//設　定

    '//*****************************************************************************************
    '//個別

    '//項目区分

    Const C_Top_A As Integer = 28               '// Set Top
    ''' <summary>
    ''' Columns come in pairs 183 pixels apart (152 to 335 and 387 to 570), and C_Left_C sits 20
    ''' pixels right of C_Left_B for the text box label.
    ''' </summary>
    Const C_Left_A As Integer = 152             '// Set Left     'テキストボックス ＆ コンボボックス用
    Const C_Left_B As Integer = 335             '// Set Left
    Const C_Left_C As Integer = 355             '// Set Left     'テキストボックスラベル用
    Const C_Left_D As Integer = 387             '// Set Left
    Const C_Left_E As Integer = 570             '// Set Left

    '//*****************************************************************************************
    '//項目定数
    Const C_店舗 As Integer = 1
    ''' <summary>
    ''' Each range condition has one item code from 1 to 15, and its From and To slot indexes below
    ''' are derived from this code.
    ''' </summary>
    Const C_年月 As Integer = 2
    Const C_日付 As Integer = 3
    Const C_分類 As Integer = 4
    Const C_部門 As Integer = 5
    Const C_商品 As Integer = 6
    Const C_得意先 As Integer = 7
    Const C_誕生基準日 As Integer = 8
    Const C_年齢 As Integer = 9
    Const C_生年月日 As Integer = 10
    Const C_地区 As Integer = 11
    Const C_ランク As Integer = 12
    Const C_郵便 As Integer = 13
    Const C_順位 As Integer = 14
    Const C_金額 As Integer = 15


    '//項目定数

    '//店舗(From)
    Const C_店舗F As Integer = 1
    ''' <summary>
    ''' A From index is twice the item code minus one; for example 順位 is 14, giving 2 × 14 − 1 = 27.
    ''' </summary>
    Const C_年月F As Integer = 3
    Const C_日付F As Integer = 5
    Const C_分類F As Integer = 7
    Const C_部門F As Integer = 9
    Const C_商品F As Integer = 11
    Const C_得意先F As Integer = 13
    Const C_誕生基準日F As Integer = 15
    Const C_年齢F As Integer = 17
    Const C_生年月日F As Integer = 19
    Const C_ランクF As Integer = 23
    Const C_順位F As Integer = 27
    Const C_金額F As Integer = 29

    '//店舗(To)
    Const C_店舗T As Integer = 2
    ''' <summary>
    ''' A To index is twice the item code, so it is always one above the matching From; for 順位 that
    ''' is 28 against From 27.
    ''' </summary>
    Const C_年月T As Integer = 4
    Const C_日付T As Integer = 6
    Const C_分類T As Integer = 8
    Const C_部門T As Integer = 10
    Const C_商品T As Integer = 12
    Const C_得意先T As Integer = 14
    Const C_誕生基準日T As Integer = 16
    Const C_年齢T As Integer = 18
    Const C_生年月日T As Integer = 20
    Const C_地区T As Integer = 22
    Const C_ランクT As Integer = 24
    Const C_順位T As Integer = 28

    '//チェックボックス指定
    Const C_チェック1 As Integer = 1             '//項目名
    Const C_チェック2 As Integer = 2             '//項目名

    '//ラジオボックス指定
    Const C_ラジオ1 As Integer = 1               '//計算種類
    Const C_ラジオ2 As Integer = 2               '//計算方法
    Const C_ラジオ3 As Integer = 3               '//仕入条件

    '//ヘッダー指定
    Const C_ヘッダー1 As Integer = 1             '//大分類
    Const C_ヘッダー2 As Integer = 2             '//会社・店舗
    Const C_ヘッダー3 As Integer = 3             '//フォーマット・出力方法
    Const C_ヘッダー4 As Integer = 4             '//部門

    '//フォーマット時指定
    Const C_基本 As Integer = 0                 '//基本
    ''' <summary>
    ''' Format mode values: 0 lays items out in the basic format and 1 in the parts format.
    ''' </summary>
    Const C_バラ As Integer = 1                 '//部品化

    '// CALENDAR & COMBO
    Const C_CalendarX_From As Integer = 535
    Const C_CalendarX_To As Integer = 768
    Const C_CalendarWidth As Integer = 136
    Const C_CalendarHeight As Integer = 145
    ''' <summary>
    ''' The combo box From X of 333 plus C_ComboBoxWidth 202 gives 535, the calendar From X, so the
    ''' From calendar starts where the From combo ends.
    ''' </summary>
    Const C_ComboBoxX_From As Integer = 333
    Const C_ComboBoxX_To As Integer = 568
    Const C_ComboBoxWidth As Integer = 202
    Const C_ComboBoxWidth_Org As Integer = 20
    Const C_ComboBoxHeight As Integer = 20

#End Region

#Region "インスタンス宣言"

#End Region

#Region "グローバル変数宣言"

    ''' <summary>
    ''' Public settings fields that any code holding the form instance can read or assign; the gIni
    ''' prefix groups them as settings values such as company, store, terminal, paths and levels.
    ''' </summary>
    Public gintIni会社 As Integer
    Public gintIni店舗 As Integer
    Public gstrIni名称 As String
    Public gintIni端末 As Integer
    Public gstrIni端末名称 As String
    Public glngIni担当者 As Long
    Public gintInt複数起動 As Integer
    Public gstrIniオラクル As String
    Public gstrIniCSV_READ_PATH As String
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String
    Public gstrIniCSV_WRITE_PATHLast As String
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String
    Public gstrIniPDF_PATH As String
    Public gstrIniLOG_PATH As String
    Public gstrIniLOG As String
    Public gintIni端末Level As Integer
    Public gintIni担当Level As Integer
    Public gintIniメンテMode As Integer
    Public gblnIni実行chk As Boolean
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer
    Public gstrIniプリンター As String
    '２００９／４／１６追加
    Public gintIni週開始曜日 As Integer
    '追加 2009/06/05
    Public gstrAPL_PATH As String
    Public gintSTART_Date As Integer                       '//2009/06/27 ADD
    Public gintSTART_Time As Integer                       '//2009/06/27 ADD
    Public gint期首 As Integer
    Public gint締日 As Integer

    '2009/07/21追加

    '生年月日印刷用
    Public gintPrintType As Integer

    'ファンクションボタンパネル
    'ヘッダー
    Public gHeaderTitle As String

    Public gintRbnFlag As Integer

    '設定されているプリンター名
    Public gstrPrinterNm As String

    Public gHandle As IntPtr

    Public mblnFromTo As Boolean

    ''' <summary>
    ''' Private flags and the screen definition file name can only be changed inside this partial
    ''' class.
    ''' </summary>
    Private mblnDBOpen As Boolean

    Private mstrXml画面定義_File As String
#End Region

#Region "構造体宣言"

#End Region

#Region "コマンドボタン情報"

    ''' <summary>
    ''' An array declared without bounds is Nothing until assigned, so code must fill it before
    ''' indexing into it.
    ''' </summary>
    Public gudtCommandData() As Command項目

#End Region

#Region "項目別使用エリア"

    '//****************************************************************************************
    '//項目別使用エリア

#End Region

#Region "Public変数"

    Public mblnChk_Cancel As Boolean                '//出力条件チェック
    Public mblnERR_On As Boolean

    Private mblnFButton_On As Boolean

    Private mstrCd As String
    Private mstrNm As String

#End Region

#Region "Private変数"

    Private mTxtBox As NnsTextBox.NnsTextBox

    Private mintTag As Integer
    Private mstrCommand As String

#End Region

#Region "戻るイベント"

    ''' <summary>
    ''' Public events that subscribers attach to with AddHandler or WithEvents; each uses its own
    ''' delegate type, so handlers must match that signature.
    ''' </summary>
    Public Event Frm顧客範囲_ShownGo As Frm顧客範囲_ShownGoEventHandler

    Public Event Frm顧客範囲_Out As Frm顧客範囲_OutEventHandler

    ''テキストボックスロストイベント
    Public Event Frm顧客範囲_Txtchg As Frm顧客範囲_TxtchgEventHandler

    ''テキストボックスロストイベント
    Public Event Frm顧客範囲_Lost As Frm顧客範囲_LostEventHandler

    ''' <summary>
    ''' Rbn1 to Rbn3 are numbered like C_ラジオ1 to C_ラジオ3, and Chk1 and Chk2 like C_チェック1 and C_チェック2.
    ''' </summary>
    Public Event Frm顧客範囲_Rbn1Chg As Frm顧客範囲_Rbn1ChgEventHandler

    Public Event Frm顧客範囲_Rbn2Chg As Frm顧客範囲_Rbn2ChgEventHandler

    Public Event Frm顧客範囲_Rbn3Chg As Frm顧客範囲_Rbn3ChgEventHandler

    Public Event Frm顧客範囲_Chk1Chg As Frm顧客範囲_Chk1ChgEventHandler

    Public Event Frm顧客範囲_Chk2chg As Frm顧客範囲_Chk2chgEventHandler

#End Region
End Class
