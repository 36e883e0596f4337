' Handles the range-entry fields of a customer range form: department code, postal code, amount
' and rank, each with a From and a To box, plus handlers for a birth-date field. The LostFocus
' handlers share the form flags mblnChk_Cancel, mblnERR_On, mblnFromTo and mconCONTROL. Each one
' skips its checks while a cancel is pending or the box reports an error. Otherwise it fills an
' empty box with a default and, for department and postal code, shows the looked-up name; the To
' handlers also show message 16,16 and refocus To when From is larger. From-box KeyDown handlers
' set mblnFromTo so the next LostFocus copies From into To. Combo handlers widen the list while it
' is open, shrink it after, and copy the chosen row into the box and its name label.
Option Strict Off
Option Explicit On

Partial Public Class mFrm顧客範囲
    Inherits System.Windows.Forms.Form

#Region "DB関連共通処理クラス定義"
#End Region

#Region "Class Data Tableの定義"
#End Region

#Region "Constユーザー定数"
#End Region

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses on the amount and rank LostFocus handlers below
    ''' can bind to these boxes.
    ''' </summary>
    Public WithEvents txt順位To As NnsTextBox.NnsTextBox
    Public WithEvents txt順位From As NnsTextBox.NnsTextBox
    Public WithEvents txt金額To As NnsTextBox.NnsTextBox
    Public WithEvents txt金額From As NnsTextBox.NnsTextBox

#Region "誕生月(右上・左上)のデータチェック"

    ' 誕生月(右上・左上)のクリックイベント
    Private Sub txt誕生基準日From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt誕生基準日From.DoubleClick
        Call subタグ処理()
    End Sub

    ' 誕生月(右上・左上)のロストフォーカスイベント
    Private Sub txt誕生基準日From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt誕生基準日From.LostFocus
        ' Every LostFocus handler starts the same way: clear the error flag and record
        ' Me.ActiveControl as it is when focus leaves this box.
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        ' The empty Then branch is deliberate: while a cancel is pending or the box reports an
        ' invalid value, no default or lookup is applied.
        If mblnChk_Cancel = True Or txt誕生基準日From.NnsErrValue = True Then
        Else
            If txt誕生基準日From.Text = Nothing Then
                ' An empty box gets gintSTART_Date in "0000/00/00" form, e.g. 12345678 becomes
                ' "1234/56/78". Focus then returns to the box and mblnERR_On is raised.
                txt誕生基準日From.Text = Format(gintSTART_Date, "0000/00/00")
                txt誕生基準日From.Focus()
                mblnERR_On = True
            Else
                Call sub生年月日の取得()
                mblnERR_On = False
            End If
        End If
        ' The cancel flag is rebuilt from this box's error state. Every LostFocus handler tests it
        ' first, so a box left in error makes the next LostFocus skip its checks.
        mblnChk_Cancel = False
        If txt誕生基準日From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ' 誕生月(右上・左上)のキーダウンイベント
    Private Sub txt誕生基準日From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt誕生基準日From.KeyDown

    End Sub


#End Region

#Region "誕生月名クリックイベント"

    ' 誕生月のクリックイベント
    Private Sub lbl誕生基準日_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl誕生基準日.MouseClick
        ' When mintToTxtFlag is 1 for this item, clicking the label does nothing.
        If gudt項目Data(C_誕生基準日).mintToTxtFlag = 1 Then
            Exit Sub
        End If
        Call subタグ処理()
        Call sub生年月日の取得()
    End Sub

#End Region

#Region "誕生月コンボボックス　クリックイベント"

    ' 誕生月コンボボックスのクリックイベント
    Private Sub cbo誕生基準日From_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo誕生基準日From.Click
        Call subタグ処理()
        Call sub生年月日の取得()
    End Sub

#End Region

