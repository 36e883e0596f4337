' Handles the keyboard and the master-lookup ("Home") flow for the customer range form. KeyDown
' sends Shift and F1–F24 to the function-key panel CntFP, moves focus on arrow and page keys, and
' on Home calls subタグ処理. subタグ処理 turns the active control's Tag into an item index and stores the
' Tag in mintTag. subHome_Key_Down then loads the shared dialog gFrmMs_Get with search conditions,
' shows it modally and writes the chosen code and name back into the box that mintTag names, so
' mintTag must be set before it runs. The control handlers only convert a sender's Tag to an
' Integer and raise it as a form event.
Imports System.Data.OracleClient
Imports cntFkeyPanel.CntFkeyPanel
Imports NnsTextBox.NnsTextBox
Imports cntHaedPanel
Imports common.cls共通処理
Partial Public Class mFrm顧客範囲
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------
    ' ホーム対象選択用用掲示板他の宣言
    '-----------------------------------------------------------------
    '-----------------------------------------------------------------
    ' ホーム対象選択用用掲示板他の宣言　ここまで
    '-----------------------------------------------------------------

    '-----------------------------------------------------------------
    ' フォーム内宣言部
    '-----------------------------------------------------------------

    '-----------------------------------------------------------------
    ' フォーム内宣言部　ここまで
    '-----------------------------------------------------------------

    '-----------------------------------------------------------------
    ' 定数宣言部
    '-----------------------------------------------------------------
    Private Const C_担当者変更 As Integer = 91 '１ドリル変更後の値？(2007/06/05)
    ''' <summary>
    ''' Tag value of the upper postal-code box. subタグ処理 maps it, like C_郵便F, to the C_郵便 item, and
    ''' subHome_Key_Down uses it to choose the To box for the selected code.
    ''' </summary>
    Private Const C_郵便T As Integer = 26
    '-----------------------------------------------------------------
    ' 定数宣言部　ここまで
    '-----------------------------------------------------------------

    '-----------------------------------------------------------------
    ' 全フォーム共通サブＣＬＭ
    '-----------------------------------------------------------------

    Private Sub Frm顧客範囲_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '------------------------------------
        '   機能：　KeyDown時処理
        '   返値：　なし
        '   引数：　なし             
        '------------------------------------

        If e.KeyCode = Keys.ShiftKey Then
            'INDEX=3のFキーパネルの上段表示
            '-----------------------------------
            CntFP.cntsubFP_Disp(2)

        ElseIf e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then
            'INDEX=3のFキーパネルの　F1～F24が押された時処理
            '--------------------------------------------------------------
            CntFP.cntFkey_Down_Chk(e.KeyCode - Keys.F1 + 1)

        ElseIf e.KeyCode = Keys.Home Then
            'タグの値をもとに条件設定するべきテーブルの指定があればHOMEバーにて検索
            '------------------------------------------------------------------------
            subタグ処理()
        ElseIf e.KeyCode = Keys.Up Then
            'アクティブなコントロールの上部の使用可能なコントロールへフォーカス移動
            '12007.02.25
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        ElseIf e.KeyCode = Keys.Down Then
            'アクティブなコントロールの下部の使用可能なコントロールへフォーカス移動
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        ElseIf e.KeyCode = Keys.PageUp Then
            '店舗ｺｰﾄﾞコントロールへフォーカス移動
            If txt店舗From.Enabled = True Then
                ' Searching backwards from txt店舗To lands on the selectable control just before it
                ' in tab order.
                Me.SelectNextControl(txt店舗To, False, True, True, True)
            Else
                ' With the From box disabled, search forward from it so focus skips it and lands
                ' on the next selectable control.
                Me.SelectNextControl(txt店舗From, True, True, True, True)
            End If
        ElseIf e.KeyCode = Keys.PageDown Then
            'フレーム３へに移動

            Me.SelectNextControl(gbox_chk_1, False, True, True, True)

        End If

    End Sub

    '-----------------------------------------------------------------
    ' 全フォーム共通サブＣＬＭ　ここまで
    '-----------------------------------------------------------------

    '-----------------------------------------------------------------
    ' フォーム毎サブＣＬＭ
    '-----------------------------------------------------------------

    Private Sub Frm顧客範囲_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        '------------------------------------
        '   機能：　Form KeyUp 処理部
        '   返値：　なし
        '   引数：　なし             
        '------------------------------------


        If e.KeyCode = Keys.ShiftKey Then
            'SHIFT KEYのKEYUPでF1～F12のKEY表示を戻す
            '-------------------------------------------
            CntFP.cntsubFP_Disp(1)
        End If
        ' Every key release is marked handled here, not only Shift.
        e.Handled = True

    End Sub

    '========================================================
    ' Modulename : subChangeState
    ' Parameter  : mode,FPAone Fキー設定値
    ' Effect     : 各Fキー表示モード・フラグを対応
    '              する値に設定 。
    '========================================================
    Private Sub subChangeState(ByVal mode As Integer)
        '-------------------------
        '   機能：　状態の設定
        '       mode  Fキー設定値   '
        '   返値：　なし
        '   引数：　なし
        '------------------------------------

        If mode = 0 Then '表示/非表示フラグ
            '   初期表示時非表示
            Fkey(C_F中止) = False
        Else
            '   入力中更新
            Fkey(C_F中止) = True
        End If

        ' The four output keys are enabled only while the first entry of mbln有効 is False, and
        ' disabled otherwise.
        If mbln有効(0) = False Then '最初の１データのみ更新処理をできるようにする

            Fkey(C_F印刷) = True
            Fkey(C_F即印刷) = True
            Fkey(C_FＰＤＦ) = True
            Fkey(C_FＣＳＶ) = True

        Else
            Fkey(C_F印刷) = False
            Fkey(C_F即印刷) = False
            Fkey(C_FＰＤＦ) = False
            Fkey(C_FＣＳＶ) = False

        End If

        ' Called after every Fkey entry above is set, so it sees the complete state for this mode.
        subFkey_Function()

    End Sub

    '-----------------------------------------------------------------
    ' フォーム毎サブＣＬＭ　ココまで
    '-----------------------------------------------------------------

    '-----------------------------------------------------------------
    '   テキストボックスコントロールイベント
    '   　コントロール処理参照コントロール制御　
    '-----------------------------------------------------------------
    Public Sub subTextBox_Lost(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '------------------------------------
        '   機能：　EVENT LOST 処理
        '   返値：　なし
        '   引数：　なし             
        '------------------------------------

        Dim intIndex As Integer  'コントロール値
        ' The sender must be a TextBox, and its Tag must convert to an Integer; a non-numeric Tag
        ' throws InvalidCastException.
        intIndex = CType(sender, TextBox).Tag
        lblMemo1.Text = ""
        ' Records whatever control the form reports as active at this moment, before listeners of
        ' the lost event run.
        mconCONTROL = Me.ActiveControl
        ' Listeners get only the Tag index, not the control itself.
        RaiseEvent Frm顧客範囲_Lost(intIndex)

    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only for radio buttons wired to it with AddHandler. It
    ''' forwards the sender's Tag as the first radio group's event.
    ''' </summary>
    Public Sub subRbn1_Change(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '------------------------------------
        '   機能：　Radio CLICK 処理
        '   返値：　なし
        '   引数：　なし             
        '------------------------------------

        Dim intIndex As Integer  'コントロール値
        ' A Tag that does not convert to an Integer throws here.
        intIndex = CType(sender, RadioButton).Tag
        RaiseEvent Frm顧客範囲_Rbn1Chg(intIndex)

    End Sub

    ''' <summary>
    ''' Same as subRbn1_Change, but it raises the second group's event so listeners can tell the
    ''' groups apart.
    ''' </summary>
    Public Sub subRbn2_Change(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '------------------------------------
        '   機能：　Radio CLICK 処理
        '   返値：　なし
        '   引数：　なし             
        '------------------------------------

        Dim intIndex As Integer  'コントロール値
        intIndex = CType(sender, RadioButton).Tag
        RaiseEvent Frm顧客範囲_Rbn2Chg(intIndex)

    End Sub
    ''' <summary>
    ''' Same pattern for the third radio group.
    ''' </summary>
    Public Sub subRbn3_Change(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '------------------------------------
        '   機能：　Radio CLICK 処理
        '   返値：　なし
        '   引数：　なし             
        '------------------------------------

        Dim intIndex As Integer  'コントロール値
        intIndex = CType(sender, RadioButton).Tag
        RaiseEvent Frm顧客範囲_Rbn3Chg(intIndex)

    End Sub


    ''' <summary>
    ''' Forwards a check box's Tag as the first check group's event; it is wired only through
    ''' AddHandler.
    ''' </summary>
    Public Sub subChk1_Change(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '------------------------------------
        '   機能：　Check CLICK 処理
        '   返値：　なし
        '   引数：　なし             
        '------------------------------------

        Dim intIndex As Integer  'コントロール値
        intIndex = CType(sender, CheckBox).Tag
        RaiseEvent Frm顧客範囲_Chk1Chg(intIndex)

    End Sub

    ''' <summary>
    ''' Same as subChk1_Change, but it raises Frm顧客範囲_Chk2chg.
    ''' </summary>
    Public Sub subChk2_Change(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '------------------------------------
        '   機能：　Check CLICK 処理
        '   返値：　なし
        '   引数：　なし             
        '------------------------------------

        Dim intIndex As Integer  'コントロール値
        intIndex = CType(sender, CheckBox).Tag
        RaiseEvent Frm顧客範囲_Chk2chg(intIndex)

    End Sub
    ''' <summary>
    ''' Maps the focused box to its item and opens the lookup only if that item allows Home.
    ''' </summary>
    Public Sub subタグ処理()
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   機能：　実質的な項目設定を行う
        '   返値：　なし
        '   引数：　なし
        '       : mintHomeFlag = 1にするタイミング変更	95/03/14 
        '                印字in関数前に移動
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim intKoumoku As Integer

        mintTag = 0                 'Frameタグ番号
        ' Kept in a field because subHome_Key_Down picks the target box from it. A Tag of Nothing
        ' converts to 0, and a null ActiveControl throws here.
        mintTag = CType(Me.ActiveControl.Tag, Integer)

        ' Each From/To pair shares one item. For example, C_郵便F and C_郵便T (26) both become C_郵便.
        Select Case mintTag
            Case C_店舗F, C_店舗T
                intKoumoku = C_店舗
            Case C_年月F, C_年月T
                intKoumoku = C_年月

            Case C_日付F, C_日付T

                intKoumoku = C_日付

            Case C_分類F, C_分類T
                intKoumoku = C_分類

            Case C_部門F, C_部門T
                intKoumoku = C_部門

            Case C_商品F, C_商品T
                intKoumoku = C_商品

            Case C_得意先F, C_得意先T
                intKoumoku = C_得意先

            Case C_誕生基準日F, C_誕生基準日T
                intKoumoku = C_誕生基準日

            Case C_生年月日F, C_生年月日T
                intKoumoku = C_生年月日
            Case C_郵便F, C_郵便T
                intKoumoku = C_郵便
        End Select

        ' A Tag that matches no case leaves intKoumoku at 0, so item 0's mintHome decides.
        If gudt項目Data(intKoumoku).mintHome > 0 Then  'ホーム利用可
            subHome_Key_Down(intKoumoku)
        End If
    End Sub
    Public Sub subHome_Key_Down(ByVal intKoumoku As Integer)

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   機能：　実質的な項目設定を行う
        '   返値：　なし
        '   引数：　なし
        '       : mintHomeFlag = 1にするタイミング変更	95/03/14 印字in関数前に移動
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

        Dim intHomeKey As Integer 'Homeバー表示対応のindex
        Dim intCodeFLg As Integer
        ' C_担当者変更 (91) does not read gudt項目Data and always uses master 14.
        If intKoumoku = C_担当者変更 Then
            intHomeKey = 14
        Else
            intHomeKey = gudt項目Data(intKoumoku).mintHome
        End If
        ' Clears the previous result first. mintHomeFlag stays 0 unless a selection is made below.
        mstrCd = ""
        mstrNm = ""
        mintHomeFlag = 0
        intCodeFLg = 0
        ' 900 means a date item, so the calendar is shown instead of a master dialog.
        If intHomeKey = 900 Then
            subCalender_Syori()
            Exit Sub
        End If

        ' gFrmMs_Get is one dialog reused for every lookup, so both condition slots are reset here
        ' to keep an earlier call's values from carrying over.
        With gFrmMs_Get
            .mblnInCond1_Flag = False        'default value
            .mstrInCond1_Name = ""
            .mlngInCond1_From = 0
            .mlngInCond1_To = 0

            intCodeFLg = 1

            .mblnInCond2_Flag = False        'default value
            .mstrInCond2_Name = ""
            .mlngInCond2_From = 0
            .mlngInCond2_To = 0


            If intHomeKey = 4 Then '商品名称

                If FncSyohn_Home_Chk() = False Then
                    intHomeKey = 999   '処理が店舗以外
                Else
                    ' The store range is a single value. For example, a store box holding "12"
                    ' gives From = 12 and To = 12. Non-numeric text throws.
                    .mlngInCond1_From = CType(txt店舗From.Text, Integer)
                    .mlngInCond1_To = CType(txt店舗From.Text, Integer)
                End If
            End If

            ' This key passes classification as condition 1 and department as condition 2.
            If intHomeKey = 101 Then
                ''商品名称頭1桁

                If FncSyohn_Home_Chk() = False Then
                    intHomeKey = 999
                Else
                    ' mintFlag 0 means the item is not in use, so the whole range 0–999 is passed.
                    If gudt項目Data(C_分類).mintFlag = 0 Then
                        .mlngInCond1_From = 0
                        .mlngInCond1_To = 999
                    Else
                        ' mintToTxtFlag 0 means there is no To box, so only the From value is
                        ' searched.
                        If gudt項目Data(C_分類).mintToTxtFlag = 0 Then
                            .mlngInCond1_From = CType(txt分類From.Text, Integer)
                            .mlngInCond1_To = CType(txt分類From.Text, Integer) '一件のみ
                        Else
                            .mlngInCond1_From = CType(txt分類From.Text, Integer)
                            .mlngInCond1_To = CType(txt分類To.Text, Integer)
                        End If
                    End If

                    ' The department range works the same way, with 0–9999 as the full range.
                    If gudt項目Data(C_部門).mintFlag = 0 Then
                        .mlngInCond2_From = 0
                        .mlngInCond2_To = 9999
                    Else
                        If gudt項目Data(C_部門).mintToTxtFlag = 0 Then
                            .mlngInCond2_From = CType(txt部門From.Text, Integer)
                            .mlngInCond2_To = CType(txt部門From.Text, Integer) '一件のみ
                        Else
                            .mlngInCond2_From = CType(txt部門From.Text, Integer)
                            .mlngInCond2_To = CType(txt部門To.Text, Integer)
                        End If
                    End If
                    ' Both conditions are switched on only after both ranges are set.
                    .mblnInCond1_Flag = True
                    .mstrInCond1_Name = "分類"
                    .mblnInCond2_Flag = True
                    .mstrInCond2_Name = "部門"
                End If
            End If

            ' Postal lookup is narrowed by the top three digits of the code.
            If intHomeKey = 241 Then '(2007/05/07)
                '郵便局(上３桁)   intKoumoku
                Dim intHigh_3_Digit As Integer
                ' The From box is read only when the From tag is active; any other tag reads the
                ' To box.
                If mintTag = C_郵便F Then
                    ' Example: "123-4567" becomes 1234567, divided by 10000 gives 123.4567, and
                    ' Int floors it to 123. Empty text throws on conversion.
                    intHigh_3_Digit = Int(CType(Replace(txt郵便From.Text, "-", ""), Integer) / 10000)
                    ' A top of 0 or 999 (for example "000-0000") is treated as no limit, so 0–999
                    ' is passed.
                    If intHigh_3_Digit = 0 Or intHigh_3_Digit = 999 Then
                        .mlngInCond1_From = 0
                        .mlngInCond1_To = 999
                    Else
                        .mlngInCond1_From = intHigh_3_Digit
                        .mlngInCond1_To = intHigh_3_Digit
                    End If
                Else
                    ' Same calculation, but on the To box.
                    intHigh_3_Digit = Int(CType(Replace(txt郵便To.Text, "-", ""), Integer) / 10000)
                    If intHigh_3_Digit = 0 Or intHigh_3_Digit = 999 Then
                        .mlngInCond1_From = 0
                        .mlngInCond1_To = 999
                    Else
                        .mlngInCond1_From = intHigh_3_Digit
                        .mlngInCond1_To = intHigh_3_Digit
                    End If
                End If
                .mblnInCond1_Flag = True
                .mstrInCond1_Name = "郵便局(上３桁)"
            End If

            ' Keys of 900 and above, including the 999 set by a failed store check, never open the
            ' dialog.
            If intHomeKey < 900 Then
                .mintInMaster = intHomeKey
                ' The company is always the one from the ini value gintIni会社.
                .mintInKaisya = gintIni会社 '会社固定
                ' Set before the modal dialog. Only the 担当者 branch below clears it.
                mblnChk_Cancel = True
                ' Blocks until the dialog closes. Its result is read from mblnOutFlag, mlngOutCD
                ' and mstrOutNM.
                .ShowDialog()
                If .mblnOutFlag = True Then
                    ' Tells later code that a code was picked from the lookup.
                    mintHomeFlag = 1 '印字追加にて追加　(5/7/15)

                    ' Chooses the target from mintTag, not intKoumoku. Date and birth tags match
                    ' no case, so a selection for them writes nothing back.
                    Select Case mintTag
                        Case C_店舗F
                            ' "####0" always gives at least one digit. For example, 0 becomes "0"
                            ' and 42 becomes "42".
                            txt店舗From.Text = Format(.mlngOutCD, "####0")
                            lbl店舗NmFrom.Text = .mstrOutNM
                            '全部複写
                            If gudt項目Data(C_店舗).mintCopyFlag = 1 Then
                                ' With copy flag 1, one pick fills both ends, giving a one-value
                                ' range.
                                txt店舗To.Text = txt店舗From.Text
                                lbl店舗NmTo.Text = lbl店舗NmFrom.Text
                            End If
                            ' After the box is filled, focus moves forward as if Enter were
                            ' pressed.
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_店舗T
                            txt店舗To.Text = Format(.mlngOutCD, "####0")
                            lbl店舗NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_分類F
                            txt分類From.Text = Format(.mlngOutCD, "####0")
                            lbl分類NmFrom.Text = .mstrOutNM
                            '全部複写
                            If gudt項目Data(C_分類).mintCopyFlag = 1 Then
                                txt分類To.Text = txt分類From.Text
                                lbl分類NmTo.Text = lbl分類NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_分類T
                            txt分類To.Text = Format(.mlngOutCD, "####0")
                            lbl分類NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_部門F
                            txt部門From.Text = Format(.mlngOutCD, "####0")
                            lbl部門NmFrom.Text = .mstrOutNM
                            '全部複写
                            If gudt項目Data(C_部門).mintCopyFlag = 1 Then
                                txt部門To.Text = txt部門From.Text
                                lbl部門NmTo.Text = lbl部門NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_部門T
                            txt部門To.Text = Format(.mlngOutCD, "####0")
                            lbl部門NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_商品F
                            ' Product codes are written as plain digits, up to 14 places, with no
                            ' separators.
                            txt商品From.Text = Format(.mlngOutCD, "#############0")
                            lbl商品NmFrom.Text = .mstrOutNM
                            '全部複製 2007/05/07
                            If gudt項目Data(C_商品).mintCopyFlag = 1 Then
                                txt商品To.Text = txt商品From.Text
                                lbl商品NmTo.Text = lbl商品NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_商品T
                            txt商品To.Text = Format(.mlngOutCD, "#############0")
                            lbl商品NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_得意先F
                            txt得意先From.Text = Format(.mlngOutCD, "#############0")
                            lbl得意先NmFrom.Text = .mstrOutNM
                            '全部複製 2007/05/07
                            If gudt項目Data(C_得意先).mintCopyFlag = 1 Then
                                txt得意先To.Text = txt得意先From.Text
                                lbl得意先NmTo.Text = lbl得意先NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_得意先T
                            txt得意先To.Text = Format(.mlngOutCD, "#############0")
                            lbl得意先NmTo.Text = .mstrOutNM
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_郵便F
                            ' "000-0000" pads and splits the code. For example, 1234567 becomes
                            ' "123-4567" and 50 becomes "000-0050".
                            txt郵便From.Text = Format(.mlngOutCD, "000-0000")
                            ' The name comes from Fnc郵便番号名称取得 using the digits without the hyphen,
                            ' not from .mstrOutNM.
                            lbl郵便NmFrom.Text = Fnc郵便番号名称取得(CInt(Replace(txt郵便From.Text, "-", "")))
                            '全部複製 2007/05/07
                            If gudt項目Data(C_郵便).mintCopyFlag = 1 Then
                                txt郵便To.Text = txt郵便From.Text
                                lbl郵便NmTo.Text = lbl郵便NmFrom.Text
                            End If
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        Case C_郵便T
                            txt郵便To.Text = Format(.mlngOutCD, "000-0000")
                            lbl郵便NmTo.Text = Fnc郵便番号名称取得(CInt(Replace(txt郵便To.Text, "-", "")))
                            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                        ' Reached only when mintTag equals 91.
                        Case C_担当者変更
                            ' 選択済みなので、ダイアログ表示前に立てた取消は使い終わり(フォーカスの無い開始時も)
                            mblnChk_Cancel = False
                            sub担当者変更(.mlngOutCD, True)
                            ' Restores the normal F-key row, the same display set when Shift is
                            ' released.
                            CntFP.cntsubFP_Disp(1)
                    End Select

                Else
                    'キャンセルの場合
                    'サイクルは画面読込時と同じ設定になるように
                    '-----------------------------------
                    '画面全体及びFUNCキー表示

                    CntFP.cntsubFP_Disp(1)


                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns True when the store fields allow one store to be set as the processing store, and
    ''' stores it in gFrmMs_Get.mintIn処理店舗.
    ''' </summary>
    Private Function FncSyohn_Home_Chk() As Boolean
        Dim wk As Boolean
        wk = False

        ' Store item not in use: leaving here returns False, because the function result was never
        ' assigned.
        If gudt項目Data(C_店舗).mintFlag = 0 Then Exit Function      '掲示板使用対象＝店舗なら

        '処理店舗from to 一致しない
        If gintIni処理店舗 <> 99999 Or gudt項目Data(C_店舗).mintToTxtFlag = 0 Then
            ' If the ini processing store is not 99999, or the store item has no To box, the From
            ' value is used directly.
            wk = True

            gFrmMs_Get.mintIn処理店舗 = CType(txt店舗From.Text, Integer)        '処理値を設定
        Else
            ' Otherwise the check passes only for a single-store range. For example, 5–5 passes
            ' with store 5, while 1–9 returns False and leaves mintIn処理店舗 unchanged.
            If CType(txt店舗From.Text, Integer) = CType(txt店舗To.Text, Integer) Then
                gFrmMs_Get.mintIn処理店舗 = CType(txt店舗From.Text, Integer)        '処理値を設定
                wk = True
            End If
        End If

        FncSyohn_Home_Chk = wk
    End Function

    ''' <summary>
    ''' Makes the same store decision as FncSyohn_Home_Chk, with the same side effect on
    ''' gFrmMs_Get.mintIn処理店舗.
    ''' </summary>
    Private Function FncRegmf_Home_Chk() As Boolean
        '--------------------------------
        '   機能：　ホーム対策に値の重複を対処する
        '   返値：　なし
        '   引数：　なし
        '   仕様：  店舗が[1]のときの例
        '
        '-------------------------------
        Dim wk As Boolean
        wk = False

        ' Returns False when the store item is not in use.
        If gudt項目Data(C_店舗).mintFlag = 0 Then Exit Function      '掲示板使用対象＝店舗なら

        '処理店舗from to 一致しない
        If gintIni処理店舗 <> 99999 Or gudt項目Data(C_店舗).mintToTxtFlag = 0 Then
            wk = True

            gFrmMs_Get.mintIn処理店舗 = CType(txt店舗From.Text, Integer)        '処理値を設定
        Else
            ' Needs From and To to be equal; both must be numeric or the conversion throws.
            If CType(txt店舗From.Text, Integer) = CType(txt店舗To.Text, Integer) Then
                gFrmMs_Get.mintIn処理店舗 = CType(txt店舗From.Text, Integer)        '処理値を設定
                wk = True
            End If
        End If

        FncRegmf_Home_Chk = wk
    End Function

End Class
