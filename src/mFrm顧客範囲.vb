' Holds the shared state of a Windows Forms dialog: an Oracle connection, one helper object per
' master table, display-order numbers, empty data tables, and arrays of text boxes, radio buttons,
' item records and key flags. All of these are created as field initializers, so they exist before
' the constructor calls InitializeComponent. Other code fills and reads them through the public
' fields. The constructor and Dispose only start and tear down the designer components.
Option Explicit On
Option Strict On

Partial Public Class mFrm顧客範囲
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。

    Public mcnnMate As New System.Data.OracleClient.OracleConnection

    ''--------------------------------------------------
    ''--   このフォームのヘッダー部に関する項目
    ''--------------------------------------------------
    Public gobjCommDB As New clsCommDB.mclsCommDB               '' 共通クラス郡
    ''' <summary>
    ''' Each master helper is created eagerly with the form, giving one instance per form object
    ''' rather than one shared across forms.
    ''' </summary>
    Public gobjTenpo As New clsTENPO.mclsTENPO                  '' 店舗
    Public gobjDbnri As New clsDBNRI.mclsDBNRI                  '' 倉庫
    Public gobjBunri As New clsBUNRI.mclsBUNRI                  '' 分類
    Public gobjBumon As New clsBUMON.mclsBUMON                  '' 部門
    Public gobjRegmf As New clsREGMF.mclsREGMF                  '' 地域
    Public gobjSystm As New clsSYSTM.mclsSYSTM                  '' システム共通
    Public gobjTanto As New clsTANTO.mclsTANTO                  '' 担当者
    Public gobjSiire As New clsSIIRE.mclsSIIRE                  '' 仕入先
    Public gobjMaker As New clsMAKER.mclsMAKER                  '' ﾒｰｶｰ
    Public gobjSyohn As New clsSYOHN.mclsSYOHN                  '' 商品
    Public gobjKmf As New clsKMF.mclsKMF                        '' 立場
    Public gobjClass As New clsCLASS.mclsCLASS                  '' 色・サイズ分類
    Public gobjZipMf As New clsZIPMF.mclsZIPMF
    Public gobjsname As New clsSNAME.mclsSNAME                  '' 名称マスタ
    Public gobjPassWord As New cls共通.mFrmPassWord             '' パスワード

    ''' <summary>
    ''' This is a separate object from g日付管理 declared further down, so settings made through one are
    ''' not seen through the other.
    ''' </summary>
    Public gobj日付管理 As New cls共通.mCls日付管理             '' 日付管理クラス

    ''' <summary>
    ''' Created together with this form, even if it is never shown.
    ''' </summary>
    Public gFrmMs_Get As New frmMASTER_GET.mfrmMASTER_GET       '' 対象先フォームにて自動表示させる場合の利用

    '' 対象先の表示項目並び順No
    Public gintDispSort_03 As Integer = 0                       '' 倉庫コード
    ''' <summary>
    ''' Like every other display-order field here, this starts at 0 until something assigns it.
    ''' </summary>
    Public gintDispSort_07 As Integer = 0                       '' 部門コード
    Public gintDispSort_06 As Integer = 0                       '' 商品分類
    Public gintDispSort_05 As Integer = 0                       '' ﾒｰｶｰコード
    Public gintDispSort_08 As Integer = 0                       '' PLU商品
    Public gintDispSort_09 As Integer = 0
    Public gintDispSort_14 As Integer = 0                       '' 仕入先コード
    Public gintDispSort_22 As Integer = 0                       '' 発注コード
    Public gintDispSort_23 As Integer = 0
    Public gintDispSort_1308 As Integer = 0                     '' ラベル発行区分
    Public gintDispSort_1306 As Integer = 0                     '' 自動発注更新区分
    Public gintDispSort_1303 As Integer = 0                     '' 在庫管理区分
    Public gintDispSort_10 As Integer = 0                       '' 売価変更区分
    Public gintDispSort_04 As Integer = 0                       '' 分類コード

    Public gcntFP As New cntFkeyPanel.cntFkeyPanel              '' Fkeyパネル
    '' 設定値用データテーブル
    Public gdtbTenpo As New DataTable                           '' 共通クラスに移行
    ''' <summary>
    ''' Each table starts empty, with no columns or rows, until something loads it.
    ''' </summary>
    Public gdtbDbnri As New DataTable                           '' 共通クラスに移行
    Public gdtbBunri As New DataTable                           '' 共通クラスに移行
    Public gdtbBumon As New DataTable                           '' 共通クラスに移行
    Public gdtbSiire As New DataTable                           '' 共通クラスに移行
    Public gdtbMaker As New DataTable                           '' 共通クラスに移行
    Public gdtbTanto As New DataTable                           '' 共通クラスに移行
    Public gdtbSyohn As New DataTable                           '' 共通クラスに移行
    Public gdtbKmf As New DataTable                             '' 共通クラスに移行
    Public gdtbClass As New DataTable                           '' 共通クラスに移行
    Public gdtbRegmf As New DataTable                           '' 共通クラスに移行
    Public gdtbZipMF As New DataTable                           '' 共通クラスに移行

    '複数選択の対象有無
    Public mbln有効(60) As Boolean

    ''' <summary>
    ''' Takes the value 30 from C_金額T. Field initializers run in declaration order, so this value is
    ''' set before the text-box array below is sized from it, giving indices 0 to 30.
    ''' </summary>
    Private mintMax_項目 As Integer = C_金額T                           '--　マックス項目数

    Public mstr画面定義_File As String = ""

    ''' <summary>
    ''' The encoding is looked up once, at construction, so a runtime without this code page fails
    ''' when the form is created, not at first use.
    ''' </summary>
    Private Shift_JIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

    Public gudtチェックボックス項目Data(2) As チェックボックス項目        '--　チェックボックス3項目（こだわり商品、新商品、アウトレット品）
    Public gudtラジオボックス項目Data(3) As チェックボックス項目        '--　ラジオボックス4項目
    ''' <summary>
    ''' A bound of 20 gives 21 elements, indices 0 to 20.
    ''' </summary>
    Public gudt項目Data(20) As 項目

    Public g日付管理 As New cls共通.mCls日付管理                       ''日付管理クラス

    ''コントロール
    Public cntTextBox(mintMax_項目) As System.Windows.Forms.TextBox

    '2007/02/15 ラジオボタン追加
    Public cntRbn1(6) As RadioButton
    ''' <summary>
    ''' Each radio-button array has bound 6: index 0 is unused and 1 to 6 hold the six buttons.
    ''' </summary>
    Public cntRbn2(6) As RadioButton
    Public cntRbn3(6) As RadioButton

    ''各項目キー入力状態
    '2006/03/13 Fkeyサイズ拡張
    Public Fkey(24) As Boolean
    Private mconCONTROL As New Control

    ''' <summary>
    ''' C_金額T is the largest of these three constants and is also the value that sets mintMax_項目.
    ''' </summary>
    Private Const C_地区F As Integer = 21            '地区必須
    '2014/03/05 【要望】No_49　郵便PGの機能拡張
    Private Const C_郵便F As Integer = 25            '集配局レコード件数入力チェック
    '2006/05/25 倉庫分類改造
    Private Const C_金額T As Integer = 30            '金額合計入力チェック

    ''共通レコード数(ユーザ名有)
    Private mdecRec_Cnt As Decimal = 0
    ''共通レコード数(ユーザ名有)（店舗）
    Private mdecRec_Cnt_M As Decimal = 0
    ''共通レコード数(ユーザ名有)（取引先）
    Private mdecRec_Cnt_T As Decimal = 0

    ''２０１１．１０．１７　データ抽出機能追加
    Private mintHomeFlag As Integer = 0     'ホームフラグ　1:ホーム 0：それ以外

    ''' <summary>
    ''' Field initializers above have already run when this body starts, so InitializeComponent can
    ''' use every helper object and array.
    ''' </summary>
    Public Sub New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check skips the case where disposing is False, which is the finalizer path. It also
        ' skips a form whose designer created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs even when components is Nothing, so the base form still releases its window handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