#Region "関数定義(fncBumon_Nm_Get･･･部門コードより部門名称取得)"
    '************************************************************************************************
    '関 数 名：fncBumon_Nm_Get
    '機能説明：部門コードより部門名称取得
    '引    数：intCd ･･･ 部門コード
    '戻 り 値：String ･･･ 部門名称
    '機能詳細：部門コードより部門名称を取得する
    '備    考：
    '************************************************************************************************
    Public Function fncBumon_Nm_Get(ByVal intCd As Integer) As String

        ' Rows.Find takes an array holding one value per primary-key column, so gdtbBumon is
        ' looked up by a single-column key.
        Dim KeyValue(0) As Object       '検索キーを設定
        Dim dtrow As DataRow

        ' An empty string is returned when the department item is not flagged for extraction
        ' (mintFlag not 1) or the code has no row.
        fncBumon_Nm_Get = ""

        '抽出項目として選択されている場合
        If gudt項目Data(C_部門).mintFlag = 1 Then
            KeyValue(0) = intCd         '部門コードを設定
            dtrow = gdtbBumon.Rows.Find(KeyValue)
            If dtrow Is Nothing Then
                fncBumon_Nm_Get = ""    '部門名称
            Else
                fncBumon_Nm_Get = dtrow("NM").ToString '部門名称
            End If
        End If

    End Function
#End Region


#Region "部門イベント"

    ' 部門のダブルクリックイベント
    Private Sub txt部門From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門From.DoubleClick
        Call subタグ処理()
    End Sub


    ' 部門のLOSTFOCUSイベント
    Private Sub txt部門From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門From.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt部門From.NnsErrValue = True Then
        Else
            If txt部門From.Text = Nothing Then
                ' An empty From takes the item's mlngInitFrom default. It goes through CStr and
                ' back through CInt so the name lookup uses the same text the box shows.
                ' mblnERR_On marks the default as applied.
                txt部門From.Text = CStr(gudt項目Data(C_部門).mlngInitFrom)
                lbl部門NmFrom.Text = fncBumon_Nm_Get(CInt(txt部門From.Text))
                mblnERR_On = True
            Else
                lbl部門NmFrom.Text = fncBumon_Nm_Get(CInt(txt部門From.Text))           '部門名称取得
            End If

            ' mblnFromTo is set only by the KeyDown handler below, for Enter or Home on a
            ' non-blank, non-zero From. It copies both the code and its name into the To side.
            If mblnFromTo = True Then
                txt部門To.Text = txt部門From.Text
                lbl部門NmTo.Text = lbl部門NmFrom.Text
            End If

        End If

        ' Cleared on every exit so one key press causes at most one copy.
        mblnFromTo = False
        mblnChk_Cancel = False

        If txt部門From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub


    Private Sub txt部門To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門To.DoubleClick
        Call subタグ処理()
    End Sub

    Private Sub txt部門To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt部門To.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt部門To.NnsErrValue = True Then
        Else
            If txt部門To.Text = Nothing Then
                ' An empty To takes the item's mlngInitTo default, then gets its name the same way
                ' as the From side.
                txt部門To.Text = CStr(gudt項目Data(C_部門).mlngInitTo)
                lbl部門NmTo.Text = fncBumon_Nm_Get(CInt(txt部門To.Text))
                mblnERR_On = True
            Else
                lbl部門NmTo.Text = fncBumon_Nm_Get(CInt(txt部門To.Text))               '部門名称取得
            End If
            ' Compared as integers, not text. For example, From "50" and To "10" shows message
            ' 16,16, returns focus to To and raises mblnERR_On.
            If CInt(txt部門From.Text) > CInt(txt部門To.Text) Then
                With gobjCommDB
                    ' The message text is set only when FncGET_MSG succeeds, but cntsubFP_Disp(5)
                    ' runs in either case.
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    txt部門To.Focus()
                    mblnERR_On = True
                End With
            Else
                ' A valid range clears the message area, so an earlier range warning disappears.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If

        mblnChk_Cancel = False
        If txt部門To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    ' 部門キーダウンイベント
    Private Sub txt部門From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt部門From.KeyDown
        ' Only items with mintCopyFlag 1 arm the From-to-To copy. A blank or "0" From is excluded,
        ' so it never overwrites the To value.
        If gudt項目Data(C_部門).mintCopyFlag = 1 Then
            If e.KeyCode = System.Windows.Forms.Keys.Enter Or e.KeyCode = System.Windows.Forms.Keys.Home Then
                If txt部門From.Text = Nothing Then
                    Exit Sub
                End If
                If txt部門From.Text = "0" Then
                    Exit Sub
                End If
                mblnFromTo = True
            End If
        End If
    End Sub

    ' 部門のクリックイベント
    Private Sub lbl部門_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl部門.MouseClick
        If gudt項目Data(C_部門).mintToTxtFlag = 1 Then
            Exit Sub
        End If
        Call subタグ処理()
    End Sub

    ' 部門コンボボックスのドロップダウンイベント
    Private Sub cbo部門From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門From.DropDown
        ' While the list is open the combo is moved to mintPosX + C_Left_A and widened to
        ' C_ComboBoxWidth. The matching DropDownClosed handler shrinks it back to a 20x20 button.
        cbo部門From.SetBounds(gudt項目Data(C_部門).mintPosX + C_Left_A, gudt項目Data(C_部門).mintPosY, C_ComboBoxWidth, 20)
        cbo部門From.MaxDropDownItems = 10
    End Sub

    Private Sub cbo部門From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門From.DropDownClosed
        cbo部門From.SetBounds(gudt項目Data(C_部門).mintPosX + C_Left_B, gudt項目Data(C_部門).mintPosY, 20, 20)
        cbo部門From.Refresh()
        ' After the From list closes, input continues in the To box.
        txt部門To.Focus()
    End Sub

    Private Sub cbo部門To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門To.DropDown
        cbo部門To.SetBounds(gudt項目Data(C_部門).mintPosX + C_Left_D, gudt項目Data(C_部門).mintPosY, C_ComboBoxWidth, 20)
        cbo部門To.MaxDropDownItems = 10
    End Sub

    Private Sub cbo部門To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門To.DropDownClosed
        cbo部門To.SetBounds(gudt項目Data(C_部門).mintPosX + C_Left_E, gudt項目Data(C_部門).mintPosY, 20, 20)
        cbo部門To.Refresh()
        txt部門To.Focus()
        ' Focus is set on the To box and then moved forward in tab order, wrapping if needed, so
        ' input leaves the department row.
        Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
    End Sub

    '部門登録コンボボックスの選択項目が変わった時のイベント
    Private Sub cbo部門From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門From.SelectionChangeCommitted
        Dim dtrow As DataRow

        ' SelectedIndex is used directly as the row index of gdtbBumon, so the combo items must
        ' keep the table's row order.
        dtrow = gdtbBumon.Rows(cbo部門From.SelectedIndex)
        ' "###0" drops leading zeros, so a CD of 7 is shown as "7".
        txt部門From.Text = Format(CInt(dtrow("CD")), "###0")
        lbl部門NmFrom.Text = CStr(dtrow("NM"))
        ' With mintCopyFlag 1, picking a From entry fills the To side at once, without going
        ' through mblnFromTo.
        If gudt項目Data(C_部門).mintCopyFlag = 1 Then
            txt部門To.Text = txt部門From.Text
            lbl部門NmTo.Text = lbl部門NmFrom.Text
        End If
    End Sub

    Private Sub cbo部門To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo部門To.SelectionChangeCommitted
        Dim dtrow As DataRow

        dtrow = gdtbBumon.Rows(cbo部門To.SelectedIndex)
        txt部門To.Text = Format(CInt(dtrow("CD")), "###0")
        lbl部門NmTo.Text = CStr(dtrow("NM"))
    End Sub

