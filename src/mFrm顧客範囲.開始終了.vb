Partial Public Class mFrm顧客範囲
    Inherits System.Windows.Forms.Form

#Region " イベント定義 "

#End Region

    '   KEY   イベント処理   ************************************************************************************************
    '   フォームクロース処理

    Private Sub mFrm顧客範囲_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '閉じた後にフォーカスのあったボックスの LostFocus が来ても、解放したマスターは使わない
        mblnChk_Cancel = True
        '共通終了処理
        gobjCommDB.psb共通終了()

        ' mblnDBOpen is True only when Load opened the connection itself, so a connection handed
        ' in from outside is left open for its owner to close.
        If mblnDBOpen = True Then
            ' Must run before gobjCommDB is set to Nothing below, since it is the only path to the
            ' connection here. gobjCommDB.mcnnMate is the same object that Load copied into
            ' mcnnMate and handed to every master, so this one Close ends the connection for all
            ' of them.
            gobjCommDB.mcnnMate.Close()
        End If
        ' After these lines, any code that still uses gobjCommDB or one of these masters throws a
        ' NullReferenceException. Load writes through gobjCommDB, so the form cannot be loaded
        ' again until new objects are assigned to these globals.
        gobjCommDB = Nothing
        gobjTenpo = Nothing
        gobjDbnri = Nothing
        gobjBunri = Nothing
        gobjBumon = Nothing
        gobjTanto = Nothing
        gobjSiire = Nothing
        gobjMaker = Nothing
        gobjRegmf = Nothing
        gobjSystm = Nothing
        gobjClass = Nothing
        gobjZipMf = Nothing
        gobjsname = Nothing
        '商品マスター参照画面の解放
        gFrmMs_Get = Nothing
    End Sub

    '   フォームロード処理
    Private Sub mFrm顧客範囲_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '   XMLファイルの読込(環境設定情報の設定)
        gstrAPL_PATH = Application.StartupPath
        ' The start-up folder is stored in gobjCommDB before pfc共通開始, so the path is already in
        ' place when that call runs.
        gobjCommDB.mstrPATH = gstrAPL_PATH
        ' If start-up or the connection fails, the form is closed as the message says, and Exit Sub
        ' skips every remaining step of Load.
        If gobjCommDB.pfc共通開始(True) = False Then
            MsgBox("プログラム開始できませんでした。強制終了いたします。")
            Me.Close()
            Exit Sub
        End If
        '   データベース接続
        If mcnnMate.State = ConnectionState.Closed Then
            ' Only a Closed state leads gobjCommDB to open a new connection. Any other state, such
            ' as Open or Broken, is taken as a connection handed to the form from outside.
            If gobjCommDB.pfcDBOpen() = False Then
                MsgBox("データベースに接続できませんでした。強制終了いたします。")
                Me.Close()
                Exit Sub
            End If
            ' The form keeps the connection gobjCommDB opened, so a later load of this form finds
            ' it open and takes the other branch.
            mcnnMate = gobjCommDB.mcnnMate '2007.10.19.add
            mblnDBOpen = True
        Else
            '2014/06/06.add
            gobjCommDB.mcnnMate = mcnnMate 'DBコネクション
            ' The connection was supplied already open, so this form does not own it and
            ' FormClosed will not close it.
            mblnDBOpen = False
        End If

        '   DB設定
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        ' Every master and gFrmMs_Get get the same connection object from gobjCommDB, whichever
        ' branch above supplied it, so they all read through one connection.
        gobjDbnri.mcnnMate = gobjCommDB.mcnnMate
        gobjBunri.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mcnnMate = gobjCommDB.mcnnMate
        gobjKmf.mcnnMate = gobjCommDB.mcnnMate
        gobjClass.mcnnMate = gobjCommDB.mcnnMate
        gobjZipMf.mcnnMate = gobjCommDB.mcnnMate
        gobjsname.mcnnMate = gobjCommDB.mcnnMate
        gobjRegmf.mcnnMate = gobjCommDB.mcnnMate
        gobjSystm.mcnnMate = gobjCommDB.mcnnMate '2009.06.05.add

        '商品マスター参照
        gFrmMs_Get.mcnnMate = gobjCommDB.mcnnMate

        '   オブジェクトの設定
        gobjTenpo.mobjcommDB = gobjCommDB
        ' Each master gets the same gobjCommDB instance, so any state held there is shared with
        ' the form and with the other masters, not copied.
        gobjDbnri.mobjcommDB = gobjCommDB
        gobjBunri.mobjcommDB = gobjCommDB
        gobjBumon.mobjcommDB = gobjCommDB
        gobjTanto.mobjcommDB = gobjCommDB
        gobjSiire.mobjcommDB = gobjCommDB
        gobjMaker.mobjcommDB = gobjCommDB
        gobjRegmf.mobjcommDB = gobjCommDB
        gobjSystm.mobjcommDB = gobjCommDB
        gobjSyohn.mobjcommDB = gobjCommDB
        gobjKmf.mobjcommDB = gobjCommDB
        gobjClass.mobjcommDB = gobjCommDB
        gobjZipMf.mobjcommDB = gobjCommDB
        gobjsname.mobjcommDB = gobjCommDB

        '   システム日付取得(DATE,TIMEの両方を取得する。
        '　　　　　　　　　　誤差が出ないように。　05/05/17)
        gobjCommDB.pfcGetSysdate()
        gintSTART_Date = gobjCommDB.mintSYSDATE '起動時のシステム日付
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time '起動時のシステム時間

        '   変数の初期設定 04/02/12
        gintIni会社 = gobjCommDB.Xml初期設定.Xml会社
        ' The settings are copied once into globals. gintIni会社 is set here and keys the その他名 and
        ' system master reads further down, so this block must stay ahead of them.
        gintIni店舗 = gobjCommDB.Xml初期設定.Xml店舗
        gstrIni名称 = gobjCommDB.Xml初期設定.Xml名称
        gintIni端末 = gobjCommDB.Xml初期設定.Xml端末
        gstrIni端末名称 = gobjCommDB.Xml初期設定.Xml端末名称
        glngIni担当者 = gobjCommDB.Xml初期設定.Xml担当者
        gintInt複数起動 = gobjCommDB.Xml初期設定.Xml複数起動
        gstrIniオラクル = gobjCommDB.Xml初期設定.Xmlオラクル
        gstrIniCSV_READ_PATH = gobjCommDB.Xml初期設定.XmlCSV_READ_PATH      'CSVファイル格納先
        gstrIniCSV_READ_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_READ_PATHLast 'CSVファイル格納先
        gintIniCSV_READ_Last = gobjCommDB.Xml初期設定.XmlCSV_READ_Last
        gstrIniCSV_WRITE_PATH = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATH    'CSVファイル格納先
        gstrIniCSV_WRITE_PATHLast = gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast 'CSVファイル格納先
        gintIniCSV_WRITE_Last = gobjCommDB.Xml初期設定.XmlCSV_WRITE_Last
        gstrIniEXCEL_PATH = gobjCommDB.Xml初期設定.XmlEXCEL_PATH    'EXCELファイル格納先
        gstrIniPDF_PATH = gobjCommDB.Xml初期設定.XmlPDF_PATH      'PDFファイル格納先
        gstrIniLOG_PATH = gobjCommDB.Xml初期設定.XmlLOG_PATH
        gstrIniLOG = gobjCommDB.Xml初期設定.XmlLOG            'ログ格納先
        gintIni端末Level = gobjCommDB.Xml初期設定.Xml端末Level
        gintIni担当Level = gobjCommDB.Xml初期設定.Xml担当Level
        gintIniメンテMode = gobjCommDB.Xml初期設定.XmlメンテMode
        gblnIni実行chk = gobjCommDB.Xml初期設定.Xml実行チェック
        gintIniSuperPassWord = gobjCommDB.Xml初期設定.XmlSuperPassWord
        gintIniPrintNo = gobjCommDB.Xml初期設定.XmlPrintNo
        gintIni検索 = gobjCommDB.Xml初期設定.Xml検索
        gintIni処理店舗 = gobjCommDB.Xml初期設定.Xml処理店舗
        gstrIniプリンター = gobjCommDB.Xml初期設定.Xmlプリンター 'プリンター名 2009.02.12
        gintIni週開始曜日 = gobjCommDB.Xml初期設定.Xml週開始曜日 '2012.02.20

        '表示順設定
        gintDispSort_03 = 0
        ' Every display order is reset to 0 first. A sort whose その他名 row is missing, or whose read
        ' fails, then keeps 0 and not a value left from an earlier load of the form.
        gintDispSort_07 = 0
        gintDispSort_06 = 0
        gintDispSort_05 = 0
        gintDispSort_08 = 0
        gintDispSort_09 = 0
        gintDispSort_14 = 0
        gintDispSort_22 = 0
        gintDispSort_23 = 0
        gintDispSort_1308 = 0
        gintDispSort_1306 = 0
        gintDispSort_1303 = 0
        gintDispSort_10 = 0
        gintDispSort_04 = 0

        ' Each display order comes from one その他名 row keyed by company, MAIN 999 and SUB 101 to
        ' 114. Row 0 is reused, and only SUB changes between reads.
        With gobjsname
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            ' SUB numbers map to the globals in the order written, not by their suffixes: 101
            ' gives _03, 102 gives _07, 103 gives _06, 104 gives _05, and 110 to 112 give _1308,
            ' _1306 and _1303. Renumbering a row moves its value to another list.
            .mudtSNAME(0).mlngSUB = 101
            ' VALUE1 is copied only when the read returns True. Otherwise the global keeps the 0
            ' set above.
            If .fncその他名_get = True Then
                gintDispSort_03 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 102
            If .fncその他名_get = True Then
                gintDispSort_07 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 103
            If .fncその他名_get = True Then
                gintDispSort_06 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 104
            If .fncその他名_get = True Then
                gintDispSort_05 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 105
            If .fncその他名_get = True Then
                gintDispSort_08 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 106
            If .fncその他名_get = True Then
                gintDispSort_09 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 107
            If .fncその他名_get = True Then
                gintDispSort_14 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 108
            If .fncその他名_get = True Then
                gintDispSort_22 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 109
            If .fncその他名_get = True Then
                gintDispSort_23 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 110
            If .fncその他名_get = True Then
                gintDispSort_1308 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 111
            If .fncその他名_get = True Then
                gintDispSort_1306 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 112
            If .fncその他名_get = True Then
                gintDispSort_1303 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 113
            If .fncその他名_get = True Then
                gintDispSort_10 = .mudtSNAME(0).mdecVALUE1
            End If
            .mudtSNAME(0).mlngSUB = 114
            If .fncその他名_get = True Then
                gintDispSort_04 = .mudtSNAME(0).mdecVALUE1
            End If
        End With
        With gFrmMs_Get
            If CInt(Replace(.ProductVersion, ".", "")) >= 2000 Then
                .intDispSort_03 = gintDispSort_03
                .intDispSort_07 = gintDispSort_07
                .intDispSort_06 = gintDispSort_06
                .intDispSort_05 = gintDispSort_05
                .intDispSort_08 = gintDispSort_08
                .intDispSort_09 = gintDispSort_09
                .intDispSort_14 = gintDispSort_14
                .intDispSort_22 = gintDispSort_22
                .intDispSort_23 = gintDispSort_23
                .intDispSort_1308 = gintDispSort_1308
                .intDispSort_1306 = gintDispSort_1306
                .intDispSort_1303 = gintDispSort_1303
                .intDispSort_10 = gintDispSort_10
                .intDispSort_04 = gintDispSort_04
            End If
        End With
        ' These lookups read masters through the connection set above, so they must stay after the
        ' DB setup.
        Call subGetTenpoNM()
        Call subGetBunriNM()
        Call subGetBumonNM()
        Call subGetSyohnNM(gudt項目Data(C_商品).mintFlag)
        Call subGetKmfNM(gudt項目Data(C_得意先).mintFlag)
        Call subGetZipNM(gudt項目Data(C_郵便).mintFlag)

        '   システムマスター情報の取得
        With gobjSystm
            ' The system record is cleared and then read for the company alone. The fiscal start
            ' and closing day are taken from row 0.
            .subシステム_Clear_All()
            .mudtSYSTM(0).mintKAISYA = gintIni会社
            ' The return value is not tested. If the read fails, gint期首 and gint締日 take whatever
            ' row 0 holds after subシステム_Clear_All.
            Call .fncシステム_get()
            gint期首 = .mudtSYSTM(0).mintHAJIME
            gint締日 = .mudtSYSTM(0).mintSIME
        End With
        'コンボボックスデータ設定
        subコンボボックスデータ設定()
        '   画面初期設定
        '   画面項目初期値セット
        sub画面項目セット処理()
    End Sub

    '   フォームがアクティブになったとき
    Private Sub Frm顧客範囲_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim i As Integer

        '   開始できずに Load で閉じた画面は設定しない
        If Me.IsDisposed Then Exit Sub

        'コントロール配列にコントロールをセット
        cntTextBox(C_店舗F) = txt店舗From
        ' The arrays are filled in Shown, not in Load, so cntTextBox and cntRbn hold no boxes
        ' while Load runs. Code called from Load must not look boxes up through them. Each item
        ' has a From slot and a To slot, each under its own C_ constant.
        cntTextBox(C_年月F) = txt年月From
        cntTextBox(C_日付F) = txt日付From
        cntTextBox(C_分類F) = txt分類From
        cntTextBox(C_部門F) = txt部門From
        cntTextBox(C_商品F) = txt商品From
        cntTextBox(C_得意先F) = txt得意先From
        cntTextBox(C_誕生基準日F) = txt誕生基準日From
        cntTextBox(C_年齢F) = txt年齢From
        cntTextBox(C_生年月日F) = txt生年月日From
        cntTextBox(C_地区F) = txt地区From
        cntTextBox(C_ランクF) = txtランクFrom
        cntTextBox(C_郵便F) = txt郵便From
        cntTextBox(C_順位F) = txt順位From
        cntTextBox(C_金額F) = txt金額From

        cntTextBox(C_店舗T) = txt店舗To
        cntTextBox(C_年月T) = txt年月To
        cntTextBox(C_日付T) = txt日付To
        cntTextBox(C_分類T) = txt分類To
        cntTextBox(C_部門T) = txt部門To
        cntTextBox(C_商品T) = txt商品To
        cntTextBox(C_得意先T) = txt得意先To
        cntTextBox(C_誕生基準日T) = txt誕生基準日To
        cntTextBox(C_年齢T) = txt年齢To
        cntTextBox(C_生年月日T) = txt生年月日To
        cntTextBox(C_地区T) = txt地区To
        cntTextBox(C_ランクT) = txtランクto
        cntTextBox(C_郵便T) = txt郵便To
        cntTextBox(C_順位T) = txt順位To
        cntTextBox(C_金額T) = txt金額To

        '   イベントハンドラー思想
        For i = 1 To mintMax_項目
            ' Every slot from 1 to mintMax_項目 must hold a box by now. An empty slot makes
            ' AddHandler throw a NullReferenceException, so a new item needs its From and To lines
            ' above and a mintMax_項目 that covers them.
            AddHandler cntTextBox(i).LostFocus, AddressOf subTextBox_Lost
            AddHandler cntTextBox(i).Leave, AddressOf subTextBox_Leave
            '2008.02.06.add FOCUS時処理追加
            AddHandler cntTextBox(i).GotFocus, AddressOf subTextBox_GotFocus
            ' Tag equals the array index. The number the shared handlers read back from Tag is
            ' therefore the same C_ constant that placed the box in cntTextBox.
            cntTextBox(i).Tag = i
        Next i

        'コントロール配列にコントロールをセット
        cntRbn1(1) = rbn1_1
        ' Index 0 of each radio array stays empty, so the buttons are numbered 1 to 6, matching
        ' their Tag values and the loop below.
        cntRbn1(2) = rbn1_2
        cntRbn1(3) = rbn1_3
        cntRbn1(4) = rbn1_4
        cntRbn1(5) = rbn1_5
        cntRbn1(6) = rbn1_6
        cntRbn2(1) = rbn2_1
        cntRbn2(2) = rbn2_2
        cntRbn2(3) = rbn2_3
        cntRbn2(4) = rbn2_4
        cntRbn2(5) = rbn2_5
        cntRbn2(6) = rbn2_6
        cntRbn3(1) = rbn3_1
        cntRbn3(2) = rbn3_2
        cntRbn3(3) = rbn3_3
        cntRbn3(4) = rbn3_4
        cntRbn3(5) = rbn3_5
        cntRbn3(6) = rbn3_6

        '   イベントハンドラー思想
        For i = 1 To 6
            ' One handler per group serves all six buttons and tells them apart by Tag. When the
            ' checked button in a group changes, CheckedChanged comes both from the button turned
            ' off and from the one turned on.
            AddHandler cntRbn1(i).CheckedChanged, AddressOf subRbn1_Change
            AddHandler cntRbn2(i).CheckedChanged, AddressOf subRbn2_Change
            AddHandler cntRbn3(i).CheckedChanged, AddressOf subRbn3_Change
            cntRbn1(i).Tag = i
            cntRbn2(i).Tag = i
            cntRbn3(i).Tag = i
        Next i

        'チェックボックスも同様に結び付け、番号をタグに
        Dim chk1() As CheckBox = {Nothing, chk1_1, chk1_2, chk1_3, chk1_4, chk1_5, chk1_6}
        ' Unlike cntRbn, these arrays are local and are gone once Shown ends, so the check-box
        ' handlers must identify a box by its Tag. The leading Nothing keeps the box numbers at 1
        ' to 6.
        Dim chk2() As CheckBox = {Nothing, chk2_1, chk2_2, chk2_3, chk2_4, chk2_5, chk2_6}
        For i = 1 To 6
            AddHandler chk1(i).CheckedChanged, AddressOf subChk1_Change
            AddHandler chk2(i).CheckedChanged, AddressOf subChk2_Change
            chk1(i).Tag = i
            chk2(i).Tag = i
        Next i

        '   タイトルバーにVerNoを付加 2005.01.17
        Me.Text = Me.Text & "(範囲指定 " & Me.ProductVersion & ")"

        '   担当者チェック処理
        sub担当者チェック(glngIni担当者)

        '   画面初期化処理
        sub画面初期化()

        ' Raised only after the handlers are attached and the screen is initialised, so listeners
        ' see a ready form.
        RaiseEvent Frm顧客範囲_ShownGo()

    End Sub

    '   ***************************************************************************************************************************
    '   ＣＰＵ関連
    '   ファンクションキーの割り当て
    Public Sub subFkey_Function()
        Dim i As Integer

        ' Copying starts at 1, so Fkey(0) is never used. mcntFPintF_FUNC must reach at least
        ' UBound(Fkey), or the loop runs out of range.
        For i = 1 To UBound(Fkey)
            CntFP.mcntFPintF_FUNC(i) = Fkey(i)
        Next

        ' Called once, after the whole table is copied, so the display picks up every new key
        ' assignment together.
        CntFP.cntsubFP_Disp(1)
    End Sub

    '   ***************************************************************************************************************************
    '   項目設定
    '   テキストＢＯＸ　フォーカスイン
    Public Sub subTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim intIndex As Integer

        ' Tag was set to the slot number in Shown, so this is the index used by subメモ設定.
        intIndex = CInt(CType(sender, System.Windows.Forms.TextBox).Tag)

        'メモ設定
        subメモ設定(intIndex)

    End Sub


    '　　項目設定
    '　　テキストボックス　離脱時
    Public Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim intIndex As Integer
        ' Tag holds the slot number, which is passed to Frm顧客範囲_Txtchg.
        intIndex = CType(sender, System.Windows.Forms.TextBox).Tag

        '   メモクリア
        lblMemo1.Text = ""

        ' フォーカスのあるコントロールを格納
        mconCONTROL = Me.ActiveControl

        ' Raised after the memo is cleared and mconCONTROL is stored, so handlers see both.
        RaiseEvent Frm顧客範囲_Txtchg(intIndex)

    End Sub


End Class
