' Validates and fills the From/To range boxes for district, age, store and customer on a
' customer-range form, and also handles switching the operator and colouring two radio-button
' groups. Each LostFocus handler works the same way. It skips its work while the cancel flag or
' the box's own error flag is set, and it puts the configured initial value into an empty box. It
' then looks up a name or derives birth dates, and on the To side it compares From with To and
' either shows or clears the footer message. Handlers share state through form fields:
' mblnChk_Cancel makes the next field skip validation, mblnERR_On records whether the field just
' left was defaulted or rejected, and mblnFromTo (set by Enter in a From box) lets that box's
' LostFocus copy its value into To. Store names come from gdtbTenpo; customer names come from
' gdtbKmf, which is filled from the master on a miss.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class mFrm顧客範囲
	Inherits System.Windows.Forms.Form
	
	
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'   （テキストボックス・ビューの）LostFocusイベント　← 【　地区　】
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	Private Sub txt地区To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt地区To.LostFocus
		
		' Every handler resets the shared error flag on entry, so mblnERR_On only ever describes
		' the field whose LostFocus ran last.
		mblnERR_On = False
		mconCONTROL = Me.ActiveControl
		
		'エラーがある or Cancelボタン押下時
		If mblnChk_Cancel = True Or txt地区To.NnsErrValue = True Then
		Else
			
			'未入力（デフォルト値MINを表示）
			If txt地区To.Text = vbNullString Then
				' The defaulted value takes part in the range comparison below, so an empty To is
				' checked as if the initial value had been typed.
				txt地区To.Text = gudt項目Data(C_地区).mlngInitTo
				mblnERR_On = True
			End If
			
			'To<Fromエラー
			If CInt(txt地区From.Text) > CInt(txt地区To.Text) Then
				' Both boxes must hold integers, because CInt throws on text it cannot convert.
				' Example: From 30 and To 10 gives 30 > 10, so the error path runs.
				With gobjCommDB
					' The message text is replaced only when message 16/16 is found; the footer is
					' redrawn in either case.
					If .FncGET_MSG(16, 16) Then CntFP.mcntFPstrMsg = .mstrMsg_1
					CntFP.cntsubFP_Disp(5)
					' Focus goes back to To so the range can be corrected before moving on.
					txt地区To.Focus()
					mblnERR_On = True
				End With
				
				'入力ok
			Else
				CntFP.mcntFPstrMsg = ""
				CntFP.cntsubFP_Disp(5)
				' This overrides the True set when To was defaulted, so a defaulted To that passes
				' the comparison ends with no error flag.
				mblnERR_On = False
			End If
		End If
		
		' The cancel flag covers exactly one LostFocus. It is cleared here and set again only if
		' this box still reports an error, which makes the next field skip its checks instead of
		' stacking messages.
		mblnChk_Cancel = False
		If txt地区To.NnsErrValue = True Then mblnChk_Cancel = True
		
	End Sub
	
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'   （テキストボックス・ビューの）LostFocusイベント　← 【　年齢　】
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	Private Sub txt年齢From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年齢From.LostFocus
		
		mblnERR_On = False
		mconCONTROL = Me.ActiveControl
		
		'エラーがある or Cancelボタン押下時
		If mblnChk_Cancel = True Or txt年齢From.NnsErrValue = True Then
		Else
			
			'未入力
			If txt年齢From.Text = vbNullString Then
				' Only this branch skips the birth-date calculation. Its mblnERR_On = True also
				' stops the recalculation after the copy below.
				txt年齢From.Text = gudt項目Data(C_年齢).mlngInitFrom
				mblnERR_On = True
				
				'入力ok
			Else
				'生年月日の取得
				Call sub生年月日の取得()
			End If
			
			' Age copies From to To straight from the copy setting on every LostFocus, without the
			' Enter flag the store and customer fields use; "0" is never copied. A typed age is
			' turned into birth dates again after the copy, so the range follows the new To.
			If txt年齢From.Text = "0" Then
			ElseIf gudt項目Data(C_年齢).mintCopyFlag = 1 Then 
				txt年齢To.Text = txt年齢From.Text
				If mblnERR_On = False Then Call sub生年月日の取得()
			End If
			
			' Age never reads mblnFromTo, but clearing it here stops a flag left over from another
			' field from reaching a later From box. It is cleared only when validation actually
			' ran.
			mblnFromTo = False
		End If
		
		mblnChk_Cancel = False
		If txt年齢From.NnsErrValue = True Then mblnChk_Cancel = True
	End Sub
	
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'   （テキストボックス・ビューの）LostFocusイベント　← 【　年齢　】
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	Private Sub txt年齢To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt年齢To.LostFocus
		
		mblnERR_On = False
		mconCONTROL = Me.ActiveControl
		
		'エラーがある or Cancelボタン押下時
		If mblnChk_Cancel = True Or txt年齢To.NnsErrValue = True Then
		Else
			
			'未入力（デフォルト値MINを表示）
			If txt年齢To.Text = vbNullString Then
				' As with From, an empty To is filled without recomputing birth dates, and the
				' comparison below then uses the initial value.
				txt年齢To.Text = gudt項目Data(C_年齢).mlngInitTo
				mblnERR_On = True
			Else
				'生年月日の取得
				Call sub生年月日の取得()
			End If
			
			' Unlike district, the birth-date boxes have already been recomputed at this point,
			' even when this comparison then rejects the range.
			If CInt(txt年齢From.Text) > CInt(txt年齢To.Text) Then
				With gobjCommDB
					If .FncGET_MSG(16, 16) Then CntFP.mcntFPstrMsg = .mstrMsg_1
					CntFP.cntsubFP_Disp(5)
					txt年齢To.Focus()
					mblnERR_On = True
				End With
				'入力ok
			Else
				CntFP.mcntFPstrMsg = ""
				CntFP.cntsubFP_Disp(5)
				' A passing range clears the flag set by defaulting, just as in the district
				' handler.
				mblnERR_On = False
			End If
		End If
		
		mblnChk_Cancel = False
		If txt年齢To.NnsErrValue = True Then mblnChk_Cancel = True
		
	End Sub
	
	''' <summary>
	''' Turns the age range into a birth-date range counted back from the reference date in
	''' txt誕生基準日From. The From age gives the latest birth date and the To age gives the earliest.
	''' Example with reference date R and ages 20 to 29: the To date is R minus 20 years, and the
	''' From date is R minus 30 years plus one day, which still covers people who turn 30 the day
	''' after R. The reference box must hold a date and both age boxes must hold integers, since
	''' CDate and CInt throw otherwise.
	''' </summary>
	Private Sub sub生年月日の取得()
		'生年月日の取得
		Dim int年数 As Integer
		Dim dtm誕生日 As Date
		dtm誕生日 = CDate(txt誕生基準日From.Text)
		' The age is negated because AddYears only moves forward for positive values.
		int年数 = CInt(txt年齢From.Text) * -1
		dtm誕生日 = dtm誕生日.AddYears(int年数)
		txt生年月日To.Text = Format(dtm誕生日, "yyyy/MM/dd")
		' Refresh repaints the box at once rather than waiting for the next paint cycle.
		txt生年月日To.Refresh()
		
		' A To age of 999 or more skips the date arithmetic and writes a formatted zero as the
		' From date.
		If CInt(txt年齢To.Text) >= 999 Then
			txt生年月日From.Text = Format(0, "0000/00/00")
		Else
			dtm誕生日 = CDate(txt誕生基準日From.Text)
			' Going back To+1 years and then forward one day gives the first birth date whose age
			' on the reference date is still at most To.
			int年数 = (CInt(txt年齢To.Text) * -1) - 1
			dtm誕生日 = dtm誕生日.AddYears(int年数)
			dtm誕生日 = dtm誕生日.AddDays(+1)
			txt生年月日From.Text = Format(dtm誕生日, "yyyy/MM/dd")
		End If
		txt生年月日From.Refresh()
	End Sub
	
	''' <summary>
	''' Returns "" whenever the store item's mintFlag is not 1 or the code has no row, so callers
	''' always get a string. Rows.Find needs a primary key on gdtbTenpo, and the one-element array
	''' matches a single-column key.
	''' </summary>
	Public Function fncTenpo_Nm_Get(ByVal intCd As Integer) As String
		
		Dim ary(0) As Object
		Dim drw店舗 As DataRow
		
		fncTenpo_Nm_Get = ""
		
		If gudt項目Data(C_店舗).mintFlag <> 1 Then Exit Function
		
		ary(0) = intCd
		drw店舗 = gdtbTenpo.Rows.Find(ary)
		
		If drw店舗 Is Nothing Then Exit Function
		fncTenpo_Nm_Get = drw店舗.Item("NM").ToString
		
	End Function
	
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'   （テキストボックス・ビューの）DoubleClickイベント　← 【　店舗　】
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	Private Sub txt店舗From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗From.DoubleClick
		
		' A double click on the From or To box, or a click on the label, all lead to the same
		' subタグ処理.
		Call subタグ処理()
		
	End Sub
	
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'   （テキストボックス・ビューの）LostFocusイベント　← 【　店舗　】
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	Private Sub txt店舗From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗From.LostFocus
		
		mblnERR_On = False
		mconCONTROL = Me.ActiveControl
		
		'エラーがある or Cancelボタン押下時
		If mblnChk_Cancel = True Or txt店舗From.NnsErrValue = True Then
		Else
			
			'未入力（デフォルト値MINを表示）
			If txt店舗From.Text = vbNullString Then
				txt店舗From.Text = gudt項目Data(C_店舗).mlngInitFrom
				' The name label is refreshed in both branches, so it always matches the code
				' currently shown.
				lbl店舗NmFrom.Text = fncTenpo_Nm_Get(CInt(txt店舗From.Text))
				mblnERR_On = True
				
				'入力ok
			Else
				lbl店舗NmFrom.Text = fncTenpo_Nm_Get(CInt(txt店舗From.Text))
			End If
			
			'コピー区分を"1"にするとFromに入力された値をTo項目へコピーする
			If mblnFromTo Then
				txt店舗To.Text = txt店舗From.Text
				lbl店舗NmTo.Text = lbl店舗NmFrom.Text
			End If
		End If
		
		' This is cleared whether or not the copy ran, so each copy needs a fresh Enter.
		mblnFromTo = False
		
		mblnChk_Cancel = False
		If txt店舗From.NnsErrValue = True Then mblnChk_Cancel = True
		
	End Sub
	
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'   （テキストボックス・ビューの）DoubleClickイベント　← 【　店舗　】
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	Private Sub txt店舗To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗To.DoubleClick
		
		Call subタグ処理()
		
	End Sub
	
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'   （テキストボックス・ビューの）LostFocusイベント　← 【　店舗　】
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	Private Sub txt店舗To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗To.LostFocus
		
		mblnERR_On = False
		mconCONTROL = Me.ActiveControl
		
		'エラーがある or Cancelボタン押下時
		If mblnChk_Cancel = True Or txt店舗To.NnsErrValue = True Then
		Else
			
			'未入力（デフォルト値MINを表示）
			If txt店舗To.Text = vbNullString Then
				txt店舗To.Text = gudt項目Data(C_店舗).mlngInitTo
				lbl店舗NmTo.Text = fncTenpo_Nm_Get(CInt(txt店舗To.Text))
				' After defaulting, focus is pulled back to To before the comparison even runs.
				txt店舗To.Focus()
				mblnERR_On = True
				
				'入力ok
			Else
				lbl店舗NmTo.Text = fncTenpo_Nm_Get(CInt(txt店舗To.Text))
			End If
			
			' From is compared as an integer, so an empty From at this point makes CInt throw.
			If CInt(txt店舗From.Text) > CInt(txt店舗To.Text) Then
				With gobjCommDB
					If .FncGET_MSG(16, 16) Then CntFP.mcntFPstrMsg = .mstrMsg_1
					CntFP.cntsubFP_Disp(5)
					txt店舗To.Focus()
					mblnERR_On = True
				End With
				'入力ok
			Else
				CntFP.mcntFPstrMsg = ""
				CntFP.cntsubFP_Disp(5)
				mblnERR_On = False
			End If
		End If
		
		mblnChk_Cancel = False
		If txt店舗To.NnsErrValue = True Then mblnChk_Cancel = True
		
	End Sub
	
	''' <summary>
	''' Only arms the copy. The copy itself happens in txt店舗From_LostFocus, which reads the flag and
	''' clears it.
	''' </summary>
	Private Sub txt店舗From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt店舗From.KeyDown
		
		
		'コピー区分（項目定義の：初期値設定 「0」:標準、「1」:Fromからコピー 「2」:ToからFromへコピー）0 : 標準
		If gudt項目Data(C_店舗).mintCopyFlag = 1 Then
			
			'エンターキーを押下
			If e.KeyCode = System.Windows.Forms.Keys.Enter Then
				
				'Fromが「未入力」「0」の場合、コピーなし
				If txt店舗From.Text = vbNullString Then
				ElseIf txt店舗From.Text = "0" Then 
				Else
					mblnFromTo = True
				End If
			End If
			
		End If
		
	End Sub
	
	Private Sub lbl店舗_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl店舗.MouseClick
		
		' Setting mintToTxtFlag to 1 turns off the label click; the box double click still works.
		If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then Exit Sub
		
		Call subタグ処理()
		
	End Sub
	
	Private Sub cbo店舗From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗From.DropDown
		
		' The closed combo sits as a 20×20 button at offset C_Left_B. While its list is open it is
		' moved to C_Left_A and widened to C_ComboBoxWidth so the entries can be read.
		cbo店舗From.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_A, gudt項目Data(C_店舗).mintPosY, C_ComboBoxWidth, 20)
		cbo店舗From.MaxDropDownItems = 10
		
	End Sub
	
	Private Sub cbo店舗From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗From.DropDownClosed
		
		cbo店舗From.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_B, gudt項目Data(C_店舗).mintPosY, 20, 20)
		cbo店舗From.Refresh()
		' Closing the From list moves focus on to the To box.
		txt店舗To.Focus()
		
	End Sub
	
	Private Sub cbo店舗To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗To.DropDown
		
		cbo店舗To.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_D, gudt項目Data(C_店舗).mintPosY, C_ComboBoxWidth, 20)
		cbo店舗To.MaxDropDownItems = 10
		
	End Sub
	
	Private Sub cbo店舗To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗To.DropDownClosed
		
		cbo店舗To.SetBounds(gudt項目Data(C_店舗).mintPosX + C_Left_E, gudt項目Data(C_店舗).mintPosY, 20, 20)
		cbo店舗To.Refresh()
		txt店舗To.Focus()
		' Focus is first placed on txt店舗To so that SelectNextControl moves on to the control after
		' it in tab order.
		Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
		
	End Sub
	
	Private Sub cbo店舗From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗From.SelectionChangeCommitted
		
		Dim drw店舗 As DataRow
		
		' SelectedIndex is used as a row index, so the combo items must be in the same order as
		' the rows of gdtbTenpo.
		drw店舗 = gdtbTenpo.Rows(cbo店舗From.SelectedIndex)
		
		' Going through CInt and "####0" drops leading zeros, so the box text matches what CInt
		' reads back in the LostFocus comparisons.
		txt店舗From.Text = Format(CInt(drw店舗.Item("CD")), "####0")
		lbl店舗NmFrom.Text = drw店舗.Item("NM")
		
		' A pick from the list copies to To on copy flag 1 alone, without the Enter gate that
		' typed input needs.
		If gudt項目Data(C_店舗).mintCopyFlag = 1 Then
			txt店舗To.Text = txt店舗From.Text
			lbl店舗NmTo.Text = lbl店舗NmFrom.Text
		End If
		
	End Sub
	
	Private Sub cbo店舗To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo店舗To.SelectionChangeCommitted
		
		Dim drw店舗 As DataRow
		
		drw店舗 = gdtbTenpo.Rows(cbo店舗To.SelectedIndex)
		
		txt店舗To.Text = Format(CInt(drw店舗.Item("CD")), "####0")
		lbl店舗NmTo.Text = drw店舗.Item("NM")
		
	End Sub
	
	Private Sub txt店舗From_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt店舗From.KeyPress
		
	End Sub
	
	''' <summary>
	''' Looks up gdtbKmf first. On a miss it asks gobjKmf for the name using the company and code,
	''' and caches the row so the next lookup stays local. A code the master does not confirm
	''' returns "" and is not cached, so it goes to the master on every call. Rows.Find needs a
	''' primary key on gdtbKmf.
	''' </summary>
	Public Function fnckmf_Nm_Get(ByVal lngCd As Long) As String
		
		Dim ary(0) As Object
		Dim drw顧客 As DataRow
		
		fnckmf_Nm_Get = ""
		
		ary(0) = lngCd
		drw顧客 = gdtbKmf.Rows.Find(ary)
		
		'MasterＤB検索
		If drw顧客 Is Nothing Then
			With gobjKmf
				
				' The object is cleared before the company and code are set, so fncKmf_Check runs
				' only on the keys given here.
				.sub顧客_Clear_All()
				.mintKaisya = gintIni会社
				.mlngCd = lngCd
				
				If gobjKmf.fncKmf_Check Then
					fnckmf_Nm_Get = gobjKmf.mstrKmf_Name
					drw顧客 = gdtbKmf.NewRow
					drw顧客.Item("CD") = lngCd
					drw顧客.Item("NM") = fnckmf_Nm_Get
					' Adding the row places it after the existing ones, so the row positions the
					' customer combos read by SelectedIndex do not shift.
					gdtbKmf.Rows.Add(drw顧客)
				End If
			End With
			
		Else
			fnckmf_Nm_Get = drw顧客.Item("NM")
		End If
		
	End Function
	
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'   （テキストボックス・ビューの）DoubleClickイベント　
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	Private Sub txt得意先From_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt得意先From.DoubleClick
		
		Call subタグ処理()
		
	End Sub
	
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'   （テキストボックス・ビューの）LostFocusイベント　← 【　顧客コード　】
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	Private Sub txt得意先From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt得意先From.LostFocus
		
		mblnERR_On = False
		mconCONTROL = Me.ActiveControl
		
		'エラーがある or Cancelボタン押下時
		If mblnChk_Cancel = True Or txt得意先From.NnsErrValue = True Then
		Else
			
			'未入力（デフォルト値MINを表示）
			If txt得意先From.Text = vbNullString Then
				txt得意先From.Text = gudt項目Data(C_得意先).mlngInitFrom
				' Customer codes use CLng here and in the To comparison, so they can go beyond the
				' Integer range that store codes are limited to.
				lbl得意先NmFrom.Text = fnckmf_Nm_Get(CLng(txt得意先From.Text))
				mblnERR_On = True
				
			Else
				lbl得意先NmFrom.Text = fnckmf_Nm_Get(CLng(txt得意先From.Text))
			End If
			
			'コピー区分を"1"にするとFromに入力された値をTo項目へコピーする
			If mblnFromTo Then
				txt得意先To.Text = txt得意先From.Text
				lbl得意先NmTo.Text = lbl得意先NmFrom.Text
			End If
		End If
		
		mblnFromTo = False
		
		mblnChk_Cancel = False
		If txt得意先From.NnsErrValue = True Then mblnChk_Cancel = True
		
	End Sub
	
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'   （テキストボックス・ビューの）DoubleClickイベント　
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	Private Sub txt得意先To_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt得意先To.DoubleClick
		
		Call subタグ処理()
		
	End Sub
	
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	'   （テキストボックス・ビューの）LostFocusイベント　← 【　得意先コード　】
	'+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
	
	Private Sub txt得意先To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt得意先To.LostFocus
		
		mblnERR_On = False
		mconCONTROL = Me.ActiveControl
		
		'エラーがある or Cancelボタン押下時
		If mblnChk_Cancel = True Or txt得意先To.NnsErrValue = True Then
		Else
			
			'未入力（デフォルト値MINを表示）
			If txt得意先To.Text = vbNullString Then
				txt得意先To.Text = gudt項目Data(C_得意先).mlngInitTo
				' The defaulted To gets its name looked up, which can add a row to gdtbKmf.
				lbl得意先NmTo.Text = fnckmf_Nm_Get(CLng(txt得意先To.Text))
				mblnERR_On = True
				
			Else
				
				lbl得意先NmTo.Text = fnckmf_Nm_Get(CLng(txt得意先To.Text))
				
			End If
			
			' Both sides use CLng, so an empty From throws here.
			If CLng(txt得意先From.Text) > CLng(txt得意先To.Text) Then
				With gobjCommDB
					If .FncGET_MSG(16, 16) Then CntFP.mcntFPstrMsg = .mstrMsg_1
					CntFP.cntsubFP_Disp(5)
					txt得意先To.Focus()
					mblnERR_On = True
				End With
				'入力ok
			Else
				CntFP.mcntFPstrMsg = ""
				CntFP.cntsubFP_Disp(5)
				mblnERR_On = False
			End If
		End If
		
		mblnChk_Cancel = False
		If txt得意先To.NnsErrValue = True Then mblnChk_Cancel = True
		
	End Sub
	
	Private Sub txt得意先From_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt得意先From.KeyDown
		
		'コピー区分（項目定義の：初期値設定 「0」:標準、「1」:Fromからコピー 「2」:ToからFromへコピー）0 : 標準
		If gudt項目Data(C_得意先).mintCopyFlag = 1 Then
			
			'エンターキーを押下
			If e.KeyCode = System.Windows.Forms.Keys.Enter Then
				
				'Fromが「未入力」「0」の場合、コピーなし
				If txt得意先From.Text = vbNullString Then
				ElseIf txt得意先From.Text = "0" Then 
				Else
					' The flag is shared with the store fields and cleared by whichever From
					' LostFocus runs next.
					mblnFromTo = True
				End If
			End If
			
		End If
		
	End Sub
	
	Private Sub lbl得意先_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl得意先.MouseClick
		
		' Same label gate as for the store, using the customer item's flag.
		If gudt項目Data(C_得意先).mintToTxtFlag = 1 Then Exit Sub
		
		Call subタグ処理()
		
	End Sub

	
	Private Sub cbo得意先From_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo得意先From.DropDown
		
		cbo得意先From.SetBounds(gudt項目Data(C_得意先).mintPosX + C_Left_A, gudt項目Data(C_得意先).mintPosY, C_ComboBoxWidth, 20)
		cbo得意先From.MaxDropDownItems = 10
		
	End Sub
	
	Private Sub cbo得意先From_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo得意先From.DropDownClosed
		
		cbo得意先From.SetBounds(gudt項目Data(C_得意先).mintPosX + C_Left_B, gudt項目Data(C_得意先).mintPosY, 20, 20)
		cbo得意先From.Refresh()
		txt得意先To.Focus()
		
	End Sub
	
	Private Sub cbo得意先To_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo得意先to.DropDown
		
		cbo得意先to.SetBounds(gudt項目Data(C_得意先).mintPosX + C_Left_D, gudt項目Data(C_得意先).mintPosY, C_ComboBoxWidth, 20)
		cbo得意先to.MaxDropDownItems = 10
		
	End Sub
	
	Private Sub cbo得意先To_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo得意先to.DropDownClosed
		
		cbo得意先to.SetBounds(gudt項目Data(C_得意先).mintPosX + C_Left_E, gudt項目Data(C_得意先).mintPosY, 20, 20)
		cbo得意先to.Refresh()
		txt得意先To.Focus()
		' Focus is placed on the To box first so that the tab order moves on from it.
		Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
		
	End Sub
	
	Private Sub cbo得意先From_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo得意先From.SelectionChangeCommitted
		
		Dim drw顧客 As DataRow
		
		' Combo position and table row must stay aligned, just as for the store combos.
		drw顧客 = gdtbKmf.Rows(cbo得意先From.SelectedIndex)
		
		' The seventeen-character pattern drops leading zeros while keeping Long-range codes
		' intact.
		txt得意先From.Text = Format(CLng(drw顧客.Item("CD")), "################0")
		lbl得意先NmFrom.Text = drw顧客.Item("NM")
		
		If gudt項目Data(C_得意先).mintCopyFlag = 1 Then
			txt得意先To.Text = txt得意先From.Text
			lbl得意先NmTo.Text = lbl得意先NmFrom.Text
		End If
		
	End Sub
	
	Private Sub cbo得意先To_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo得意先to.SelectionChangeCommitted
		
		Dim drw顧客 As DataRow
		
		drw顧客 = gdtbKmf.Rows(cbo得意先to.SelectedIndex)
		
		txt得意先To.Text = Format(CLng(drw顧客.Item("CD")), "################0")
		lbl得意先NmTo.Text = drw顧客.Item("NM")
		
	End Sub
	
	''' <summary>
	''' Switches the current operator to lngTanto_CD. A known code with no password (mintPassWord
	''' 0), or any known code when blnCheck is False, goes straight into header slots 8 and 9 and
	''' glngIni担当者. Otherwise the password dialog is shown modally and its value must equal the
	''' stored one. An unknown code hands over to subHome_Key_Down with C_担当者変更. mblnERR_On is set
	''' True on entry and no branch clears it.
	''' </summary>
	Private Sub sub担当者変更(ByVal lngTanto_CD As Long, ByVal blnCheck As Boolean)
		
		mblnERR_On = True
		If mblnChk_Cancel Then
		Else
			
			gobjTanto.mintKAISYA = gintIni会社
			gobjTanto.mlngCD = lngTanto_CD
			If gobjTanto.fncTANTO_Check Then
				' blnCheck = False skips the password dialog entirely, even for an operator who
				' has one.
				If gobjTanto.mintPassWord = 0 Or blnCheck = False Then
					CntHP.mcntHP_NAME(8) = Format(lngTanto_CD, "####0")
					CntHP.mcntHP_NAME(9) = gobjTanto.mstrTANTO_Name
					glngIni担当者 = lngTanto_CD
					CntHP.mcntHP_Disp()
				Else
					' ShowDialog blocks until the dialog closes, so the comparison below reads the
					' value entered there.
					gobjPassWord.ShowDialog()
					If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
						CntHP.mcntHP_NAME(8) = Format(lngTanto_CD, "####0")
						CntHP.mcntHP_NAME(9) = gobjTanto.mstrTANTO_Name
						glngIni担当者 = lngTanto_CD
						CntHP.mcntHP_Disp()
					Else
						With gobjCommDB
							
							If .FncGET_MSG(32, 32) Then
								CntFP.mcntFPstrMsg = .mstrMsg_1
								' When message 32/32 is found it goes to both the footer text and
								' a message box; otherwise a fixed message box is shown.
								MsgBox(.mstrMsg_1, , "警告")
							Else
								MsgBox("パスワード違い。担当者入力できません")
							End If
						End With
						mblnERR_On = True
					End If
				End If
			Else
				' mintTag is set before the call so that subHome_Key_Down starts in
				' operator-change mode.
				mintTag = C_担当者変更
				subHome_Key_Down(C_担当者変更)
			End If
		End If
		
		' Cleared on every path, including the one that skipped the change because of the cancel
		' flag.
		mblnChk_Cancel = False
		
	End Sub
	
	''' <summary>
	''' Repeats the password-free change until the code in header slot 8 passes fncTANTO_Check. The
	''' same lngTanto_CD is passed on every pass, so the loop only ends once slot 8 holds a code the
	''' check accepts. Slot 8 must hold numeric text for CLng.
	''' </summary>
	Sub sub担当者チェック(ByVal lngTanto_CD As Long)
		
		Dim blnChk As Boolean
		
		blnChk = False
		
		Do Until blnChk
			
			sub担当者変更(lngTanto_CD, False)
			gobjTanto.mintKAISYA = gintIni会社
			gobjTanto.mlngCD = CLng(CntHP.mcntHP_NAME(8))
			blnChk = gobjTanto.fncTANTO_Check
			
		Loop 
		
	End Sub
	
	
	Private Sub rbn1_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_1.CheckedChanged
		
		' Every button is painted black first, so only the one whose handler runs last stays red.
		rbn1_1.ForeColor = System.Drawing.Color.Black
		rbn1_2.ForeColor = System.Drawing.Color.Black
		rbn1_3.ForeColor = System.Drawing.Color.Black
		rbn1_4.ForeColor = System.Drawing.Color.Black
		rbn1_5.ForeColor = System.Drawing.Color.Black
		rbn1_6.ForeColor = System.Drawing.Color.Black
		rbn1_1.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
	Private Sub rbn1_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_2.CheckedChanged
		
		rbn1_1.ForeColor = System.Drawing.Color.Black
		rbn1_2.ForeColor = System.Drawing.Color.Black
		rbn1_3.ForeColor = System.Drawing.Color.Black
		rbn1_4.ForeColor = System.Drawing.Color.Black
		rbn1_5.ForeColor = System.Drawing.Color.Black
		rbn1_6.ForeColor = System.Drawing.Color.Black
		rbn1_2.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
	Private Sub rbn1_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_3.CheckedChanged
		
		rbn1_1.ForeColor = System.Drawing.Color.Black
		rbn1_2.ForeColor = System.Drawing.Color.Black
		rbn1_3.ForeColor = System.Drawing.Color.Black
		rbn1_4.ForeColor = System.Drawing.Color.Black
		rbn1_5.ForeColor = System.Drawing.Color.Black
		rbn1_6.ForeColor = System.Drawing.Color.Black
		rbn1_3.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
	Private Sub rbn1_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_4.CheckedChanged
		
		rbn1_1.ForeColor = System.Drawing.Color.Black
		rbn1_2.ForeColor = System.Drawing.Color.Black
		rbn1_3.ForeColor = System.Drawing.Color.Black
		rbn1_4.ForeColor = System.Drawing.Color.Black
		rbn1_5.ForeColor = System.Drawing.Color.Black
		rbn1_6.ForeColor = System.Drawing.Color.Black
		rbn1_4.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
	Private Sub rbn1_5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_5.CheckedChanged
		
		rbn1_1.ForeColor = System.Drawing.Color.Black
		rbn1_2.ForeColor = System.Drawing.Color.Black
		rbn1_3.ForeColor = System.Drawing.Color.Black
		rbn1_4.ForeColor = System.Drawing.Color.Black
		rbn1_5.ForeColor = System.Drawing.Color.Black
		rbn1_6.ForeColor = System.Drawing.Color.Black
		rbn1_5.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
	Private Sub rbn1_6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn1_6.CheckedChanged
		
		rbn1_1.ForeColor = System.Drawing.Color.Black
		rbn1_2.ForeColor = System.Drawing.Color.Black
		rbn1_3.ForeColor = System.Drawing.Color.Black
		rbn1_4.ForeColor = System.Drawing.Color.Black
		rbn1_5.ForeColor = System.Drawing.Color.Black
		rbn1_6.ForeColor = System.Drawing.Color.Black
		rbn1_6.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
	
	Private Sub rbn2_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn2_1.CheckedChanged
		
		' CheckedChanged fires on both check and uncheck, so moving from button 6 to button 1 runs
		' both sub期間指定 and sub通常指定.
		sub通常指定()
		
		rbn2_1.ForeColor = System.Drawing.Color.Black
		rbn2_2.ForeColor = System.Drawing.Color.Black
		rbn2_3.ForeColor = System.Drawing.Color.Black
		rbn2_4.ForeColor = System.Drawing.Color.Black
		rbn2_5.ForeColor = System.Drawing.Color.Black
		rbn2_6.ForeColor = System.Drawing.Color.Black
		rbn2_1.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
	Private Sub rbn2_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn2_2.CheckedChanged
		
		sub通常指定()
		
		rbn2_1.ForeColor = System.Drawing.Color.Black
		rbn2_2.ForeColor = System.Drawing.Color.Black
		rbn2_3.ForeColor = System.Drawing.Color.Black
		rbn2_4.ForeColor = System.Drawing.Color.Black
		rbn2_5.ForeColor = System.Drawing.Color.Black
		rbn2_6.ForeColor = System.Drawing.Color.Black
		rbn2_2.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
	Private Sub rbn2_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn2_3.CheckedChanged
		
		sub通常指定()
		
		rbn2_1.ForeColor = System.Drawing.Color.Black
		rbn2_2.ForeColor = System.Drawing.Color.Black
		rbn2_3.ForeColor = System.Drawing.Color.Black
		rbn2_4.ForeColor = System.Drawing.Color.Black
		rbn2_5.ForeColor = System.Drawing.Color.Black
		rbn2_6.ForeColor = System.Drawing.Color.Black
		rbn2_3.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
	Private Sub rbn2_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn2_4.CheckedChanged
		
		sub通常指定()
		
		rbn2_1.ForeColor = System.Drawing.Color.Black
		rbn2_2.ForeColor = System.Drawing.Color.Black
		rbn2_3.ForeColor = System.Drawing.Color.Black
		rbn2_4.ForeColor = System.Drawing.Color.Black
		rbn2_5.ForeColor = System.Drawing.Color.Black
		rbn2_6.ForeColor = System.Drawing.Color.Black
		rbn2_4.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
	Private Sub rbn2_5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn2_5.CheckedChanged
		
		sub通常指定()
		
		rbn2_1.ForeColor = System.Drawing.Color.Black
		rbn2_2.ForeColor = System.Drawing.Color.Black
		rbn2_3.ForeColor = System.Drawing.Color.Black
		rbn2_4.ForeColor = System.Drawing.Color.Black
		rbn2_5.ForeColor = System.Drawing.Color.Black
		rbn2_6.ForeColor = System.Drawing.Color.Black
		rbn2_5.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
	Private Sub rbn2_6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbn2_6.CheckedChanged
		
		' Only button 6 of this group selects sub期間指定; buttons 1 to 5 all call sub通常指定.
		sub期間指定()
		
		rbn2_1.ForeColor = System.Drawing.Color.Black
		rbn2_2.ForeColor = System.Drawing.Color.Black
		rbn2_3.ForeColor = System.Drawing.Color.Black
		rbn2_4.ForeColor = System.Drawing.Color.Black
		rbn2_5.ForeColor = System.Drawing.Color.Black
		rbn2_6.ForeColor = System.Drawing.Color.Black
		rbn2_6.ForeColor = System.Drawing.Color.Red
		
	End Sub
	
End Class