#End Region

#Region "郵便イベント"

    ' 郵便のダブルクリックイベント
    Private Sub txt郵便From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt郵便From.DoubleClick
        Call subタグ処理()
    End Sub


    ' 郵便のLOSTFOCUSイベント
    Private Sub txt郵便From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt郵便From.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt郵便From.NnsErrValue = True Then
        Else
            If txt郵便From.Text = Nothing Then
                ' An empty From becomes "000-0000", the lowest code, and its name is looked up.
                txt郵便From.Text = Format(0, "000-0000")
                lbl郵便NmFrom.Text = Fnc郵便番号名称取得(0)
                txt郵便From.Focus()
                mblnERR_On = True
            Else
                ' The hyphen is removed before conversion and the name is looked up first; the box
                ' is then rewritten in 7-digit form. For example, "1234567" or "123-4567" both
                ' become "123-4567", and "45" becomes "000-0045".
                lbl郵便NmFrom.Text = Fnc郵便番号名称取得(CInt(Replace(txt郵便From.Text, "-", "")))                '郵便番号名称取得
                txt郵便From.Text = Format(CInt(Replace(txt郵便From.Text, "-", "")), "000-0000")           '郵便番号
                mblnERR_On = False
            End If
            ' As with department, a copy armed by KeyDown sends the normalised From text to To.
            ' The To name label is not updated here.
            If mblnFromTo = True Then
                txt郵便To.Text = txt郵便From.Text
            End If
        End If
        mblnFromTo = False

        mblnChk_Cancel = False
        If txt郵便From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If

    End Sub

    ' 郵便キーダウンイベント
    Private Sub txt郵便From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt郵便From.KeyDown
        ' The copy is armed only for items with mintCopyFlag 1, and only by Enter on a non-blank
        ' box.
        If gudt項目Data(C_郵便).mintCopyFlag = 1 Then
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                If txt郵便From.Text = Nothing Then
                    Exit Sub
                End If
                If IsNumeric(Format(CInt(Replace(txt郵便From.Text, "-", "")), "000-0000")) = True Then
                    Exit Sub
                End If
                mblnFromTo = True
            End If
        End If
    End Sub


    Private Sub txt郵便To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt郵便To.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt郵便To.NnsErrValue = True Then
        Else
            If txt郵便To.Text = Nothing Then
                ' An empty To defaults to the highest code, 9999999, shown as "999-9999", so a
                ' blank end leaves the range open at the top.
                txt郵便To.Text = Format(9999999, "000-0000")
                lbl郵便NmTo.Text = Fnc郵便番号名称取得(9999999)
                txt郵便To.Focus()
                mblnERR_On = True
            Else
                lbl郵便NmTo.Text = Fnc郵便番号名称取得(CInt(Replace(txt郵便To.Text, "-", "")))                      '郵便番号名称取得
                txt郵便To.Text = Format(CInt(Replace(txt郵便To.Text, "-", "")), "000-0000")                 '郵便番号
                mblnERR_On = False
            End If
            ' Both sides are compared with hyphens removed. For example, 123-4567 to 100-0000
            ' fails and shows message 16,16.
            If CInt(Replace(txt郵便From.Text, "-", "")) > CInt(Replace(txt郵便To.Text, "-", "")) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    txt郵便To.Focus()
                    mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If

        End If
        mblnChk_Cancel = False
        If txt郵便To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    Private Sub txt郵便to_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt郵便To.DoubleClick
        Call subタグ処理()
    End Sub

    ' 郵便のクリックイベント
    Private Sub lbl郵便_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl郵便.MouseClick
        If gudt項目Data(C_郵便).mintToTxtFlag = 1 Then
            Exit Sub
        End If

        ' Unlike the other label handlers, this one sets the active control's Tag to C_郵便F before
        ' calling subタグ処理.
        Me.ActiveControl.Tag = C_郵便F
        Call subタグ処理()
    End Sub

