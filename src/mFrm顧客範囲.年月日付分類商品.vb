' Handles focus, key, click and function-key events for From/To range inputs on a customer-range
' form: rank, year-month, date, classification code, product code and area. Each LostFocus handler
' fills an empty box with a configured default and looks up a display name where one applies. The
' To handlers also compare From against To, and when From is larger they show a message through
' CntFP and return focus to the To box. The handlers share form-level flags. mblnChk_Cancel makes
' the next leave skip its checks, mblnERR_On records that the last leave hit a default or range
' error, and mblnFromTo, armed by Enter in a From box, makes the following LostFocus copy From
' into To. Year-month edits set the date boxes through gobj日付管理, and combo selections take code
' and name from the row at the same position in gdtbBunri or gdtbSyohn.
Partial Public Class mFrm顧客範囲
    Inherits System.Windows.Forms.Form

    '------------------ﾗﾝｸﾁｪｯｸ
    Private Sub txtランクTo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtランクto.LostFocus
        ' Reset first so the flag describes only this leave. CntFP_cntFkey_Mouse reads it to
        ' decide whether a function key should suppress the next check.
        mblnERR_On = False
        mconCONTROL = ActiveControl
        ' Checks run only when no cancel is pending and the NnsTextBox reports no input error of
        ' its own.
        If Not (mblnChk_Cancel Or txtランクto.NnsErrValue) Then

            If txtランクto.Text = Nothing Then
                ' An empty box takes the configured upper default. mblnERR_On is raised so that an
                ' end, cancel or F6 press right after this leave skips the next validation.
                txtランクto.Text() = gudt項目Data(C_ランク).mlngInitTo
                mblnERR_On = True
            End If

            ' Both boxes must hold integer text for CInt, and the comparison is numeric. For
            ' example, From 5 and To 3 shows the message and puts focus back on the To box.
            If CInt(txtランクFrom.Text) > CInt(txtランクto.Text) Then
                With gobjCommDB
                    ' The message text is replaced only when FncGET_MSG returns True. Otherwise
                    ' cntsubFP_Disp shows whatever mcntFPstrMsg already held.
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    txtランクto.Focus()
                    mblnERR_On = True
                End With
            Else
                ' Clearing the text and redisplaying removes a range message left from an earlier
                ' failed leave.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If

        ' The cancel is consumed here and is re-armed only if this box reports an input error, so
        ' the next control's LostFocus skips its checks while this box is still in error.
        mblnChk_Cancel = False
        If txtランクto.NnsErrValue = True Then mblnChk_Cancel = True
    End Sub

    ''' <summary>
    ''' When e is False, the function-button flags are reset and the NnsTextBox exit check is
    ''' switched back on. When e is True for the end, cancel or F6 keys, the exit check is switched
    ''' off. If the last leave raised mblnERR_On and no function button is in progress,
    ''' mblnChk_Cancel is also set so the next LostFocus skips validation.
    ''' </summary>
    Private Sub CntFP_cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer) Handles CntFP.cntFkey_Mouse
        If e = False Then
            mblnChk_Cancel = False
            mblnFButton_On = False    'ファンクションボタン用Flagを初期化する
            NnsTextBox.NnsTextBox.NnsExitCheckSh = True
        ElseIf intI = C_F終了 Or intI = C_F中止 Or intI = C_F担当 Then
            NnsTextBox.NnsTextBox.NnsExitCheckSh = False
            If mblnERR_On = True And mblnFButton_On = False Then
                mblnChk_Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' End and any unlisted key leave through Frm顧客範囲_Out. Cancel reinitializes the screen. F6
    ''' stores C_担当者変更 in mintTag and passes it to subHome_Key_Down.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Select Case e
            Case C_F終了
                '閉じる
                RaiseEvent Frm顧客範囲_Out(e)
            Case C_F中止
                '画面初期化
                Call sub画面初期化()
            Case C_F担当
                'F6
                mblnChk_Cancel = True   'F6はチェックしない
                '検索処理へ
                mintTag = C_担当者変更
                Call subHome_Key_Down(C_担当者変更)
            Case Else
                RaiseEvent Frm顧客範囲_Out(e)
        End Select
        ' e is passed ByVal, so this assignment changes only the local copy.
        e = 0
    End Sub

    '--------------------------------------------
    'txt年月
    '--------------------------------------------
    Private Sub txt年月From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月From.DoubleClick
        ' Double-click, like the other double-click, label-click and combo-click handlers here, is
        ' passed to subタグ処理.
        Call subタグ処理()
    End Sub

    Private Sub txt年月From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月From.LostFocus
        mblnERR_On = False
        mconCONTROL = ActiveControl
        If Not (mblnChk_Cancel Or txt年月From.NnsErrValue) Then

            If txt年月From.Text = Nothing Then
                ' gintSTART_Date is an eight-digit yyyymmdd value. Dividing by 100 and truncating
                ' with Int leaves yyyymm, which "0000/00" shows as yyyy/mm.
                txt年月From.Text = Format(Int(gintSTART_Date / 100), "0000/00")
                txt年月From.Focus()
                mblnERR_On = True
            Else
                mblnERR_On = False
            End If
            ' Sets txt日付From from the month range. Both month boxes are read, so txt年月To must
            ' already hold numeric month text.
            Call subSYyyyMm_To_SDate()
            ' With mintToTxtFlag 0 the To month always mirrors From, and the end date is
            ' recalculated to match.
            If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
                txt年月To.Text = txt年月From.Text
                Call subEYyyyMm_To_EDate()
            End If

            ' Set only by Enter in the KeyDown handler. The name label is copied along with
            ' the code, and the end date follows the copied month.
            If mblnFromTo = True Then
                txt年月To.Text = txt年月From.Text
                lbl年月NmTo.Text = lbl年月NmFrom.Text
                Call subEYyyyMm_To_EDate()
            End If
        End If
        ' The copy is one-shot. Clearing the flag here, even when the checks were skipped, keeps
        ' a later LostFocus from copying again without a new Enter.
        mblnFromTo = False

        mblnChk_Cancel = False
        If txt年月From.NnsErrValue = True Then mblnChk_Cancel = True
    End Sub

    Private Sub txt年月From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt年月From.KeyDown

        ' A copy is armed only when this item's mintCopyFlag is 1. Without that, Enter changes
        ' nothing here.
        If gudt項目Data(C_年月).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                ' An empty box cannot be parsed, so no copy is armed.
                If txt年月From.Text = Nothing Then Exit Sub

                ' The yyyy/mm text becomes yyyymm * 100 + 1, which is the first day of the month
                ' formatted as a full date. A month of 13 gives a string that IsDate rejects, so
                ' no copy is armed.
                If IsDate(Format(CInt(Replace(txt年月From.Text, "/", "")) * 100 + 1, "0000/00/00")) = False Then Exit Sub

                mblnFromTo = True

            End If
        End If
    End Sub

    Private Sub txt年月to_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月To.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub txt年月To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年月To.LostFocus
        mblnERR_On = False
        mconCONTROL = ActiveControl
        If Not (mblnChk_Cancel Or txt年月To.NnsErrValue) Then

            If txt年月To.Text = Nothing Then
                ' Same default as the From box: the start month taken from the eight-digit start
                ' date.
                txt年月To.Text = Format(Int(gintSTART_Date / 100), "0000/00")
                txt年月To.Focus()
                mblnERR_On = True
            Else
                mblnERR_On = False
            End If
            ' The end date is recalculated before the comparison, even when the range then turns
            ' out reversed.
            Call subEYyyyMm_To_EDate()

            ' With slashes removed, yyyymm integers sort in calendar order because the year digits
            ' lead. For example, a December value of one year is smaller than January of the next
            ' year.
            If CInt(Replace(txt年月From.Text, "/", "")) > CInt(Replace(txt年月To.Text, "/", "")) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    txt年月To.Focus()
                    mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If

        mblnChk_Cancel = False
        If txt年月To.NnsErrValue = True Then mblnChk_Cancel = True
    End Sub

    Private Sub lbl年月_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl年月.MouseClick
        ' Runs only when the To box is not flagged 1. The Tag is written on whichever control
        ' holds focus, because a label cannot take focus itself.
        If gudt項目Data(C_年月).mintToTxtFlag <> 1 Then
            ActiveControl.Tag = C_年月F
            Call subタグ処理()
        End If
    End Sub

    Private Sub cbo年月From_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo年月From.Click
        Call subタグ処理()
    End Sub

    Private Sub cbo年月To_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo年月To.Click
        Call subタグ処理()
    End Sub

    '処理区分１
    Private Sub subSYyyyMm_To_SDate()
        ' Both months go into gobj日付管理 before Fnc年月範囲取得 runs. Only the computed start date is used
        ' here. subEYyyyMm_To_EDate repeats the same steps but takes the end date.
        gobj日付管理.mintStart年月度 = CInt(Replace(txt年月From.Text, "/", "")) '開始月
        gobj日付管理.mintEnd年月度 = CInt(Replace(txt年月To.Text, "/", "")) '終了月

        gobj日付管理.Fnc年月範囲取得()

        txt日付From.Text = Format(gobj日付管理.mintStart月日付, "0000/00/00")
    End Sub

    '処理区分2
    Private Sub subEYyyyMm_To_EDate()
        gobj日付管理.mintStart年月度 = CInt(Replace(txt年月From.Text, "/", "")) '開始月
        gobj日付管理.mintEnd年月度 = CInt(Replace(txt年月To.Text, "/", "")) '終了月

        gobj日付管理.Fnc年月範囲取得()

        ' Writes only the To date, so an edit to the To month leaves txt日付From unchanged.
        txt日付To.Text = Format(gobj日付管理.mintEnd月日付, "0000/00/00")
    End Sub
#Region " txt日付From "
    '------------------------------------
    'txt日付From
    '------------------------------------
    Private Sub txt日付From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付From.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub txt日付From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付From.LostFocus
        mblnERR_On = False
        mconCONTROL = ActiveControl
        If Not (mblnChk_Cancel Or txt日付From.NnsErrValue) Then

            If txt日付From.Text = Nothing Then
                ' An empty date box defaults to the full start date, not only its month.
                txt日付From.Text = Format(gintSTART_Date, "0000/00/00")
                txt日付From.Focus()
                mblnERR_On = True
            Else
                mblnERR_On = False
            End If

            ' Unlike the year-month copy, nothing is recalculated after copying, because both
            ' boxes already hold full dates.
            If mblnFromTo = True Then
                txt日付To.Text = txt日付From.Text
                lbl日付NmTo.Text = lbl日付NmFrom.Text
            End If
        End If
        mblnFromTo = False

        mblnChk_Cancel = False
        If txt日付From.NnsErrValue = True Then mblnChk_Cancel = True
    End Sub

    Private Sub txt日付From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt日付From.KeyDown
        If gudt項目Data(C_日付).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txt日付From.Text = Nothing Then Exit Sub
                ' Date text without slashes is already yyyymmdd, so no day is appended before
                ' IsDate, unlike the year-month check.
                If IsDate(Format(CInt(Replace(txt日付From.Text, "/", "")), "0000/00/00")) = False Then Exit Sub

                mblnFromTo = True
            End If
        End If
    End Sub

    Private Sub txt日付To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付To.LostFocus
        mblnERR_On = False
        mconCONTROL = ActiveControl
        If Not (mblnChk_Cancel Or txt日付To.NnsErrValue) Then

            If txt日付To.Text = Nothing Then
                txt日付To.Text = Format(gintSTART_Date, "0000/00/00")
                txt日付To.Focus()
                mblnERR_On = True
            Else
                mblnERR_On = False
            End If

            ' yyyymmdd integers compare in calendar order, so a reversed date range is caught the
            ' same way as a reversed month range.
            If CInt(Replace(txt日付From.Text, "/", "")) > CInt(Replace(txt日付To.Text, "/", "")) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    txt日付To.Focus()
                    mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If

        mblnChk_Cancel = False
        If txt日付To.NnsErrValue = True Then mblnChk_Cancel = True
    End Sub

    Private Sub txt日付to_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt日付To.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub lbl日付_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl日付.MouseClick
        If gudt項目Data(C_日付).mintToTxtFlag <> 1 Then
            ActiveControl.Tag = C_日付F
            Call subタグ処理()
        End If
    End Sub

    Private Sub cbo日付From_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo日付From.Click
        Call subタグ処理()
    End Sub

    Private Sub cbo日付To_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo日付To.Click
        Call subタグ処理()
    End Sub
#End Region

#Region "txt分類<<>>txt分類 code"
    ''----------------------------------------
    ''分類コードから、分類名称を取得する
    ''----------------------------------------
    Public Function fncBunri_Nm_Get(ByVal intCd As Integer) As String
        ' Returns an empty string when classification names are not enabled (mintFlag is not 1) or
        ' when the code has no row. Rows.Find matches the single key value against gdtbBunri's
        ' primary key, so the table must have one set.
        Dim drwBunri As DataRow
        Dim strKey(0) As Object
        Dim strNm As String = ""

        If gudt項目Data(C_分類).mintFlag = 1 Then
            strKey(0) = intCd
            drwBunri = gdtbBunri.Rows.Find(strKey)
            If drwBunri Is Nothing Then
                Return strNm
            End If
            strNm = drwBunri("NM").ToString
        End If
        Return strNm
    End Function

    Private Sub txt分類From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt分類From.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub txt分類From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt分類From.LostFocus
        mblnERR_On = False
        mconCONTROL = ActiveControl
        If Not (mblnChk_Cancel Or txt分類From.NnsErrValue) Then

            If txt分類From.Text = Nothing Then
                ' The configured lower default is placed before the name lookup, so the label
                ' always matches the value shown.
                txt分類From.Text() = gudt項目Data(C_分類).mlngInitFrom
                lbl分類NmFrom.Text() = fncBunri_Nm_Get(CInt(txt分類From.Text))
                mblnERR_On = True
            Else
                lbl分類NmFrom.Text() = fncBunri_Nm_Get(CInt(txt分類From.Text))
            End If
            ' Armed only by Enter or Home in txt分類From_KeyDown. The name label is copied along
            ' with the code.
            If mblnFromTo = True Then
                txt分類To.Text = txt分類From.Text
                lbl分類NmTo.Text = lbl分類NmFrom.Text
            End If
        End If
        ' Cleared even when the check is skipped, so a pending copy never carries over.
        mblnFromTo = False

        mblnChk_Cancel = False
        If txt分類From.NnsErrValue = True Then mblnChk_Cancel = True
    End Sub

    Private Sub txt分類To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt分類To.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub txt分類To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt分類To.LostFocus
        mblnERR_On = False
        mconCONTROL = ActiveControl
        If Not (mblnChk_Cancel Or txt分類To.NnsErrValue) Then

            If txt分類To.Text = Nothing Then
                txt分類To.Text() = gudt項目Data(C_分類).mlngInitTo

                lbl分類NmTo.Text() = fncBunri_Nm_Get(CInt(txt分類To.Text))

                mblnERR_On = True
            Else
                lbl分類NmTo.Text() = fncBunri_Nm_Get(CInt(txt分類To.Text))
            End If

            ' The names are refreshed before the comparison, so even a reversed range shows
            ' current names for both codes.
            If CInt(txt分類From.Text) > CInt(txt分類To.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    txt分類To.Focus()
                    mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If

        mblnChk_Cancel = False
        If txt分類To.NnsErrValue = True Then mblnChk_Cancel = True
    End Sub

    Private Sub txt分類From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt分類From.KeyDown
        If gudt項目Data(C_分類).mintCopyFlag = 1 Then
            ' Keys.Return and Keys.Enter have the same value, so this fires on Enter or Home.
            If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Home Then
                If txt分類From.Text = Nothing Then Exit Sub

                ' Text of exactly "0" leaves the copy unarmed.
                If txt分類From.Text = "0" Then Exit Sub

                mblnFromTo = True

            End If
        End If
    End Sub

    Private Sub lbl分類_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl分類.MouseClick
        If gudt項目Data(C_分類).mintToTxtFlag <> 1 Then
            Call subタグ処理()
        End If
    End Sub

    Private Sub cbo分類From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo分類From.DropDown
        ' While the list is open the combo is widened to C_ComboBoxWidth at offset C_Left_A, with
        ' at most 10 visible items. DropDownClosed shrinks it back to a 20 by 20 button.
        cbo分類From.SetBounds(gudt項目Data(C_分類).mintPosX + C_Left_A, gudt項目Data(C_分類).mintPosY, C_ComboBoxWidth, 20) 'ADD 2004/06/15
        cbo分類From.MaxDropDownItems = 10 'ADD 2004/06/15
    End Sub

    Private Sub cbo分類From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo分類From.DropDownClosed
        cbo分類From.SetBounds(gudt項目Data(C_分類).mintPosX + C_Left_B, gudt項目Data(C_分類).mintPosY, 20, 20) 'ADD 2004/06/15
        cbo分類From.Refresh() 'ADD 2004/06/17
        ' After the From list closes, focus moves straight to the To code box.
        txt分類To.Focus()
    End Sub

    Private Sub cbo分類To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo分類To.DropDown
        cbo分類To.SetBounds(gudt項目Data(C_分類).mintPosX + C_Left_D, gudt項目Data(C_分類).mintPosY, C_ComboBoxWidth, 20) 'ADD 2004/06/15
        cbo分類To.MaxDropDownItems = 10 'ADD 2004/06/15
    End Sub

    Private Sub cbo分類To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo分類To.DropDownClosed
        cbo分類To.SetBounds(gudt項目Data(C_分類).mintPosX + C_Left_E, gudt項目Data(C_分類).mintPosY, 20, 20) 'ADD 2004/06/15
        cbo分類To.Refresh() 'ADD 2004/06/17
        cbo分類To.Focus()
        ' Focus is first put on the combo so that SelectNextControl can move on to the next
        ' control in tab order after it.
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub

    Private Sub cbo分類From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo分類From.SelectionChangeCommitted
        Dim drwBunri As DataRow

        ' SelectedIndex is used as a row index into gdtbBunri, so the combo items must be in the
        ' same order as the table rows.
        drwBunri = gdtbBunri.Rows(cbo分類From.SelectedIndex)
        ' The code is reformatted as an integer with no leading zeros. "###0" keeps a single digit
        ' for a code of 0.
        txt分類From.Text() = Format(CInt(drwBunri("CD")), "###0")
        lbl分類NmFrom.Text = CStr(drwBunri("NM"))
        ' A combo pick copies into To right away when mintCopyFlag is 1, with no Enter needed.
        If gudt項目Data(C_分類).mintCopyFlag = 1 Then
            txt分類To.Text() = txt分類From.Text()
            lbl分類NmTo.Text() = lbl分類NmFrom.Text()
        End If
    End Sub

    Private Sub cbo分類To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo分類To.SelectionChangeCommitted
        Dim drwBunri As DataRow

        drwBunri = gdtbBunri.Rows(cbo分類To.SelectedIndex)
        txt分類To.Text() = Format(CInt(drwBunri("CD")), "###0")
        lbl分類NmTo.Text() = CStr(drwBunri("NM"))

        txt分類To.Focus()
    End Sub
#End Region

#Region "txt商品<<>>txt商品"
    ''----------------------------------------
    ''商品から、商品名称を取得する
    ''----------------------------------------
    Public Function fncSyohn_Nm_Get(ByVal intCd As Long) As String
        Dim drwSyohn As DataRow
        Dim strKey(0) As Object
        Dim strNm As String = ""

        ' Same rules as fncBunri_Nm_Get, but codes are Long and the lookup runs against
        ' gdtbSyohn's primary key.
        If gudt項目Data(C_商品).mintFlag = 1 Then
            strKey(0) = intCd
            drwSyohn = gdtbSyohn.Rows.Find(strKey)
            If drwSyohn Is Nothing Then
                Return strNm
            End If
            strNm = drwSyohn("NM").ToString
        End If
        Return strNm
    End Function

    Private Sub txt商品From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt商品From.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub txt商品From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt商品From.LostFocus
        mblnERR_On = False
        mconCONTROL = ActiveControl
        If Not (mblnChk_Cancel Or txt商品From.NnsErrValue) Then

            ' Runs before the name lookup on each leave, so whatever it does to gdtbSyohn is seen
            ' by fncSyohn_Nm_Get.
            Call subgdtbSyohn_Nm_Get条件()  'ADD 2004/08/18 商品名称取得
            If txt商品From.Text = Nothing Then
                txt商品From.Text() = gudt項目Data(C_商品).mlngInitFrom
                lbl商品NmFrom.Text() = fncSyohn_Nm_Get(CLng(txt商品From.Text))
                mblnERR_On = True
            Else
                lbl商品NmFrom.Text() = fncSyohn_Nm_Get(CLng(txt商品From.Text))
            End If

            ' Armed only by Enter in txt商品From_KeyDown on a non-empty value other than "0".
            If mblnFromTo = True Then
                txt商品To.Text = txt商品From.Text
                lbl商品NmTo.Text = lbl商品NmFrom.Text
            End If
        End If
        mblnFromTo = False

        mblnChk_Cancel = False
        If txt商品From.NnsErrValue = True Then mblnChk_Cancel = True
    End Sub

    Private Sub txt商品To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt商品To.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub txt商品To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt商品To.LostFocus
        mblnERR_On = False
        mconCONTROL = ActiveControl
        If Not (mblnChk_Cancel Or txt商品To.NnsErrValue) Then

            Call subgdtbSyohn_Nm_Get条件()  'ADD 2004/08/18 商品名称取得
            If txt商品To.Text = Nothing Then
                txt商品To.Text() = gudt項目Data(C_商品).mlngInitTo
                lbl商品NmTo.Text() = fncSyohn_Nm_Get(CLng(txt商品To.Text))
                mblnERR_On = True
            Else
                lbl商品NmTo.Text() = fncSyohn_Nm_Get(CLng(txt商品To.Text))
            End If

            ' Product codes are compared as Long, so values beyond the Integer range still order
            ' correctly.
            If CLng(txt商品From.Text) > CLng(txt商品To.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    txt商品To.Focus()
                    mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If

        mblnChk_Cancel = False
        If txt商品To.NnsErrValue = True Then mblnChk_Cancel = True
    End Sub

    Private Sub txt商品From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt商品From.KeyDown
        If gudt項目Data(C_商品).mintCopyFlag = 1 Then
            If e.KeyCode = Keys.Enter Then
                If txt商品From.Text = Nothing Then Exit Sub

                ' Text of exactly "0" leaves the copy unarmed.
                If txt商品From.Text = "0" Then Exit Sub

                mblnFromTo = True
            End If
        End If
    End Sub

    Private Sub lbl商品_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl商品.MouseClick
        If gudt項目Data(C_商品).mintToTxtFlag <> 1 Then
            Call subタグ処理()
        End If
    End Sub

    Private Sub cbo商品From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo商品From.DropDown
        ' The list is rebuilt from gdtbSyohn before it opens, keeping combo positions aligned with
        ' the row positions read in SelectionChangeCommitted.
        Call subgdtbSyohn_Nm_Get条件()  'ADD 2004/08/18 商品名称取得
        Call subGdtbSyohn_To_cbo商品()
        cbo商品From.SetBounds(gudt項目Data(C_商品).mintPosX + C_Left_A, gudt項目Data(C_商品).mintPosY, C_ComboBoxWidth, 20) 'ADD 2004/06/15
        cbo商品From.MaxDropDownItems = 10 'ADD 2004/06/15
    End Sub

    Private Sub cbo商品From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo商品From.DropDownClosed
        cbo商品From.SetBounds(gudt項目Data(C_商品).mintPosX + C_Left_B, gudt項目Data(C_商品).mintPosY, 20, 20) 'ADD 2004/06/15
        cbo商品From.Refresh() 'ADD 2004/06/17
        txt商品To.Focus()
    End Sub

    Private Sub cbo商品To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo商品To.DropDown
        Call subgdtbSyohn_Nm_Get条件()  'ADD 2004/08/18 商品名称取得
        Call subGdtbSyohn_To_cbo商品()
        cbo商品To.SetBounds(gudt項目Data(C_商品).mintPosX + C_Left_D, gudt項目Data(C_商品).mintPosY, C_ComboBoxWidth, 20) 'ADD 2004/06/15
        cbo商品To.MaxDropDownItems = 10 'ADD 2004/06/15
    End Sub

    Private Sub cbo商品To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo商品To.DropDownClosed
        cbo商品To.SetBounds(gudt項目Data(C_商品).mintPosX + C_Left_E, gudt項目Data(C_商品).mintPosY, 20, 20) 'ADD 2004/06/15
        cbo商品To.Refresh() 'ADD 2004/06/17
        txt商品To.Focus()
        ' Focus is placed on txt商品To first and then moved on to the next control in tab order.
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub

    Private Sub cbo商品From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo商品From.SelectionChangeCommitted
        Dim drwSyohn As DataRow

        ' The selected index is used directly as the row position in gdtbSyohn.
        drwSyohn = gdtbSyohn.Rows(cbo商品From.SelectedIndex)
        ' The long run of # with a single 0 prints a Long code of any length without leading
        ' zeros, and 0 as "0".
        txt商品From.Text() = Format(CLng(drwSyohn("CD")), "################0")
        lbl商品NmFrom.Text = CStr(drwSyohn("NM"))
        If gudt項目Data(C_商品).mintCopyFlag = 1 Then
            txt商品To.Text() = txt商品From.Text()
            lbl商品NmTo.Text() = lbl商品NmFrom.Text()
        End If
    End Sub

    Private Sub cbo商品To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo商品To.SelectionChangeCommitted
        Dim drwSyohn As DataRow
        drwSyohn = gdtbSyohn.Rows(cbo商品To.SelectedIndex)
        txt商品To.Text() = Format(CLng(drwSyohn("CD")), "################0")
        lbl商品NmTo.Text() = CStr(drwSyohn("NM"))
    End Sub
#End Region

    '------------------------------------------------------------------------------------------------
    'txt地区                                                                                 20050404
    '------------------------------------------------------------------------------------------------
    Private Sub txt地区From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt地区From.LostFocus
        mblnERR_On = False
        mconCONTROL = ActiveControl
        If Not (mblnChk_Cancel Or txt地区From.NnsErrValue) Then

            ' An empty area box takes the configured lower default, and mblnERR_On is raised.
            If txt地区From.Text = Nothing Then
                txt地区From.Text() = gudt項目Data(C_地区).mlngInitFrom
                mblnERR_On = True
            End If
            ' A "0" value leaves To untouched. Otherwise, with mintCopyFlag 1, To copies From on
            ' every checked leave, with no Enter or name label involved.
            If txt地区From.Text = "0" Then
            ElseIf gudt項目Data(C_地区).mintCopyFlag = 1 Then
                txt地区To.Text = txt地区From.Text
            End If
            mblnFromTo = False
        End If

        mblnChk_Cancel = False
        If txt地区From.NnsErrValue = True Then mblnChk_Cancel = True
    End Sub

End Class
