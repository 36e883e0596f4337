' Handles part of the customer range form: the six group-3 radio buttons that mark their choice in
' red, two routines that switch the year-month and date rows between a single-date layout and a
' period layout, the birth-date From/To boxes, and the routine that loads every field's starting
' values. The birth-date handlers share form-level flags. KeyDown on the From box sets mblnFromTo,
' so the LostFocus that follows copies From into To. Each LostFocus leaves mblnChk_Cancel set when
' its box is in error, which makes the next LostFocus skip its checks. Defaults come from the
' gudt項目Data, checkbox and radio arrays indexed by the C_ constants, and gintSTART_Date supplies
' every date and month default. Both layout routines and the initializer end with the same focus
' sequence around txt店舗From.
Option Explicit On

Partial Public Class mFrm顧客範囲
    Inherits System.Windows.Forms.Form

    'マスター情報

    'キャンセルチェック

#Region " 宣言関連 "
    '======================================================================================
    '   入力処理ロジック
    '   概要：イベント・サブルーチン・ファンクション
    '======================================================================================

#End Region

#Region " 共通処理関連 "
    '======================================================================================
    '   入力処理ロジック
    '   概要：イベント・サブルーチン・ファンクション
    '======================================================================================

#End Region

#Region " イベント "
    '======================================================================================
    '   入力処理ロジック
    '   概要：イベント・サブルーチン・ファンクション
    '======================================================================================

    Private Sub rbn3_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn3_1.CheckedChanged

        ' All six buttons are reset to black first, so at most one stays red. The handler does not
        ' read Checked, so it also runs when this button is being unchecked, and whichever handler
        ' runs last decides which button is red.
        rbn3_1.ForeColor = System.Drawing.Color.Black
        rbn3_2.ForeColor = System.Drawing.Color.Black
        rbn3_3.ForeColor = System.Drawing.Color.Black
        rbn3_4.ForeColor = System.Drawing.Color.Black
        rbn3_5.ForeColor = System.Drawing.Color.Black
        rbn3_6.ForeColor = System.Drawing.Color.Black

        rbn3_1.ForeColor = System.Drawing.Color.Red

    End Sub

    Private Sub rbn3_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn3_2.CheckedChanged

        ' Same reset-then-highlight pattern as rbn3_1, with rbn3_2 left red.
        rbn3_1.ForeColor = System.Drawing.Color.Black
        rbn3_2.ForeColor = System.Drawing.Color.Black
        rbn3_3.ForeColor = System.Drawing.Color.Black
        rbn3_4.ForeColor = System.Drawing.Color.Black
        rbn3_5.ForeColor = System.Drawing.Color.Black
        rbn3_6.ForeColor = System.Drawing.Color.Black

        rbn3_2.ForeColor = System.Drawing.Color.Red

    End Sub

    Private Sub rbn3_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn3_3.CheckedChanged

        ' Same reset-then-highlight pattern, with rbn3_3 left red.
        rbn3_1.ForeColor = System.Drawing.Color.Black
        rbn3_2.ForeColor = System.Drawing.Color.Black
        rbn3_3.ForeColor = System.Drawing.Color.Black
        rbn3_4.ForeColor = System.Drawing.Color.Black
        rbn3_5.ForeColor = System.Drawing.Color.Black
        rbn3_6.ForeColor = System.Drawing.Color.Black

        rbn3_3.ForeColor = System.Drawing.Color.Red

    End Sub

    Private Sub rbn3_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn3_4.CheckedChanged

        ' Same reset-then-highlight pattern, with rbn3_4 left red.
        rbn3_1.ForeColor = System.Drawing.Color.Black
        rbn3_2.ForeColor = System.Drawing.Color.Black
        rbn3_3.ForeColor = System.Drawing.Color.Black
        rbn3_4.ForeColor = System.Drawing.Color.Black
        rbn3_5.ForeColor = System.Drawing.Color.Black
        rbn3_6.ForeColor = System.Drawing.Color.Black

        rbn3_4.ForeColor = System.Drawing.Color.Red

    End Sub

    Private Sub rbn3_5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn3_5.CheckedChanged

        ' Same reset-then-highlight pattern, with rbn3_5 left red.
        rbn3_1.ForeColor = System.Drawing.Color.Black
        rbn3_2.ForeColor = System.Drawing.Color.Black
        rbn3_3.ForeColor = System.Drawing.Color.Black
        rbn3_4.ForeColor = System.Drawing.Color.Black
        rbn3_5.ForeColor = System.Drawing.Color.Black
        rbn3_6.ForeColor = System.Drawing.Color.Black

        rbn3_5.ForeColor = System.Drawing.Color.Red

    End Sub

    Private Sub rbn3_6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn3_6.CheckedChanged

        ' Same reset-then-highlight pattern, with rbn3_6 left red.
        rbn3_1.ForeColor = System.Drawing.Color.Black
        rbn3_2.ForeColor = System.Drawing.Color.Black
        rbn3_3.ForeColor = System.Drawing.Color.Black
        rbn3_4.ForeColor = System.Drawing.Color.Black
        rbn3_5.ForeColor = System.Drawing.Color.Black
        rbn3_6.ForeColor = System.Drawing.Color.Black

        rbn3_6.ForeColor = System.Drawing.Color.Red

    End Sub