#Region "関数定義(Fnc郵便番号名称取得･･･郵便番号より郵便番号名称を取得)"
    '************************************************************************************************
    '関 数 名：Fnc郵便番号名称取得
    '機能説明：郵便番号より郵便番号名称取得
    '引    数：intCD ･･･ 郵便コード
    '戻 り 値：String ･･･ 郵便名称
    '機能詳細：郵便番号より郵便番号名称を取得する
    '備    考：
    '************************************************************************************************
    Private Function Fnc郵便番号名称取得(ByVal intCD As Integer) As String
        ' Clears gobjZipMf, puts the code in mudtZIPMF(0).mintCD as the search key and calls
        ' fnc郵便番号_get. On success, NM1 and NM2 are joined with trailing spaces trimmed and passed
        ' to Fnc郵便名称の整形. Otherwise the result stays empty.
        Dim strName As String

        Fnc郵便番号名称取得 = ""

        With gobjZipMf
            ' クリア
            Call .sub_Clear_All()
            ' キー設定
            .mudtZIPMF(0).mintCD = intCD
            If .fnc郵便番号_get() = True Then
                strName = .mudtZIPMF(0).mstrNM1.TrimEnd & .mudtZIPMF(0).mstrNM2.TrimEnd
                Fnc郵便番号名称取得 = Fnc郵便名称の整形(strName)              '郵便番号名称
            End If
        End With

    End Function

    ''' <summary>
    ''' Cuts the leading prefecture from an address name. IndexOf is 0-based and Mid is 1-based,
    ''' which is why +4 skips the three characters of "東京都" and +2 skips one prefecture character.
    ''' For example, "東京都千代田区" (position 0) gives "千代田区", and "大阪府大阪市" (府 at 2) gives "大阪市". The
    ''' length argument can run past the end; Mid simply stops at the end of the string.
    ''' </summary>
    Public Function Fnc郵便名称の整形(ByVal strName As String) As String
        Dim intLen As Integer
        Dim strIppan As String
        Dim intStr_Pos As Integer
        Dim strCD() As Char = {"府"c, "県"c, "道"c}


        Fnc郵便名称の整形 = ""

        intLen = Len(strName)
        intStr_Pos = strName.IndexOf("東京都", 0)
        If intStr_Pos >= 0 Then
            strIppan = Mid(strName, intStr_Pos + 4, intLen - intStr_Pos)                   '一般住所の取得
        Else
            intStr_Pos = strName.IndexOfAny(strCD, 0)
            strIppan = Mid(strName, intStr_Pos + 2, intLen - intStr_Pos)                   '一般住所の取得
        End If

        Return strIppan

    End Function
#End Region

#Region "subGdtbZipMF_ToCbo郵便（"

    ' 郵便コンボボックスのドロップダウンイベント
    Private Sub cbo郵便From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo郵便From.DropDown
        Dim intTarget_Zip_CD As Integer
        '郵便開始のヘッドコードの設定
        intTarget_Zip_CD = Int(CInt(Replace(txt郵便From.Text, "-", "")) / 10000)
        If (intTarget_Zip_CD = 0) Or (intTarget_Zip_CD = 999) Then
            Exit Sub
        End If

        '-----2014.10.21------Ver9.1.5.0
        Call subgdtbZipMF_Nm_Get(intTarget_Zip_CD)
        Call subGdtbZipMF_To_cbo郵便()

        ' The open list is moved 150 left of the From offset and widened to 352 so the names fit.
        cbo郵便From.SetBounds(gudt項目Data(C_郵便).mintPosX + C_Left_A - 150, gudt項目Data(C_郵便).mintPosY, 352, 20)
        cbo郵便From.MaxDropDownItems = 10
    End Sub

    Private Sub cbo郵便From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo郵便From.DropDownClosed
        cbo郵便From.SetBounds(gudt項目Data(C_郵便).mintPosX + C_Left_B, gudt項目Data(C_郵便).mintPosY, 20, 20)
        cbo郵便From.Refresh()
        txt郵便To.Focus()
    End Sub

    Private Sub cbo郵便From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo郵便From.SelectionChangeCommitted
        Dim dtrow As DataRow

        ' CD is assigned to Text without conversion, which Option Strict Off allows. Only NM1
        ' feeds the name label, unlike Fnc郵便番号名称取得, which joins NM1 and NM2.
        dtrow = gdtbZipMF.Rows(cbo郵便From.SelectedIndex)
        txt郵便From.Text = dtrow("CD")
        lbl郵便NmFrom.Text = Fnc郵便名称の整形(dtrow("NM1"))
        If gudt項目Data(C_郵便).mintCopyFlag = 1 Then
            txt郵便To.Text = txt郵便From.Text
            lbl郵便NmTo.Text = lbl郵便NmFrom.Text
        End If
    End Sub

    Private Sub cbo郵便To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo郵便To.DropDown

        Dim intTarget_Zip_CD As Integer
        '郵便開始のヘッドコードの設定
        intTarget_Zip_CD = Int(CInt(Replace(txt郵便To.Text, "-", "")) / 10000)
        If (intTarget_Zip_CD = 0) Or (intTarget_Zip_CD = 999) Then
            Exit Sub
        End If

        '-----2014.10.21------Ver9.1.5.0
        Call subgdtbZipMF_Nm_Get(intTarget_Zip_CD)
        Call subGdtbZipMF_To_cbo郵便()

        cbo郵便To.SetBounds(gudt項目Data(C_郵便).mintPosX + C_Left_D - 150, gudt項目Data(C_郵便).mintPosY, 352, 20)
        cbo郵便To.MaxDropDownItems = 10
    End Sub

    Private Sub cbo郵便To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo郵便To.DropDownClosed
        cbo郵便To.SetBounds(gudt項目Data(C_郵便).mintPosX + C_Left_E, gudt項目Data(C_郵便).mintPosY, 20, 20)
        cbo郵便To.Refresh()
        txt郵便To.Focus()
    End Sub

    Private Sub cbo郵便To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo郵便To.SelectionChangeCommitted
        Dim dtrow As DataRow

        dtrow = gdtbZipMF.Rows(cbo郵便To.SelectedIndex)
        txt郵便To.Text = dtrow("CD")
        lbl郵便NmTo.Text = Fnc郵便名称の整形(dtrow("NM1"))
    End Sub