#End Region

#Region " サブルーチン "
    '======================================================================================
    '   入力処理ロジック
    '   概要：イベント・サブルーチン・ファンクション
    '======================================================================================

    Private Sub sub通常指定()

        '非表示

        lbl年月.Visible = False
        ' Hides the whole year-month row for the single-date layout. The name labels are hidden
        ' only when the item's mintNoteFlag is 0; otherwise their visibility is left as it was.
        txt年月From.Visible = False
        cbo年月From.Visible = False
        lbl年月から.Visible = False
        txt年月To.Visible = False
        cbo年月To.Visible = False
        If gudt項目Data(C_年月).mintNoteFlag = 0 Then    '情報表示レベル０の時は非表示にする
            lbl年月NmFrom.Visible = False
            lbl年月NmTo.Visible = False
        End If

        '表示

        lbl日付.Visible = True
        ' Only the From side of the date row is shown. The separator, the To box and its button
        ' stay hidden, so a single date is entered.
        txt日付From.Visible = True
        cbo日付From.Visible = True
        lbl日付から.Visible = False
        txt日付To.Visible = False
        cbo日付To.Visible = False
        If gudt項目Data(C_日付).mintNoteFlag = 0 Then
            lbl日付NmFrom.Visible = True
            lbl日付NmTo.Visible = False
        End If

        'フォーカスが飛ばされる項目をチェック
        If txt店舗From.Enabled = False Then
            ' When the store box is disabled, focus is first put on txt部門From and then moved to
            ' the control after txt店舗From in tab order.
            txt部門From.Focus()
            Call Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            ' Otherwise focus steps forward past txt店舗From and then one step back. This lands on
            ' the selectable control just before the one reached, normally txt店舗From itself.
            Call Me.SelectNextControl(txt店舗From, True, True, True, True)
            Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

        ' Both ends start from gintSTART_Date, and the format turns an eight-digit number such as
        ' 12345678 into "1234/56/78". The To box is filled even though it stays hidden.
        txt日付From.Text = Format(gintSTART_Date, "0000/00/00")
        txt日付To.Text = Format(gintSTART_Date, "0000/00/00")

    End Sub

    Private Sub sub期間指定()


        '表示

        lbl年月.Visible = True
        ' Shows both ends of the year-month row for the period layout. As in the single-date
        ' layout, the name labels change only when mintNoteFlag is 0.
        txt年月From.Visible = True
        cbo年月From.Visible = True
        lbl年月から.Visible = True
        txt年月To.Visible = True
        cbo年月To.Visible = True
        If gudt項目Data(C_年月).mintNoteFlag = 0 Then
            lbl年月NmFrom.Visible = True
            lbl年月NmTo.Visible = True
        End If

        lbl日付.Visible = True
        ' The full From/To date row is shown so that a period can be entered.
        txt日付From.Visible = True
        cbo日付From.Visible = True
        lbl日付から.Visible = True
        txt日付To.Visible = True
        cbo日付To.Visible = True
        If gudt項目Data(C_日付).mintNoteFlag = 0 Then
            lbl日付NmFrom.Visible = True
            lbl日付NmTo.Visible = True
        End If

        'フォーカスが飛ばされる項目をチェック
        If txt店舗From.Enabled = False Then
            ' Same focus sequence as in sub通常指定.
            txt部門From.Focus()
            Call Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Call Me.SelectNextControl(txt店舗From, True, True, True, True)
            Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If


        ' The start conversion runs before the To month is copied and the end conversion runs
        ' after it, so the end side works from the To month as finally set. The copy happens only
        ' when mintToTxtFlag is 0.
        Call subSYyyyMm_To_SDate()

        If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
            txt年月To.Text = txt年月From.Text
        End If


        Call subEYyyyMm_To_EDate()


    End Sub


    '------------------------------------------------------------------------------
    '生年月日
    Private Sub txt生年月日From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt生年月日From.DoubleClick
        ' Double-click hands off to subタグ処理, as the To box and both birth-date buttons also do.
        subタグ処理()
    End Sub

    Private Sub txt生年月日From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt生年月日From.LostFocus

        '初期化
        mblnERR_On = False
        ' mblnERR_On is cleared first so that an error from an earlier box does not carry over.
        ' The handler then records whatever control is active while this box loses focus.
        mconCONTROL = Me.ActiveControl

        '入力エラーは以下の処理をしない
        If mblnChk_Cancel = True Or txt生年月日From.NnsErrValue = True Then
            '何もしない
        Else
            ' The check is skipped when the previous box left mblnChk_Cancel set or this box
            ' reports an error. Text = Nothing is also true for an empty string, so a blank box is
            ' refilled with the start date, focus is pulled back and mblnERR_On is raised.
            If txt生年月日From.Text = Nothing Then      '未入力時初期値へ
                txt生年月日From.Text = Format(gintSTART_Date, "0000/00/00")
                txt生年月日From.Focus()
                mblnERR_On = True
            Else                                        '未入力時以外
                mblnERR_On = False
            End If

            ' mblnFromTo is True only after KeyDown saw Enter on a valid date. The copy to To
            ' therefore happens once per Enter, and the flag is cleared right after whichever
            ' branch was taken.
            If mblnFromTo = True Then                   'コピー処理 TOへ
                txt生年月日To.Text = txt生年月日From.Text
            End If
        End If
        mblnFromTo = False

        ' The cancel flag is reset and then raised again only if this box is in error. That raised
        ' flag makes the next LostFocus handler skip its checks.
        mblnChk_Cancel = False

        'キャンセルチェック
        If txt生年月日From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    Private Sub txt生年月日From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt生年月日From.KeyDown

        'コピー押下(F8キー)、設定者権限でのみコピーF
        If gudt項目Data(C_生年月日).mintCopyFlag = 1 Then
            ' Only Enter is tested here. The text has its slashes removed, is converted to an
            ' integer and is reformatted with slashes before IsDate checks it. Text that is not a
            ' whole number once the slashes are gone makes CType raise an exception instead of
            ' returning False.
            If e.KeyCode = Keys.Enter Then
                If txt生年月日From.Text <> Nothing Then                 '未入力時以外
                    If IsDate(Format(CType(Replace(txt生年月日From.Text, "/", ""), Integer), "0000/00/00")) = True Then '日付チェック
                        mblnFromTo = True
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub txt生年月日To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt生年月日To.LostFocus

        '初期化
        mblnERR_On = False
        ' Starts the same way as the From handler: mblnERR_On is cleared and the active control is
        ' recorded.
        mconCONTROL = Me.ActiveControl

        '入力エラーは以下の処理をしない
        If mblnChk_Cancel = True Or txt生年月日To.NnsErrValue = True Then
            '何もしない
        Else
            ' A blank To box is refilled with the start date. The range check below still runs
            ' afterwards and sets mblnERR_On again, so the final flag reflects the range result.
            If txt生年月日To.Text = Nothing Then            '未入力時初期値へ
                txt生年月日To.Text = Format(gintSTART_Date, "0000/00/00")
                txt生年月日To.Focus()
                mblnERR_On = True
            Else                                            '未入力時以外
                mblnERR_On = False
            End If

            ' Both ends are compared as integers after their slashes are removed. For example,
            ' From "1234/56/78" gives 12345678 and To "1234/56/70" gives 12345670; since 12345678
            ' > 12345670, the error is raised. The message text is taken from gobjCommDB only when
            ' FncGET_MSG returns True; otherwise the previous mcntFPstrMsg is shown.
            If CType(Replace(txt生年月日From.Text, "/", ""), Integer) > CType(Replace(txt生年月日To.Text, "/", ""), Integer) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                End With
                CntFP.cntsubFP_Disp((5))
                ' Focus returns to the To box so that the range can be corrected.
                txt生年月日To.Focus()
                mblnERR_On = True
            Else
                ' A valid range clears any message left by an earlier failure.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp((5))
                mblnERR_On = False
            End If

        End If

        ' As in the From handler, the cancel flag is raised only when this box is in error.
        mblnChk_Cancel = False

        'キャンセルチェック
        If txt生年月日To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    Private Sub txt生年月日to_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt生年月日To.DoubleClick
        subタグ処理()
    End Sub
    Private Sub lbl生年月日_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl生年月日.MouseClick

        ' A label click does not take focus, so the tag is written on whichever control is already
        ' active before subタグ処理 runs. Nothing happens when mintToTxtFlag is 1.
        If gudt項目Data(C_生年月日).mintToTxtFlag <> 1 Then
            Me.ActiveControl.Tag = C_生年月日F
            Call subタグ処理()
        End If

    End Sub

    Private Sub cbo生年月日From_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo生年月日From.Click
        ' Clicking either button goes through subタグ処理, the same path as double-clicking the boxes.
        subタグ処理()
    End Sub

    Private Sub cbo生年月日To_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo生年月日To.Click
        subタグ処理()
    End Sub

    Public Sub sub画面初期化()

        Dim intWk As Integer


        '画面初期化
        For intWk = 1 To mintMax_項目
            ' Every box in cntTextBox, from index 1 up to mintMax_項目, is cleared before any
            ' default is written.
            cntTextBox(intWk).Text = ""
        Next

        If gudt項目Data(C_店舗).mintFlag = 1 Then
            ' When gintIni処理店舗 is 99999, both store ends come from the item's defaults; any other
            ' value fills only the From end with that store. Each name label is looked up from the
            ' numeric code, so a non-numeric default makes CType raise an exception.
            If gintIni処理店舗 = 99999 Then
                txt店舗From.Text = gudt項目Data(C_店舗).mlngInitFrom
                txt店舗To.Text = gudt項目Data(C_店舗).mlngInitTo
                lbl店舗NmFrom.Text = fncTenpo_Nm_Get(CType(txt店舗From.Text, Integer))
                lbl店舗NmTo.Text = fncTenpo_Nm_Get(CType(txt店舗To.Text, Integer))
            Else
                txt店舗From.Text = gintIni処理店舗
                lbl店舗NmFrom.Text = fncTenpo_Nm_Get(gintIni処理店舗)
            End If
        Else
            ' When the store item's mintFlag is not 1, chk1_2 is checked instead.
            chk1_2.Checked = True
        End If

        ' The year-month boxes are derived from gintSTART_Date divided by 100 and formatted as
        ' four digits and two digits.
        txt年月From.Text = Format((gintSTART_Date / 100), "0000/00")
        txt年月To.Text = Format((gintSTART_Date / 100), "0000/00")
        ' The week start, period start and closing day are loaded into gobj日付管理 before the
        ' month-to-date conversions below run.
        gobj日付管理.mint週開始 = gintIni週開始曜日                         '週開始曜日初期設定
        gobj日付管理.mint期首 = gint期首                                    '期首
        gobj日付管理.mint締日 = gint締日                                    '締日

        ' When the year-month item is in use, the date range is built through the same start, copy
        ' and end sequence as sub期間指定. Otherwise both date boxes simply get the start date.
        If gudt項目Data(C_年月).mintFlag = 1 Then
            Call subSYyyyMm_To_SDate()
            If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
                txt年月To.Text = txt年月From.Text
            End If
            Call subEYyyyMm_To_EDate()
        Else
            txt日付From.Text = Format(gintSTART_Date, "0000/00/00")
            txt日付To.Text = Format(gintSTART_Date, "0000/00/00")
        End If

        txt分類From.Text = gudt項目Data(C_分類).mlngInitFrom
        txt分類To.Text = gudt項目Data(C_分類).mlngInitTo

        txt部門From.Text = gudt項目Data(C_部門).mlngInitFrom
        txt部門To.Text = gudt項目Data(C_部門).mlngInitTo

        txt商品From.Text = gudt項目Data(C_商品).mlngInitFrom
        txt商品To.Text = gudt項目Data(C_商品).mlngInitTo

        txt得意先From.Text = gudt項目Data(C_得意先).mlngInitFrom
        txt得意先To.Text = gudt項目Data(C_得意先).mlngInitTo

        txt誕生基準日From.Text = Format(gintSTART_Date, "0000/00/00")
        txt誕生基準日To.Text = Format(gintSTART_Date, "0000/00/00")

        txt年齢From.Text = gudt項目Data(C_年齢).mlngInitFrom
        txt年齢To.Text = gudt項目Data(C_年齢).mlngInitTo

        ' The birth-date defaults are numbers written through the same eight-digit slash format as
        ' the other dates.
        txt生年月日From.Text = Format(gudt項目Data(C_生年月日).mlngInitFrom, "0000/00/00")
        txt生年月日To.Text = Format(gudt項目Data(C_生年月日).mlngInitTo, "0000/00/00")

        txt地区From.Text = gudt項目Data(C_地区).mlngInitFrom
        txt地区To.Text = gudt項目Data(C_地区).mlngInitTo

        txtランクFrom.Text = gudt項目Data(C_ランク).mlngInitFrom
        txtランクto.Text = gudt項目Data(C_ランク).mlngInitTo

        txt順位From.Text = gudt項目Data(C_順位).mlngInitFrom
        txt順位To.Text = gudt項目Data(C_順位).mlngInitTo

        ' Postal defaults are formatted with a hyphen, so 1234567 becomes "123-4567" and 1234
        ' becomes "0-1234". The lookups below remove the hyphen to get the number back.
        txt郵便From.Text = Format(gudt項目Data(C_郵便).mlngInitFrom, "##0-0000")
        txt郵便To.Text = Format(gudt項目Data(C_郵便).mlngInitTo, "##0-0000")

        txt金額From.Text = gudt項目Data(C_金額).mlngInitFrom
        txt金額To.Text = gudt項目Data(C_金額).mlngInitTo

        '分類名称取得
        If gudt項目Data(C_分類).mintFlag = 1 Then
            ' Name labels are filled only for items whose mintFlag is 1, using the codes just
            ' written to the boxes.
            lbl分類NmFrom.Text = fncBunri_Nm_Get(CType(txt分類From.Text, Integer))
            lbl分類NmTo.Text = fncBunri_Nm_Get(CType(txt分類To.Text, Integer))
        End If

        '部門名称取得
        If gudt項目Data(C_部門).mintFlag = 1 Then
            lbl部門NmFrom.Text = fncBumon_Nm_Get(CType(txt部門From.Text, Integer))
            lbl部門NmTo.Text = fncBumon_Nm_Get(CType(txt部門To.Text, Integer))
        End If

        '商品名称取得
        If gudt項目Data(C_商品).mintFlag = 1 Then
            lbl商品NmFrom.Text = fncSyohn_Nm_Get(CType(txt商品From.Text, Long))
            lbl商品NmTo.Text = fncSyohn_Nm_Get(CType(txt商品To.Text, Long))
        End If

        '得意先名称取得
        If gudt項目Data(C_得意先).mintFlag = 1 Then
            lbl得意先NmFrom.Text = fnckmf_Nm_Get(CType(txt得意先From.Text, Long))
            lbl得意先NmTo.Text = fnckmf_Nm_Get(CType(txt得意先To.Text, Long))
        End If

        '郵便番号名称取得
        If gudt項目Data(C_郵便).mintFlag = 1 Then
            lbl郵便NmFrom.Text = Fnc郵便番号名称取得(CType(Replace(txt郵便From.Text, "-", ""), Integer))

            lbl郵便NmTo.Text = Fnc郵便番号名称取得(CType(Replace(txt郵便To.Text, "-", ""), Integer))
        End If
        ' Each checkbox and radio button takes its starting state from the matching flag in its
        ' group's entry.
        chk1_1.Checked = gudtチェックボックス項目Data(C_チェック1).mblnchkNm1_Chk
        chk1_2.Checked = gudtチェックボックス項目Data(C_チェック1).mblnchkNm2_Chk
        chk1_3.Checked = gudtチェックボックス項目Data(C_チェック1).mblnchkNm3_Chk
        chk1_4.Checked = gudtチェックボックス項目Data(C_チェック1).mblnchkNm4_Chk
        chk1_5.Checked = gudtチェックボックス項目Data(C_チェック1).mblnchkNm5_Chk
        chk1_6.Checked = gudtチェックボックス項目Data(C_チェック1).mblnchkNm6_Chk

        rbn1_1.Checked = gudtラジオボックス項目Data(C_ラジオ1).mblnchkNm1_Chk
        rbn1_2.Checked = gudtラジオボックス項目Data(C_ラジオ1).mblnchkNm2_Chk
        rbn1_3.Checked = gudtラジオボックス項目Data(C_ラジオ1).mblnchkNm3_Chk
        rbn1_4.Checked = gudtラジオボックス項目Data(C_ラジオ1).mblnchkNm4_Chk
        rbn1_5.Checked = gudtラジオボックス項目Data(C_ラジオ1).mblnchkNm5_Chk
        rbn1_6.Checked = gudtラジオボックス項目Data(C_ラジオ1).mblnchkNm6_Chk

        chk2_1.Checked = gudtチェックボックス項目Data(C_チェック2).mblnchkNm1_Chk
        chk2_2.Checked = gudtチェックボックス項目Data(C_チェック2).mblnchkNm2_Chk
        chk2_3.Checked = gudtチェックボックス項目Data(C_チェック2).mblnchkNm3_Chk
        chk2_4.Checked = gudtチェックボックス項目Data(C_チェック2).mblnchkNm4_Chk
        chk2_5.Checked = gudtチェックボックス項目Data(C_チェック2).mblnchkNm5_Chk
        chk2_6.Checked = gudtチェックボックス項目Data(C_チェック2).mblnchkNm6_Chk

        rbn2_1.Checked = gudtラジオボックス項目Data(C_ラジオ2).mblnchkNm1_Chk
        rbn2_2.Checked = gudtラジオボックス項目Data(C_ラジオ2).mblnchkNm2_Chk
        rbn2_3.Checked = gudtラジオボックス項目Data(C_ラジオ2).mblnchkNm3_Chk
        rbn2_4.Checked = gudtラジオボックス項目Data(C_ラジオ2).mblnchkNm4_Chk
        rbn2_5.Checked = gudtラジオボックス項目Data(C_ラジオ2).mblnchkNm5_Chk
        rbn2_6.Checked = gudtラジオボックス項目Data(C_ラジオ2).mblnchkNm6_Chk

        ' The third radio group is set only when the radio array has four entries. Setting these
        ' Checked values also raises the rbn3 CheckedChanged handlers above, which recolor the
        ' buttons.
        If gudtラジオボックス項目Data.Length = 4 Then
            rbn3_1.Checked = gudtラジオボックス項目Data(C_ラジオ3).mblnchkNm1_Chk
            rbn3_2.Checked = gudtラジオボックス項目Data(C_ラジオ3).mblnchkNm2_Chk
            rbn3_3.Checked = gudtラジオボックス項目Data(C_ラジオ3).mblnchkNm3_Chk
            rbn3_4.Checked = gudtラジオボックス項目Data(C_ラジオ3).mblnchkNm4_Chk
            rbn3_5.Checked = gudtラジオボックス項目Data(C_ラジオ3).mblnchkNm5_Chk
            rbn3_6.Checked = gudtラジオボックス項目Data(C_ラジオ3).mblnchkNm6_Chk
        End If

        ' mblnChk_Cancel is cleared so that the first LostFocus after initialization runs its
        ' checks.
        Call subFkey_Function()
        mblnChk_Cancel = False

        dgvTEST1.Visible = False
        dgvTEST2.Visible = False

        'フォーカスが飛ばされる項目をチェック
        If txt店舗From.Enabled = False Then
            ' Same focus sequence as in the layout routines.
            txt部門From.Focus()
            Call Me.SelectNextControl(txt店舗From, True, True, True, True)
        Else
            Call Me.SelectNextControl(txt店舗From, True, True, True, True)
            Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If

        '閲覧権限では選択できないラジオボックスは使用停止
        If gudtラジオボックス項目Data(C_ラジオ2).mintFlag = 1 Then
            ' When radio group 2 is in use and gudtCommandData(1).mstrConnand is not empty, every
            ' unchecked button in the group is disabled. Only the choice loaded above stays
            ' selectable.
            If gudtCommandData(1).mstrConnand = Nothing Then
                'nop
            Else
                If rbn2_1.Checked = False Then
                    rbn2_1.Enabled = False
                End If
                If rbn2_2.Checked = False Then
                    rbn2_2.Enabled = False
                End If
                If rbn2_3.Checked = False Then
                    rbn2_3.Enabled = False
                End If
                If rbn2_4.Checked = False Then
                    rbn2_4.Enabled = False
                End If
                If rbn2_5.Checked = False Then
                    rbn2_5.Enabled = False
                End If
                If rbn2_6.Checked = False Then
                    rbn2_6.Enabled = False
                End If
            End If

        End If

    End Sub

#End Region

#Region " ファンクション "
    '======================================================================================
    '   入力処理ロジック
    '   概要：イベント・サブルーチン・ファンクション
    '======================================================================================

#End Region

End Class