#End Region

#End Region

#Region "金額イベント"
    ' 金額Fromのロストフォーカスイベント
    Private Sub txt金額From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt金額From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt金額From.NnsErrValue = True Then

        Else
            If txt金額From.Text = Nothing Then
                ' An empty amount takes mlngInitFrom. Unlike department and postal code, the copy
                ' to To does not depend on KeyDown: with mintCopyFlag 1, any non-"0" From is
                ' copied on every LostFocus.
                txt金額From.Text = CStr(gudt項目Data(C_金額).mlngInitFrom)
                mblnERR_On = True
            End If
            If txt金額From.Text = "0" Then

            Else
                If gudt項目Data(C_金額).mintCopyFlag = 1 Then
                    txt金額To.Text = txt金額From.Text
                End If
            End If
            ' mblnFromTo is reset only when checks ran; a cancelled pass leaves it as it was.
            mblnFromTo = False
        End If

        mblnChk_Cancel = False
        If txt金額From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ' 金額Toのロストフォーカスイベント
    Private Sub txt金額To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt金額To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt金額To.NnsErrValue = True Then

        Else
            If txt金額To.Text = Nothing Then
                txt金額To.Text = CStr(gudt項目Data(C_金額).mlngInitTo)
                mblnERR_On = True
            End If

            ' Numeric range check, the same as department. For example, From 5000 and To 1000
            ' triggers message 16,16 and refocuses To.
            If CInt(txt金額From.Text) > CInt(txt金額To.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    txt金額To.Focus()
                    mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If
        mblnChk_Cancel = False
        If txt金額To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ' 順位Fromのロストフォーカスイベント
    Private Sub txt順位From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt順位From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt順位From.NnsErrValue = True Then

        Else
            If txt順位From.Text = Nothing Then
                ' Rank uses the same default and copy rules as amount, reading the C_順位 item
                ' settings.
                txt順位From.Text = CStr(gudt項目Data(C_順位).mlngInitFrom)
                mblnERR_On = True
            End If
            If txt順位From.Text = "0" Then

            Else
                If gudt項目Data(C_順位).mintCopyFlag = 1 Then
                    txt順位To.Text = txt順位From.Text
                End If
            End If
            mblnFromTo = False
        End If

        mblnChk_Cancel = False
        If txt順位From.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

    ' 順位Toのロストフォーカスイベント
    Private Sub txt順位To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt順位To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mblnChk_Cancel = True Or txt順位To.NnsErrValue = True Then

        Else
            If txt順位To.Text = Nothing Then
                txt順位To.Text = CStr(gudt項目Data(C_順位).mlngInitTo)
                mblnERR_On = True
            End If

            ' Numeric rank range check, the same as amount and department.
            If CInt(txt順位From.Text) > CInt(txt順位To.Text) Then
                With gobjCommDB
                    If .FncGET_MSG(16, 16) Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    txt順位To.Focus()
                    mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
                mblnERR_On = False
            End If
        End If
        mblnChk_Cancel = False
        If txt順位To.NnsErrValue = True Then
            mblnChk_Cancel = True
        End If
    End Sub

#End Region

#Region "項目Data型の定義"
    ''' <summary>
    ''' Per-item settings read through gudt項目Data(C_xxx). In this code mintFlag gates the department
    ''' name lookup, mintToTxtFlag disables label clicks, mlngInitFrom and mlngInitTo supply
    ''' defaults for empty boxes, mintCopyFlag enables From-to-To copying, and mintPosX and mintPosY
    ''' place the combo boxes.
    ''' </summary>
    Structure 項目
        Dim mstrName As String
        Dim mintFlag As Integer
        Dim mintKey As Integer
        Dim mintPosX As Integer
        Dim mintPosY As Integer
        Dim mintIndex As Integer
        Dim mintTabStop As Integer
        Dim mintHome As Integer
        Dim mintOrder As Integer
        Dim mintNoteFlag As Integer
        Dim mstrNoteContents As String
        Dim mintToTxtFlag As Integer
        Dim mlngInitFrom As Long
        Dim mlngInitTo As Long
        Dim mintNnsMaxByte As Integer
        Dim mintCopyFlag As Integer     'Ver9.5.2.0 ADD Fromから入力された場合相手先もセットする時 1
        Dim mstrMemo1 As String
        Dim mstrMemo2 As String
    End Structure

    ''' <summary>
    ''' Settings for one group box with up to six check boxes. Each box has a show flag, X and Y
    ''' position, caption and checked state, numbered 1 to 6.
    ''' </summary>
    Structure チェックボックス項目
        Dim mintFlag As Integer
        Dim mstrGbxNm As String
        Dim mintLocationX As Integer
        Dim mintLocationY As Integer
        Dim mintSizeWidth As Integer
        Dim mintSizeHeight As Integer
        Dim mblnchkNm1Flag As Boolean
        Dim mintchkNm1_X As Integer
        Dim mintchkNm1_Y As Integer
        Dim mstrchkNm1 As String
        Dim mblnchkNm1_Chk As Boolean
        Dim mblnchkNm2Flag As Boolean
        Dim mintchkNm2_X As Integer
        Dim mintchkNm2_Y As Integer
        Dim mstrchkNm2 As String
        Dim mblnchkNm2_Chk As Boolean
        Dim mblnchkNm3Flag As Boolean
        Dim mintchkNm3_X As Integer
        Dim mintchkNm3_Y As Integer
        Dim mstrchkNm3 As String
        Dim mblnchkNm3_Chk As Boolean
        Dim mblnchkNm4Flag As Boolean
        Dim mintchkNm4_X As Integer
        Dim mintchkNm4_Y As Integer
        Dim mstrchkNm4 As String
        Dim mblnchkNm4_Chk As Boolean
        Dim mblnchkNm5Flag As Boolean
        Dim mintchkNm5_X As Integer
        Dim mintchkNm5_Y As Integer
        Dim mstrchkNm5 As String
        Dim mblnchkNm5_Chk As Boolean
        Dim mblnchkNm6Flag As Boolean
        Dim mintchkNm6_X As Integer
        Dim mintchkNm6_Y As Integer
        Dim mstrchkNm6 As String
        Dim mblnchkNm6_Chk As Boolean

    End Structure
    Structure Command項目
        Dim mstrConnand As String
    End Structure

#End Region

#Region "public event定義"
    'イベント定義
    Public Delegate Sub Frm顧客範囲_TxtchgEventHandler(ByVal e As Integer)
    ''' <summary>
    ''' Like the delegate above, these carry a single Integer argument. Only the ShownGo handler
    ''' below takes no argument.
    ''' </summary>
    Public Delegate Sub Frm顧客範囲_Chk1ChgEventHandler(ByVal e As Integer)
    Public Delegate Sub Frm顧客範囲_Chk2chgEventHandler(ByVal e As Integer)
    Public Delegate Sub Frm顧客範囲_Rbn1ChgEventHandler(ByVal e As Integer)
    Public Delegate Sub Frm顧客範囲_Rbn2ChgEventHandler(ByVal e As Integer)
    Public Delegate Sub Frm顧客範囲_Rbn3ChgEventHandler(ByVal e As Integer)
    Public Delegate Sub Frm顧客範囲_OutEventHandler(ByVal e As Integer)
    Public Delegate Sub Frm顧客範囲_LostEventHandler(ByVal e As Integer)
    Public Delegate Sub Frm顧客範囲_ShownGoEventHandler()
#End Region

End Class
