' Lays out a range-entry form from shared definition arrays filled before this routine runs.
' Record 0 of gudt項目Data supplies the report title. Each record from index 1 onward drives one
' row: From/To text boxes, optional combo buttons, a から label, and name and note labels on a
' second line. A row is changed only when its record's mintFlag qualifies, and that record then
' sets the row's position, tab order, input length, caption, initial values and which optional
' controls appear. After the rows, two check box groups and two or three radio button groups are
' captioned, shown when flagged and always placed, each from its own array. Apart from
' gHeaderTitle, the routine writes only control properties.
Option Strict Off
Option Explicit On

Imports com.Fenvabex.Cls

Partial Public Class mFrm顧客範囲
	Inherits System.Windows.Forms.Form

	'*********************************************************************************
	'   処理概要：顧客指定画面の項目をセットする
	'     機能：ヘッダー情報から画面項目を取得しセットする
	'     備考：
	'*********************************************************************************
	Private Sub sub画面項目セット処理()

		'1:店舗
		'2:年月
		'3:日付
		'4:分類
		'5:部門
		'6:商品
		'7:得意先
		'8:誕生基準日
		'9:年齢
		'10:生年月日
		'11:地区
		'12:ランク
		'13:郵便
		'14:順位
		'15:金額

		Dim i, j, k, J1, J2 As Integer



		'帳票タイトルセット
		gHeaderTitle = RTrim(gudt項目Data(0).mstrMemo1)
		' mintMax_項目 / 2 is floating-point division, and CInt rounds halves to the even integer.
		' So 30 gives 15 passes, 29 gives 14 (14.5 rounds down) and 31 gives 16 (15.5 rounds up).
		' Every index in that range that matches a Case below must exist in gudt項目Data, or the
		' read throws.
		For i = 1 To CInt(mintMax_項目 / 2)

			' The record index equals the loop counter, so record n configures whichever row's C_
			' constant equals n; moving a record to another index changes which row it drives.
			J1 = i
			' Indexes that match no Case are skipped silently, and records above the loop bound
			' are never read here.
			Select Case i

				' Every row case follows one pattern: gate on mintFlag, copy caption, tab order
				' and input length, position the controls, clear the secondary labels, switch the
				' main controls on, then decide name/note visibility and initial text. A row whose
				' flag does not qualify is not touched at all, so its controls keep whatever state
				' they already had.
				Case C_店舗
					' Only flag 1 enables this row; unlike the C_商品, C_得意先 and C_郵便 rows, flag 2
					' is not accepted.
					If gudt項目Data(J1).mintFlag = 1 Then
						'項目名セット
						lbl店舗.Text = gudt項目Data(J1).mstrName

						'タブインデックスセット
						txt店舗From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						' The From box took tab slot mintIndex*2-1 and the To box takes
						' mintIndex*2, so mintIndex 3 gives slots 5 and 6, keeping each pair
						' together and From before To; both boxes share one TabStop value.
						txt店舗From.TabStop = gudt項目Data(J1).mintTabStop
						txt店舗To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt店舗To.TabStop = gudt項目Data(J1).mintTabStop

						' The same record value goes into NnsMaxByte and MaxLength on both boxes,
						' so all four limits for the pair always carry one number.
						txt店舗From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt店舗To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt店舗From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt店舗To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						' Caption, both text boxes, both combos and the から label share the
						' record's Y, keeping the row on one line.
						lbl店舗.Top = gudt項目Data(J1).mintPosY
						txt店舗From.Top = gudt項目Data(J1).mintPosY
						cbo店舗From.Top = gudt項目Data(J1).mintPosY
						lbl店舗から.Top = gudt項目Data(J1).mintPosY
						txt店舗To.Top = gudt項目Data(J1).mintPosY
						cbo店舗To.Top = gudt項目Data(J1).mintPosY

						' Horizontal placement is the record's X plus the fixed offsets C_Left_A
						' to C_Left_E, so moving a row only needs mintPosX. The second-line labels
						' reuse C_Left_A (From name, note) and C_Left_D (To name) to line up under
						' their boxes.
						lbl店舗.Left = gudt項目Data(J1).mintPosX
						txt店舗From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						cbo店舗From.Left = gudt項目Data(J1).mintPosX + C_Left_B
						lbl店舗から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt店舗To.Left = gudt項目Data(J1).mintPosX + C_Left_D
						cbo店舗To.Left = gudt項目Data(J1).mintPosX + C_Left_E

						' The second line sits 28 pixels below the first; with mintPosY 100 the
						' name and note labels land at Top 128.
						lbl店舗NmFrom.Top = gudt項目Data(J1).mintPosY + 28
						lbl店舗NmTo.Top = gudt項目Data(J1).mintPosY + 28
						lbl店舗Note.Top = gudt項目Data(J1).mintPosY + 28

						lbl店舗NmFrom.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl店舗NmTo.Left = gudt項目Data(J1).mintPosX + C_Left_D
						lbl店舗Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						' These labels start empty; only the note branch below puts text back, and
						' only into the note label.
						lbl店舗NmFrom.Text = ""
						lbl店舗NmTo.Text = ""
						lbl店舗Note.Text = ""

						' The caption, From box, From combo and From name label are shown before
						' any flag is examined, so the note branch below must hide the name label
						' again when a note is wanted.
						lbl店舗.Visible = True
						txt店舗From.Visible = True
						cbo店舗From.Visible = True
						lbl店舗NmFrom.Visible = True
						' mintNoteFlag picks one of three outcomes: 2 leaves the name labels as
						' they are, 1 shows the note text and hides both name labels, and any
						' other value shows the From name label plus the To name label when the
						' row is a range.
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする
							lbl店舗Note.Visible = True
							lbl店舗Note.Text = gudt項目Data(J1).mstrNoteContents

							'2008/08/05（ショートカットコード制限）参照画面の有無かかわらず、項目名は表示しない
							lbl店舗NmFrom.Visible = False
							lbl店舗NmTo.Visible = False

						Else
							' Without a note the From name label is shown, and the To name label
							' only for a range row; both still carry the empty text set above.
							lbl店舗NmFrom.Visible = True
							If gudt項目Data(J1).mintToTxtFlag = 1 Then
								lbl店舗NmTo.Visible = True
							End If
						End If
						' The To controls and the record's default values are used only when
						' gintIni処理店舗 is 99999 and the row is a range. In every other combination
						' the From box is filled from gintIni処理店舗 itself and the To controls are
						' not made visible here.
						If gintIni処理店舗 = 99999 And gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl店舗から.Visible = True
							txt店舗To.Visible = True
							cbo店舗To.Visible = True
							' Format "####0" prints plain digits with no padding but at least one
							' digit, so 0 gives "0" and 123 gives "123".
							txt店舗From.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
							txt店舗To.Text = Format(gudt項目Data(J1).mlngInitTo, "####0")
						Else
							' With gintIni処理店舗 equal to 99999 but mintToTxtFlag not 1, this still
							' writes "99999" into the From box and leaves it editable.
							txt店舗From.Text = Format(gintIni処理店舗, "####0")
							' Any other value locks the From box and its combo so the preset
							' cannot be changed. It also hides the To name label, even if the
							' no-note branch above had just shown it.
							If gintIni処理店舗 <> 99999 Then
								txt店舗From.Enabled = False
								cbo店舗From.Enabled = False
								lbl店舗NmTo.Visible = False
							End If
						End If
					End If

				' C_年月 row: flag 1 only, same layout as the C_店舗 row, but the From/To pair is
				' decided by mintToTxtFlag alone with no preset override.
				Case C_年月
					If gudt項目Data(J1).mintFlag = 1 Then
						lbl年月.Text = gudt項目Data(J1).mstrName
						txt年月From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt年月From.TabStop = gudt項目Data(J1).mintTabStop
						txt年月To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt年月To.TabStop = gudt項目Data(J1).mintTabStop
						txt年月From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt年月From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt年月To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt年月To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						lbl年月.Top = gudt項目Data(J1).mintPosY
						txt年月From.Top = gudt項目Data(J1).mintPosY
						cbo年月From.Top = gudt項目Data(J1).mintPosY
						lbl年月から.Top = gudt項目Data(J1).mintPosY
						txt年月To.Top = gudt項目Data(J1).mintPosY
						cbo年月To.Top = gudt項目Data(J1).mintPosY

						lbl年月.Left = gudt項目Data(J1).mintPosX
						txt年月From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						cbo年月From.Left = gudt項目Data(J1).mintPosX + C_Left_B
						lbl年月から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt年月To.Left = gudt項目Data(J1).mintPosX + C_Left_D
						cbo年月To.Left = gudt項目Data(J1).mintPosX + C_Left_E

						lbl年月NmFrom.Top = gudt項目Data(J1).mintPosY + 28
						lbl年月NmTo.Top = gudt項目Data(J1).mintPosY + 28
						lbl年月Note.Top = gudt項目Data(J1).mintPosY + 28

						lbl年月NmFrom.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl年月NmTo.Left = gudt項目Data(J1).mintPosX + C_Left_D
						lbl年月Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl年月NmFrom.Text = ""
						lbl年月NmTo.Text = ""
						lbl年月Note.Text = ""

						lbl年月.Visible = True
						txt年月From.Visible = True
						cbo年月From.Visible = True
						' For a range both boxes are shown and filled; otherwise only From is
						' filled and the から label, To box and To combo keep their current state.
						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl年月から.Visible = True
							txt年月To.Visible = True
							cbo年月To.Visible = True
							' Format "0000/00" zero-pads to six digits and puts a literal slash
							' before the last two, so 1234 becomes "0012/34".
							txt年月From.Text = Format(gudt項目Data(J1).mlngInitFrom, "0000/00")
							txt年月To.Text = Format(gudt項目Data(J1).mlngInitTo, "0000/00")
						Else
							txt年月From.Text = Format(gudt項目Data(J1).mlngInitFrom, "0000/00")
						End If
						' For flag 1 the note text and visibility are set and the From name label
						' hidden before the three-way test below runs.
						If gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする
							lbl年月Note.Visible = True
							lbl年月Note.Text = gudt項目Data(J1).mstrNoteContents
							lbl年月NmFrom.Visible = False

						End If
						' Same three-way note rule as the C_店舗 row.
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl年月Note.Visible = True
							lbl年月Note.Text = gudt項目Data(J1).mstrNoteContents
							'2008/08/05（ショートカットコード制限）参照画面の有無かかわらず、項目名は表示しない
							lbl年月NmFrom.Visible = False
							lbl年月NmTo.Visible = False
						Else
							lbl年月NmFrom.Visible = True
							If gudt項目Data(J1).mintToTxtFlag = 1 Then
								lbl年月NmTo.Visible = True
							End If
						End If
					End If


				' C_日付 row: same as the C_年月 row except for the eight-digit display format.
				Case C_日付
					If gudt項目Data(J1).mintFlag = 1 Then
						lbl日付.Text = gudt項目Data(J1).mstrName
						txt日付From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt日付From.TabStop = gudt項目Data(J1).mintTabStop
						txt日付To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt日付To.TabStop = gudt項目Data(J1).mintTabStop
						txt日付From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt日付From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt日付To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt日付To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						lbl日付.Top = gudt項目Data(J1).mintPosY
						txt日付From.Top = gudt項目Data(J1).mintPosY
						cbo日付From.Top = gudt項目Data(J1).mintPosY
						lbl日付から.Top = gudt項目Data(J1).mintPosY
						txt日付To.Top = gudt項目Data(J1).mintPosY
						cbo日付To.Top = gudt項目Data(J1).mintPosY

						lbl日付.Left = gudt項目Data(J1).mintPosX
						txt日付From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						cbo日付From.Left = gudt項目Data(J1).mintPosX + C_Left_B
						lbl日付から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt日付To.Left = gudt項目Data(J1).mintPosX + C_Left_D
						cbo日付To.Left = gudt項目Data(J1).mintPosX + C_Left_E

						lbl日付NmFrom.Top = gudt項目Data(J1).mintPosY + 28
						lbl日付NmTo.Top = gudt項目Data(J1).mintPosY + 28
						lbl日付Note.Top = gudt項目Data(J1).mintPosY + 28

						lbl日付NmFrom.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl日付NmTo.Left = gudt項目Data(J1).mintPosX + C_Left_D
						lbl日付Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl日付NmFrom.Text = ""
						lbl日付NmTo.Text = ""
						lbl日付Note.Text = ""

						lbl日付.Visible = True
						txt日付From.Visible = True
						cbo日付From.Visible = True
						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl日付から.Visible = True
							txt日付To.Visible = True
							cbo日付To.Visible = True
							' Format "0000/00/00" zero-pads to eight digits with slashes before
							' the last four and last two, so 12345678 becomes "1234/56/78" and 0
							' becomes "0000/00/00".
							txt日付From.Text = Format(gudt項目Data(J1).mlngInitFrom, "0000/00/00")
							txt日付To.Text = Format(gudt項目Data(J1).mlngInitTo, "0000/00/00")
						Else
							txt日付From.Text = Format(gudt項目Data(J1).mlngInitFrom, "0000/00/00")
						End If
						If gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする
							lbl日付Note.Visible = True
							lbl日付Note.Text = gudt項目Data(J1).mstrNoteContents
							lbl日付NmFrom.Visible = False
						End If


						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl日付Note.Visible = True
							lbl日付Note.Text = gudt項目Data(J1).mstrNoteContents
							'2008/08/05（ショートカットコード制限）参照画面の有無かかわらず、項目名は表示しない
							lbl日付NmFrom.Visible = False
							lbl日付NmTo.Visible = False
						Else

							lbl日付NmFrom.Visible = True
							If gudt項目Data(J1).mintToTxtFlag = 1 Then
								lbl日付NmTo.Visible = True
							End If
						End If
					End If


				' C_分類 row: flag 1 only, same layout as the C_年月 row, with plain-digit initial
				' values.
				Case C_分類
					If gudt項目Data(J1).mintFlag = 1 Then
						lbl分類.Text = gudt項目Data(J1).mstrName
						txt分類From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt分類From.TabStop = gudt項目Data(J1).mintTabStop
						txt分類To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt分類To.TabStop = gudt項目Data(J1).mintTabStop
						txt分類From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt分類To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt分類From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt分類To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						lbl分類.Top = gudt項目Data(J1).mintPosY
						txt分類From.Top = gudt項目Data(J1).mintPosY
						cbo分類From.Top = gudt項目Data(J1).mintPosY
						lbl分類から.Top = gudt項目Data(J1).mintPosY
						txt分類To.Top = gudt項目Data(J1).mintPosY
						cbo分類To.Top = gudt項目Data(J1).mintPosY

						lbl分類.Left = gudt項目Data(J1).mintPosX
						txt分類From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						cbo分類From.Left = gudt項目Data(J1).mintPosX + C_Left_B
						lbl分類から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt分類To.Left = gudt項目Data(J1).mintPosX + C_Left_D
						cbo分類To.Left = gudt項目Data(J1).mintPosX + C_Left_E

						lbl分類NmFrom.Top = gudt項目Data(J1).mintPosY + 28
						lbl分類NmTo.Top = gudt項目Data(J1).mintPosY + 28
						lbl分類Note.Top = gudt項目Data(J1).mintPosY + 28

						lbl分類NmFrom.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl分類NmTo.Left = gudt項目Data(J1).mintPosX + C_Left_D
						lbl分類Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl分類NmFrom.Text = ""
						lbl分類NmTo.Text = ""
						lbl分類Note.Text = ""

						lbl分類.Visible = True
						txt分類From.Visible = True
						cbo分類From.Visible = True
						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl分類から.Visible = True
							txt分類To.Visible = True
							cbo分類To.Visible = True
							' Format "###0" gives plain digits with at least one digit, so 7 stays
							' "7"; a value wider than four digits still prints in full.
							txt分類From.Text = Format(gudt項目Data(J1).mlngInitFrom, "###0")
							txt分類To.Text = Format(gudt項目Data(J1).mlngInitTo, "###0")
						Else
							txt分類From.Text = Format(gudt項目Data(J1).mlngInitFrom, "###0")
						End If

						' Note flag 1 shows the note and hides both name labels, as in the C_店舗,
						' C_年月 and C_日付 rows.
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする
							lbl分類Note.Visible = True
							lbl分類Note.Text = gudt項目Data(J1).mstrNoteContents
							lbl分類NmFrom.Visible = False
							lbl分類NmTo.Visible = False
						Else
							lbl分類NmFrom.Visible = True
							If gudt項目Data(J1).mintToTxtFlag = 1 Then
								lbl分類NmTo.Visible = True
							End If
						End If
					End If

				' C_部門 row: same as the C_分類 row except for the note handling below.
				Case C_部門
					If gudt項目Data(J1).mintFlag = 1 Then
						lbl部門.Text = gudt項目Data(J1).mstrName
						txt部門From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt部門From.TabStop = gudt項目Data(J1).mintTabStop
						txt部門To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt部門To.TabStop = gudt項目Data(J1).mintTabStop
						txt部門From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt部門To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt部門From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt部門To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						lbl部門.Top = gudt項目Data(J1).mintPosY
						txt部門From.Top = gudt項目Data(J1).mintPosY
						cbo部門From.Top = gudt項目Data(J1).mintPosY
						lbl部門から.Top = gudt項目Data(J1).mintPosY
						txt部門To.Top = gudt項目Data(J1).mintPosY
						cbo部門To.Top = gudt項目Data(J1).mintPosY

						lbl部門.Left = gudt項目Data(J1).mintPosX
						txt部門From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						cbo部門From.Left = gudt項目Data(J1).mintPosX + C_Left_B
						lbl部門から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt部門To.Left = gudt項目Data(J1).mintPosX + C_Left_D
						cbo部門To.Left = gudt項目Data(J1).mintPosX + C_Left_E

						lbl部門NmFrom.Top = gudt項目Data(J1).mintPosY + 28
						lbl部門NmTo.Top = gudt項目Data(J1).mintPosY + 28
						lbl部門Note.Top = gudt項目Data(J1).mintPosY + 28

						lbl部門NmFrom.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl部門NmTo.Left = gudt項目Data(J1).mintPosX + C_Left_D
						lbl部門Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl部門NmFrom.Text = ""
						lbl部門NmTo.Text = ""
						lbl部門Note.Text = ""

						lbl部門.Visible = True
						txt部門From.Visible = True
						cbo部門From.Visible = True
						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl部門から.Visible = True
							txt部門To.Visible = True
							cbo部門To.Visible = True
							txt部門From.Text = Format(gudt項目Data(J1).mlngInitFrom, "###0")
							txt部門To.Text = Format(gudt項目Data(J1).mlngInitTo, "###0")
						Else
							txt部門From.Text = Format(gudt項目Data(J1).mlngInitFrom, "###0")
						End If
						' Here note flag 1 shows the note but leaves the name labels' visibility
						' untouched, unlike the rows above; the C_商品, C_得意先 and C_郵便 rows do the
						' same.
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl部門Note.Visible = True
							lbl部門Note.Text = gudt項目Data(J1).mstrNoteContents

						Else
							lbl部門NmFrom.Visible = True
							If gudt項目Data(J1).mintToTxtFlag = 1 Then
								lbl部門NmTo.Visible = True
							End If
						End If
					End If

				' This row accepts flag 1 or 2. Both lay the row out identically, and flag 2
				' additionally reveals the combo next to each visible text box.
				Case C_商品
					If gudt項目Data(J1).mintFlag = 1 Or gudt項目Data(J1).mintFlag = 2 Then
						lbl商品.Text = gudt項目Data(J1).mstrName
						txt商品From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt商品From.TabStop = gudt項目Data(J1).mintTabStop
						txt商品To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt商品To.TabStop = gudt項目Data(J1).mintTabStop
						txt商品From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt商品To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt商品From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt商品To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						lbl商品.Top = gudt項目Data(J1).mintPosY
						txt商品From.Top = gudt項目Data(J1).mintPosY
						cbo商品From.Top = gudt項目Data(J1).mintPosY
						lbl商品から.Top = gudt項目Data(J1).mintPosY
						txt商品To.Top = gudt項目Data(J1).mintPosY
						cbo商品To.Top = gudt項目Data(J1).mintPosY

						lbl商品.Left = gudt項目Data(J1).mintPosX
						txt商品From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						cbo商品From.Left = gudt項目Data(J1).mintPosX + C_Left_B
						lbl商品から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt商品To.Left = gudt項目Data(J1).mintPosX + C_Left_D
						cbo商品To.Left = gudt項目Data(J1).mintPosX + C_Left_E

						lbl商品NmFrom.Top = gudt項目Data(J1).mintPosY + 28
						lbl商品NmTo.Top = gudt項目Data(J1).mintPosY + 28
						lbl商品Note.Top = gudt項目Data(J1).mintPosY + 28

						lbl商品NmFrom.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl商品NmTo.Left = gudt項目Data(J1).mintPosX + C_Left_D
						lbl商品Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl商品NmFrom.Text = ""
						lbl商品NmTo.Text = ""
						lbl商品Note.Text = ""

						lbl商品.Visible = True
						txt商品From.Visible = True
						'**********************************************
						If gudt項目Data(J1).mintFlag = 2 Then
							cbo商品From.Visible = True
						End If
						'**********************************************
						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							' The To combo follows the same flag-2 rule, so a flag-1 range row
							' shows text boxes only.
							lbl商品から.Visible = True
							txt商品To.Visible = True
							'**********************************************
							If gudt項目Data(J1).mintFlag = 2 Then
								cbo商品To.Visible = True
							End If
							'**********************************************
							txt商品From.Text = Format(gudt項目Data(J1).mlngInitFrom, "############0")
							txt商品To.Text = Format(gudt項目Data(J1).mlngInitTo, "############0")
						Else
							' Format "############0" gives plain digits with no padding and at
							' least one digit; both range ends use it.
							txt商品From.Text = Format(gudt項目Data(J1).mlngInitFrom, "############0")
						End If
						' Same note handling as the C_部門 row.
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl商品Note.Visible = True
							lbl商品Note.Text = gudt項目Data(J1).mstrNoteContents
						Else
							lbl商品NmFrom.Visible = True
							If gudt項目Data(J1).mintToTxtFlag = 1 Then
								lbl商品NmTo.Visible = True
							End If
						End If
					End If

				' C_得意先 row: same rules as the C_商品 row, including flag 2 revealing the combos.
				Case C_得意先
					'********************************************************************
					If gudt項目Data(J1).mintFlag = 1 Or gudt項目Data(J1).mintFlag = 2 Then
						'********************************************************************
						lbl得意先.Text = gudt項目Data(J1).mstrName
						txt得意先From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt得意先From.TabStop = gudt項目Data(J1).mintTabStop
						txt得意先To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt得意先To.TabStop = gudt項目Data(J1).mintTabStop
						txt得意先From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt得意先To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt得意先From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt得意先To.MaxLength = gudt項目Data(J1).mintNnsMaxByte


						lbl得意先.Top = gudt項目Data(J1).mintPosY
						txt得意先From.Top = gudt項目Data(J1).mintPosY
						cbo得意先From.Top = gudt項目Data(J1).mintPosY
						lbl得意先から.Top = gudt項目Data(J1).mintPosY
						txt得意先To.Top = gudt項目Data(J1).mintPosY
						cbo得意先to.Top = gudt項目Data(J1).mintPosY

						lbl得意先.Left = gudt項目Data(J1).mintPosX
						txt得意先From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						cbo得意先From.Left = gudt項目Data(J1).mintPosX + C_Left_B
						lbl得意先から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt得意先To.Left = gudt項目Data(J1).mintPosX + C_Left_D
						cbo得意先to.Left = gudt項目Data(J1).mintPosX + C_Left_E

						lbl得意先NmFrom.Top = gudt項目Data(J1).mintPosY + 28
						lbl得意先NmTo.Top = gudt項目Data(J1).mintPosY + 28
						lbl得意先Note.Top = gudt項目Data(J1).mintPosY + 28

						lbl得意先NmFrom.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl得意先NmTo.Left = gudt項目Data(J1).mintPosX + C_Left_D
						lbl得意先Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl得意先NmFrom.Text = ""
						lbl得意先NmTo.Text = ""
						lbl得意先Note.Text = ""

						lbl得意先.Visible = True
						txt得意先From.Visible = True
						'**********************************************
						If gudt項目Data(J1).mintFlag = 2 Then
							cbo得意先From.Visible = True
						End If
						'**********************************************
						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl得意先から.Visible = True
							txt得意先To.Visible = True
							'**********************************************
							If gudt項目Data(J1).mintFlag = 2 Then
								cbo得意先to.Visible = True
							End If
							'**********************************************
							txt得意先From.Text = Format(gudt項目Data(J1).mlngInitFrom, "############0")
							' Because the format ends in 0, an initial value of 0 shows as "0"
							' rather than blank.
							txt得意先To.Text = Format(gudt項目Data(J1).mlngInitTo, "############0")
						Else
							txt得意先From.Text = Format(gudt項目Data(J1).mlngInitFrom, "############0")
						End If
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl得意先Note.Visible = True
							lbl得意先Note.Text = gudt項目Data(J1).mstrNoteContents

						Else
							lbl得意先NmFrom.Visible = True
							If gudt項目Data(J1).mintToTxtFlag = 1 Then
								lbl得意先NmTo.Visible = True
							End If
						End If
					End If

				' C_郵便 row: same flag-1-or-2 rules as the C_商品 row, with a hyphenated display
				' format.
				Case C_郵便

					If gudt項目Data(J1).mintFlag = 1 Or gudt項目Data(J1).mintFlag = 2 Then
						lbl郵便.Text = gudt項目Data(J1).mstrName
						txt郵便From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt郵便From.TabStop = gudt項目Data(J1).mintTabStop
						txt郵便To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt郵便To.TabStop = gudt項目Data(J1).mintTabStop
						txt郵便From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt郵便To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt郵便From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt郵便To.MaxLength = gudt項目Data(J1).mintNnsMaxByte


						lbl郵便.Top = gudt項目Data(J1).mintPosY
						txt郵便From.Top = gudt項目Data(J1).mintPosY
						cbo郵便From.Top = gudt項目Data(J1).mintPosY
						lbl郵便から.Top = gudt項目Data(J1).mintPosY
						txt郵便To.Top = gudt項目Data(J1).mintPosY
						cbo郵便To.Top = gudt項目Data(J1).mintPosY

						lbl郵便.Left = gudt項目Data(J1).mintPosX
						txt郵便From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						cbo郵便From.Left = gudt項目Data(J1).mintPosX + C_Left_B
						lbl郵便から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt郵便To.Left = gudt項目Data(J1).mintPosX + C_Left_D
						cbo郵便To.Left = gudt項目Data(J1).mintPosX + C_Left_E

						lbl郵便NmFrom.Top = gudt項目Data(J1).mintPosY + 28
						lbl郵便NmTo.Top = gudt項目Data(J1).mintPosY + 28
						lbl郵便Note.Top = gudt項目Data(J1).mintPosY + 28

						lbl郵便NmFrom.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl郵便NmTo.Left = gudt項目Data(J1).mintPosX + C_Left_D
						lbl郵便Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl郵便NmFrom.Text = ""
						lbl郵便NmTo.Text = ""
						lbl郵便Note.Text = ""

						lbl郵便.Visible = True
						txt郵便From.Visible = True
						'**********************************************
						If gudt項目Data(J1).mintFlag = 2 Then
							cbo郵便From.Visible = True
						End If
						'**********************************************
						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl郵便から.Visible = True
							txt郵便To.Visible = True
							'**********************************************
							If gudt項目Data(J1).mintFlag = 2 Then
								cbo郵便To.Visible = True
							End If
							'**********************************************
							txt郵便From.Text = Format(gudt項目Data(J1).mlngInitFrom, "###-#0")
							' Format "###-#0" puts the last two digits after a literal hyphen and
							' the rest before it, so 12345 becomes "123-45".
							txt郵便To.Text = Format(gudt項目Data(J1).mlngInitTo, "###-#0")
						Else
							txt郵便From.Text = Format(gudt項目Data(J1).mlngInitFrom, "###-#0")
						End If
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl郵便Note.Visible = True
							lbl郵便Note.Text = gudt項目Data(J1).mstrNoteContents

						Else
							lbl郵便NmFrom.Visible = True
							If gudt項目Data(J1).mintToTxtFlag = 1 Then
								lbl郵便NmTo.Visible = True
							End If
						End If
					End If


					'画面下段

				Case C_誕生基準日
					' C_誕生基準日 row: only the caption, From combo, both text boxes and the note
					' label are positioned. It has no から label, To combo or name labels.
					If gudt項目Data(J1).mintFlag = 1 Then
						lbl誕生基準日.Text = gudt項目Data(J1).mstrName
						txt誕生基準日From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt誕生基準日From.TabStop = gudt項目Data(J1).mintTabStop
						txt誕生基準日To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt誕生基準日To.TabStop = gudt項目Data(J1).mintTabStop
						txt誕生基準日From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt誕生基準日To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt誕生基準日From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt誕生基準日To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						'順下の変更位置調整

						lbl誕生基準日.Top = gudt項目Data(J1).mintPosY
						cbo誕生基準日From.Top = gudt項目Data(J1).mintPosY
						txt誕生基準日From.Top = gudt項目Data(J1).mintPosY
						txt誕生基準日To.Top = gudt項目Data(J1).mintPosY

						lbl誕生基準日.Left = gudt項目Data(J1).mintPosX
						txt誕生基準日From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						cbo誕生基準日From.Left = gudt項目Data(J1).mintPosX + C_Left_B
						txt誕生基準日To.Left = gudt項目Data(J1).mintPosX + C_Left_D

						lbl誕生基準日Note.Top = gudt項目Data(J1).mintPosY + 28
						lbl誕生基準日Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl誕生基準日Note.Text = ""

						lbl誕生基準日.Visible = True

						txt誕生基準日From.Visible = True
						' The From combo is shown for flag 1 here, with no flag-2 check like the
						' C_商品 row's.
						cbo誕生基準日From.Visible = True

						' The To box's visibility is not set in this routine, so whether it shows
						' depends on its existing state; both ends use the eight-digit slash
						' format.
						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							txt誕生基準日From.Text = Format(gudt項目Data(J1).mlngInitFrom, "0000/00/00")
							txt誕生基準日To.Text = Format(gudt項目Data(J1).mlngInitTo, "0000/00/00")
						Else
							txt誕生基準日From.Text = Format(gudt項目Data(J1).mlngInitFrom, "0000/00/00")
						End If
						' Note flag 1 shows the note label; any other value leaves the labels as
						' they are, since this row has no name labels.
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl誕生基準日Note.Visible = True
							lbl誕生基準日Note.Text = gudt項目Data(J1).mstrNoteContents
						ElseIf gudt項目Data(J1).mintToTxtFlag = 1 Then
							'範囲
						End If
					End If


				' C_年齢 row: no combo buttons; the から label and To box are shown only for a range.
				Case C_年齢
					If gudt項目Data(J1).mintFlag = 1 Then
						lbl年齢.Text = gudt項目Data(J1).mstrName
						txt年齢From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt年齢From.TabStop = gudt項目Data(J1).mintTabStop
						txt年齢To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt年齢To.TabStop = gudt項目Data(J1).mintTabStop
						txt年齢From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt年齢To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt年齢From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt年齢To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						'順下の変更位置調整

						lbl年齢.Top = gudt項目Data(J1).mintPosY
						txt年齢From.Top = gudt項目Data(J1).mintPosY
						lbl年齢から.Top = gudt項目Data(J1).mintPosY
						txt年齢To.Top = gudt項目Data(J1).mintPosY

						lbl年齢.Left = gudt項目Data(J1).mintPosX
						txt年齢From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl年齢から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt年齢To.Left = gudt項目Data(J1).mintPosX + C_Left_D

						lbl年齢Note.Top = gudt項目Data(J1).mintPosY + 28
						lbl年齢Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl年齢Note.Text = ""

						lbl年齢.Visible = True

						txt年齢From.Visible = True


						' For a single-value row only From gets initial text, and the から label and
						' To box keep their current state.
						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl年齢から.Visible = True
							txt年齢To.Visible = True

							' Both ends use "####0", so initial values appear as plain digits with
							' at least one digit.
							txt年齢From.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
							txt年齢To.Text = Format(gudt項目Data(J1).mlngInitTo, "####0")
						Else
							txt年齢From.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
						End If
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl年齢Note.Visible = True
							lbl年齢Note.Text = gudt項目Data(J1).mstrNoteContents
						ElseIf gudt項目Data(J1).mintToTxtFlag = 1 Then
							'範囲
						End If
					End If


				' C_生年月日 row: has combos at both ends and shows them for flag 1 without a flag-2
				' check.
				Case C_生年月日
					If gudt項目Data(J1).mintFlag = 1 Then
						lbl生年月日.Text = gudt項目Data(J1).mstrName
						txt生年月日From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt生年月日From.TabStop = gudt項目Data(J1).mintTabStop
						txt生年月日To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt生年月日To.TabStop = gudt項目Data(J1).mintTabStop
						txt生年月日From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt生年月日To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt生年月日From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt生年月日To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						'順下の変更位置調整

						lbl生年月日.Top = gudt項目Data(J1).mintPosY
						txt生年月日From.Top = gudt項目Data(J1).mintPosY
						cbo生年月日From.Top = gudt項目Data(J1).mintPosY
						lbl生年月日から.Top = gudt項目Data(J1).mintPosY
						txt生年月日To.Top = gudt項目Data(J1).mintPosY
						cbo生年月日To.Top = gudt項目Data(J1).mintPosY

						lbl生年月日.Left = gudt項目Data(J1).mintPosX
						txt生年月日From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						cbo生年月日From.Left = gudt項目Data(J1).mintPosX + C_Left_B
						lbl生年月日から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt生年月日To.Left = gudt項目Data(J1).mintPosX + C_Left_D
						cbo生年月日To.Left = gudt項目Data(J1).mintPosX + C_Left_E

						lbl生年月日Note.Top = gudt項目Data(J1).mintPosY + 28
						lbl生年月日Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl生年月日Note.Text = ""

						lbl生年月日.Visible = True
						txt生年月日From.Visible = True
						cbo生年月日From.Visible = True
						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl生年月日から.Visible = True
							txt生年月日To.Visible = True
							cbo生年月日To.Visible = True
							' Unlike the C_日付 and C_誕生基準日 rows it uses "####0", so 12345678 shows
							' as "12345678" with no slashes.
							txt生年月日From.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
							txt生年月日To.Text = Format(gudt項目Data(J1).mlngInitTo, "####0")
						Else
							txt生年月日From.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
						End If
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl生年月日Note.Visible = True
							lbl生年月日Note.Text = gudt項目Data(J1).mstrNoteContents
						ElseIf gudt項目Data(J1).mintToTxtFlag = 1 Then
							'範囲
						End If
					End If


				' C_地区 row: same layout and rules as the C_年齢 row.
				Case C_地区
					If gudt項目Data(J1).mintFlag = 1 Then
						lbl地区.Text = gudt項目Data(J1).mstrName
						txt地区From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt地区From.TabStop = gudt項目Data(J1).mintTabStop
						txt地区To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt地区To.TabStop = gudt項目Data(J1).mintTabStop
						txt地区From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt地区To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt地区From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt地区To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						'順下の変更位置調整

						lbl地区.Top = gudt項目Data(J1).mintPosY
						txt地区From.Top = gudt項目Data(J1).mintPosY
						lbl地区から.Top = gudt項目Data(J1).mintPosY
						txt地区To.Top = gudt項目Data(J1).mintPosY

						lbl地区.Left = gudt項目Data(J1).mintPosX
						txt地区From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl地区から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt地区To.Left = gudt項目Data(J1).mintPosX + C_Left_D

						lbl地区Note.Top = gudt項目Data(J1).mintPosY + 28
						lbl地区Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl地区Note.Text = ""

						lbl地区.Visible = True

						txt地区From.Visible = True

						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl地区から.Visible = True
							txt地区To.Visible = True
							txt地区From.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
							txt地区To.Text = Format(gudt項目Data(J1).mlngInitTo, "####0")
						Else
							txt地区From.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
						End If
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl地区Note.Visible = True
							lbl地区Note.Text = gudt項目Data(J1).mstrNoteContents
						ElseIf gudt項目Data(J1).mintToTxtFlag = 1 Then
							'範囲
						End If
					End If


				' C_ランク row: same layout and rules as the C_年齢 row.
				Case C_ランク
					If gudt項目Data(J1).mintFlag = 1 Then
						lblランク.Text = gudt項目Data(J1).mstrName
						txtランクFrom.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txtランクFrom.TabStop = gudt項目Data(J1).mintTabStop
						txtランクto.TabIndex = gudt項目Data(J1).mintIndex * 2
						txtランクto.TabStop = gudt項目Data(J1).mintTabStop
						txtランクFrom.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txtランクto.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txtランクFrom.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txtランクto.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						'順下の変更位置調整

						lblランク.Top = gudt項目Data(J1).mintPosY
						txtランクFrom.Top = gudt項目Data(J1).mintPosY
						lblランクから.Top = gudt項目Data(J1).mintPosY
						txtランクto.Top = gudt項目Data(J1).mintPosY

						lblランク.Left = gudt項目Data(J1).mintPosX
						txtランクFrom.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lblランクから.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txtランクto.Left = gudt項目Data(J1).mintPosX + C_Left_D

						lblランクNote.Top = gudt項目Data(J1).mintPosY + 28
						lblランクNote.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lblランクNote.Text = ""

						lblランク.Visible = True

						txtランクFrom.Visible = True

						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lblランクから.Visible = True
							txtランクto.Visible = True

							txtランクFrom.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
							txtランクto.Text = Format(gudt項目Data(J1).mlngInitTo, "####0")
						Else
							txtランクFrom.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
						End If
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lblランクNote.Visible = True
							lblランクNote.Text = gudt項目Data(J1).mstrNoteContents
						ElseIf gudt項目Data(J1).mintToTxtFlag = 1 Then
							'範囲
						End If
					End If


				' C_順位 row: same layout and rules as the C_年齢 row.
				Case C_順位
					If gudt項目Data(J1).mintFlag = 1 Then
						lbl順位.Text = gudt項目Data(J1).mstrName
						txt順位From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt順位From.TabStop = gudt項目Data(J1).mintTabStop
						txt順位To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt順位To.TabStop = gudt項目Data(J1).mintTabStop
						txt順位From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt順位To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt順位From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt順位To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						'順下の変更位置調整

						lbl順位.Top = gudt項目Data(J1).mintPosY
						txt順位From.Top = gudt項目Data(J1).mintPosY
						lbl順位から.Top = gudt項目Data(J1).mintPosY
						txt順位To.Top = gudt項目Data(J1).mintPosY

						lbl順位.Left = gudt項目Data(J1).mintPosX
						txt順位From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl順位から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt順位To.Left = gudt項目Data(J1).mintPosX + C_Left_D

						lbl順位Note.Top = gudt項目Data(J1).mintPosY + 28
						lbl順位Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl順位Note.Text = ""

						lbl順位.Visible = True

						txt順位From.Visible = True

						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl順位から.Visible = True
							txt順位To.Visible = True
							txt順位From.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
							txt順位To.Text = Format(gudt項目Data(J1).mlngInitTo, "####0")
						Else
							txt順位From.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
						End If
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl順位Note.Visible = True
							lbl順位Note.Text = gudt項目Data(J1).mstrNoteContents
						ElseIf gudt項目Data(J1).mintToTxtFlag = 1 Then
							'範囲
						End If
					End If


				' C_金額 row: flag 1 only, same layout and rules as the C_年齢 row.
				Case C_金額
					If gudt項目Data(J1).mintFlag = 1 Then    'Mod 2013/01/07
						lbl金額.Text = gudt項目Data(J1).mstrName
						txt金額From.TabIndex = gudt項目Data(J1).mintIndex * 2 - 1
						txt金額From.TabStop = gudt項目Data(J1).mintTabStop
						txt金額To.TabIndex = gudt項目Data(J1).mintIndex * 2
						txt金額To.TabStop = gudt項目Data(J1).mintTabStop
						txt金額From.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt金額To.NnsMaxByte = gudt項目Data(J1).mintNnsMaxByte
						txt金額From.MaxLength = gudt項目Data(J1).mintNnsMaxByte
						txt金額To.MaxLength = gudt項目Data(J1).mintNnsMaxByte

						'順下の変更位置調整

						lbl金額.Top = gudt項目Data(J1).mintPosY
						txt金額From.Top = gudt項目Data(J1).mintPosY
						lbl金額から.Top = gudt項目Data(J1).mintPosY
						txt金額To.Top = gudt項目Data(J1).mintPosY

						lbl金額.Left = gudt項目Data(J1).mintPosX
						txt金額From.Left = gudt項目Data(J1).mintPosX + C_Left_A
						lbl金額から.Left = gudt項目Data(J1).mintPosX + C_Left_C
						txt金額To.Left = gudt項目Data(J1).mintPosX + C_Left_D

						lbl金額Note.Top = gudt項目Data(J1).mintPosY + 28
						lbl金額Note.Left = gudt項目Data(J1).mintPosX + C_Left_A

						lbl金額Note.Text = ""

						lbl金額.Visible = True

						txt金額From.Visible = True

						If gudt項目Data(J1).mintToTxtFlag = 1 Then
							lbl金額から.Visible = True
							txt金額To.Visible = True

							txt金額From.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
							txt金額To.Text = Format(gudt項目Data(J1).mlngInitTo, "####0")
						Else
							txt金額From.Text = Format(gudt項目Data(J1).mlngInitFrom, "####0")
						End If
						If gudt項目Data(J1).mintNoteFlag = 2 Then
						ElseIf gudt項目Data(J1).mintNoteFlag = 1 Then		'メモの内容をセットする

							lbl金額Note.Visible = True
							lbl金額Note.Text = gudt項目Data(J1).mstrNoteContents
						ElseIf gudt項目Data(J1).mintToTxtFlag = 1 Then
							'範囲
						End If
					End If


			End Select
		Next

		' j1 is the same variable as J1, because Visual Basic names are case-insensitive; the
		' one-pass loop just binds it to index 1, the first check box group record.
		For j1 = 1 To 1
			'画面帳票タイプチェックボックスの項目のセット
			If gudtチェックボックス項目Data(j1).mintFlag = 1 Then

				' The group box is shown and enabled only for flag 1; otherwise its caption and
				' check boxes are left unchanged.
				gbox_chk_1.Visible = True
				' Enabled is set together with Visible so the group and its boxes accept input.
				gbox_chk_1.Enabled = True

				gbox_chk_1.Text = gudtチェックボックス項目Data(j1).mstrGbxNm

				' Each of the six boxes is shown, captioned and placed only when its own flag is
				' True; a box whose flag is False keeps its existing state.
				If gudtチェックボックス項目Data(j1).mblnchkNm1Flag = True Then
					chk1_1.Visible = True
					chk1_1.Text = gudtチェックボックス項目Data(j1).mstrchkNm1
					chk1_1.Top = gudtチェックボックス項目Data(j1).mintchkNm1_Y
					chk1_1.Left = gudtチェックボックス項目Data(j1).mintchkNm1_X
				End If

				If gudtチェックボックス項目Data(j1).mblnchkNm2Flag = True Then

					chk1_2.Visible = True
					chk1_2.Text = gudtチェックボックス項目Data(j1).mstrchkNm2
					chk1_2.Top = gudtチェックボックス項目Data(j1).mintchkNm2_Y
					chk1_2.Left = gudtチェックボックス項目Data(j1).mintchkNm2_X
				End If

				If gudtチェックボックス項目Data(j1).mblnchkNm3Flag = True Then
					chk1_3.Visible = True
					chk1_3.Text = gudtチェックボックス項目Data(j1).mstrchkNm3
					chk1_3.Top = gudtチェックボックス項目Data(j1).mintchkNm3_Y
					chk1_3.Left = gudtチェックボックス項目Data(j1).mintchkNm3_X
				End If

				If gudtチェックボックス項目Data(j1).mblnchkNm4Flag = True Then
					chk1_4.Visible = True
					chk1_4.Text = gudtチェックボックス項目Data(j1).mstrchkNm4
					chk1_4.Top = gudtチェックボックス項目Data(j1).mintchkNm4_Y
					chk1_4.Left = gudtチェックボックス項目Data(j1).mintchkNm4_X
				End If

				If gudtチェックボックス項目Data(j1).mblnchkNm5Flag = True Then
					chk1_5.Visible = True
					chk1_5.Text = gudtチェックボックス項目Data(j1).mstrchkNm5
					chk1_5.Top = gudtチェックボックス項目Data(j1).mintchkNm5_Y
					chk1_5.Left = gudtチェックボックス項目Data(j1).mintchkNm5_X
				End If

				If gudtチェックボックス項目Data(j1).mblnchkNm6Flag = True Then
					chk1_6.Visible = True
					chk1_6.Text = gudtチェックボックス項目Data(j1).mstrchkNm6
					chk1_6.Top = gudtチェックボックス項目Data(j1).mintchkNm6_Y
					chk1_6.Left = gudtチェックボックス項目Data(j1).mintchkNm6_X
				End If

			End If

			' SetBounds sits outside the flag test, so the group is moved and resized from the
			' record even when it is not shown.
			gbox_chk_1.SetBounds(gudtチェックボックス項目Data(j1).mintLocationX, gudtチェックボックス項目Data(j1).mintLocationY, gudtチェックボックス項目Data(j1).mintSizeWidth, gudtチェックボックス項目Data(j1).mintSizeHeight)

		Next

		' Second check box group from index 2, same rules as the first, using chk2_1 to chk2_6; j2
		' is the declared J2.
		For j2 = 2 To 2
			'画面帳票タイプチェックボックスの項目のセット
			If gudtチェックボックス項目Data(j2).mintFlag = 1 Then

				gbox_chk_2.Visible = True
				gbox_chk_2.Enabled = True

				gbox_chk_2.Text = gudtチェックボックス項目Data(j2).mstrGbxNm

				If gudtチェックボックス項目Data(j2).mblnchkNm1Flag = True Then
					chk2_1.Visible = True
					chk2_1.Text = gudtチェックボックス項目Data(j2).mstrchkNm1
					chk2_1.Top = gudtチェックボックス項目Data(j2).mintchkNm1_Y
					chk2_1.Left = gudtチェックボックス項目Data(j2).mintchkNm1_X
				End If

				If gudtチェックボックス項目Data(j2).mblnchkNm2Flag = True Then
					chk2_2.Visible = True
					chk2_2.Text = gudtチェックボックス項目Data(j2).mstrchkNm2
					chk2_2.Top = gudtチェックボックス項目Data(j2).mintchkNm2_Y
					chk2_2.Left = gudtチェックボックス項目Data(j2).mintchkNm2_X
				End If

				If gudtチェックボックス項目Data(j2).mblnchkNm3Flag = True Then
					chk2_3.Visible = True
					chk2_3.Text = gudtチェックボックス項目Data(j2).mstrchkNm3
					chk2_3.Top = gudtチェックボックス項目Data(j2).mintchkNm3_Y
					chk2_3.Left = gudtチェックボックス項目Data(j2).mintchkNm3_X
				End If

				If gudtチェックボックス項目Data(j2).mblnchkNm4Flag = True Then
					chk2_4.Visible = True
					chk2_4.Text = gudtチェックボックス項目Data(j2).mstrchkNm4
					chk2_4.Top = gudtチェックボックス項目Data(j2).mintchkNm4_Y
					chk2_4.Left = gudtチェックボックス項目Data(j2).mintchkNm4_X
				End If

				If gudtチェックボックス項目Data(j2).mblnchkNm5Flag = True Then
					chk2_5.Visible = True
					chk2_5.Text = gudtチェックボックス項目Data(j2).mstrchkNm5
					chk2_5.Top = gudtチェックボックス項目Data(j2).mintchkNm5_Y
					chk2_5.Left = gudtチェックボックス項目Data(j2).mintchkNm5_X
				End If

				If gudtチェックボックス項目Data(j2).mblnchkNm6Flag = True Then
					chk2_6.Visible = True
					chk2_6.Text = gudtチェックボックス項目Data(j2).mstrchkNm6
					chk2_6.Top = gudtチェックボックス項目Data(j2).mintchkNm6_Y
					chk2_6.Left = gudtチェックボックス項目Data(j2).mintchkNm6_X
				End If

			End If

			' Placed from the record whether or not flag 1 was set.
			gbox_chk_2.SetBounds(gudtチェックボックス項目Data(j2).mintLocationX, gudtチェックボックス項目Data(j2).mintLocationY, gudtチェックボックス項目Data(j2).mintSizeWidth, gudtチェックボックス項目Data(j2).mintSizeHeight)

		Next

		' First radio group from index 1; these records reuse the check box field names for the
		' button captions, flags and positions.
		For j1 = 1 To 1
			'画面帳票タイプラジオボックスの項目のセット
			If gudtラジオボックス項目Data(j1).mintFlag = 1 Then

				gbox_rbn_1.Visible = True
				gbox_rbn_1.Enabled = True

				gbox_rbn_1.Text = gudtラジオボックス項目Data(j1).mstrGbxNm

				If gudtラジオボックス項目Data(j1).mblnchkNm1Flag = True Then
					rbn1_1.Visible = True
					rbn1_1.Text = gudtラジオボックス項目Data(j1).mstrchkNm1
					rbn1_1.Top = gudtラジオボックス項目Data(j1).mintchkNm1_Y
					rbn1_1.Left = gudtラジオボックス項目Data(j1).mintchkNm1_X
				End If

				If gudtラジオボックス項目Data(j1).mblnchkNm2Flag = True Then
					rbn1_2.Visible = True
					rbn1_2.Text = gudtラジオボックス項目Data(j1).mstrchkNm2
					rbn1_2.Top = gudtラジオボックス項目Data(j1).mintchkNm2_Y
					rbn1_2.Left = gudtラジオボックス項目Data(j1).mintchkNm2_X
				End If

				If gudtラジオボックス項目Data(j1).mblnchkNm3Flag = True Then
					rbn1_3.Visible = True
					rbn1_3.Text = gudtラジオボックス項目Data(j1).mstrchkNm3
					rbn1_3.Top = gudtラジオボックス項目Data(j1).mintchkNm3_Y
					rbn1_3.Left = gudtラジオボックス項目Data(j1).mintchkNm3_X
				End If

				If gudtラジオボックス項目Data(j1).mblnchkNm4Flag = True Then
					rbn1_4.Visible = True
					rbn1_4.Text = gudtラジオボックス項目Data(j1).mstrchkNm4
					rbn1_4.Top = gudtラジオボックス項目Data(j1).mintchkNm4_Y
					rbn1_4.Left = gudtラジオボックス項目Data(j1).mintchkNm4_X
				End If

				If gudtラジオボックス項目Data(j1).mblnchkNm5Flag = True Then
					rbn1_5.Visible = True
					rbn1_5.Text = gudtラジオボックス項目Data(j1).mstrchkNm5
					rbn1_5.Top = gudtラジオボックス項目Data(j1).mintchkNm5_Y
					rbn1_5.Left = gudtラジオボックス項目Data(j1).mintchkNm5_X
				End If

				If gudtラジオボックス項目Data(j1).mblnchkNm6Flag = True Then
					rbn1_6.Visible = True
					rbn1_6.Text = gudtラジオボックス項目Data(j1).mstrchkNm6
					rbn1_6.Top = gudtラジオボックス項目Data(j1).mintchkNm6_Y
					rbn1_6.Left = gudtラジオボックス項目Data(j1).mintchkNm6_X
				End If

			End If

			' Placed from the record whether or not flag 1 was set.
			gbox_rbn_1.SetBounds(gudtラジオボックス項目Data(j1).mintLocationX, gudtラジオボックス項目Data(j1).mintLocationY, gudtラジオボックス項目Data(j1).mintSizeWidth, gudtラジオボックス項目Data(j1).mintSizeHeight)

		Next

		' Second radio group from index 2, again using j1 as the loop variable.
		For j1 = 2 To 2
			'画面帳票タイプラジオボックスの項目のセット
			If gudtラジオボックス項目Data(j1).mintFlag = 1 Then

				gbox_rbn_2.Visible = True
				gbox_rbn_2.Enabled = True

				gbox_rbn_2.Text = gudtラジオボックス項目Data(j1).mstrGbxNm

				If gudtラジオボックス項目Data(j1).mblnchkNm1Flag = True Then
					rbn2_1.Visible = True
					rbn2_1.Text = gudtラジオボックス項目Data(j1).mstrchkNm1
					rbn2_1.Top = gudtラジオボックス項目Data(j1).mintchkNm1_Y
					rbn2_1.Left = gudtラジオボックス項目Data(j1).mintchkNm1_X
				End If

				If gudtラジオボックス項目Data(j1).mblnchkNm2Flag = True Then
					rbn2_2.Visible = True
					rbn2_2.Text = gudtラジオボックス項目Data(j1).mstrchkNm2
					rbn2_2.Top = gudtラジオボックス項目Data(j1).mintchkNm2_Y
					rbn2_2.Left = gudtラジオボックス項目Data(j1).mintchkNm2_X
				End If

				If gudtラジオボックス項目Data(j1).mblnchkNm3Flag = True Then
					rbn2_3.Visible = True
					rbn2_3.Text = gudtラジオボックス項目Data(j1).mstrchkNm3
					rbn2_3.Top = gudtラジオボックス項目Data(j1).mintchkNm3_Y
					rbn2_3.Left = gudtラジオボックス項目Data(j1).mintchkNm3_X
				End If

				If gudtラジオボックス項目Data(j1).mblnchkNm4Flag = True Then
					rbn2_4.Visible = True
					rbn2_4.Text = gudtラジオボックス項目Data(j1).mstrchkNm4
					rbn2_4.Top = gudtラジオボックス項目Data(j1).mintchkNm4_Y
					rbn2_4.Left = gudtラジオボックス項目Data(j1).mintchkNm4_X
				End If

				If gudtラジオボックス項目Data(j1).mblnchkNm5Flag = True Then
					rbn2_5.Visible = True
					rbn2_5.Text = gudtラジオボックス項目Data(j1).mstrchkNm5
					rbn2_5.Top = gudtラジオボックス項目Data(j1).mintchkNm5_Y
					rbn2_5.Left = gudtラジオボックス項目Data(j1).mintchkNm5_X
				End If

				If gudtラジオボックス項目Data(j1).mblnchkNm6Flag = True Then
					rbn2_6.Visible = True
					rbn2_6.Text = gudtラジオボックス項目Data(j1).mstrchkNm6
					rbn2_6.Top = gudtラジオボックス項目Data(j1).mintchkNm6_Y
					rbn2_6.Left = gudtラジオボックス項目Data(j1).mintchkNm6_X
				End If

			End If

			gbox_rbn_2.SetBounds(gudtラジオボックス項目Data(j1).mintLocationX, gudtラジオボックス項目Data(j1).mintLocationY, gudtラジオボックス項目Data(j1).mintSizeWidth, gudtラジオボックス項目Data(j1).mintSizeHeight)
			' BringToFront lifts the group to the top of the z-order, so it draws over any control
			' overlapping its new bounds.
			gbox_rbn_2.BringToFront()


		Next

		' The third radio group is read only when the array has exactly four elements (indices 0
		' to 3). A shorter array would make index 3 out of range, and any other length skips the
		' group and leaves gbox_rbn_3 as it was.
		If gudtラジオボックス項目Data.Length = 4 Then
			For j1 = 3 To 3
				'画面帳票タイプラジオボックスの項目のセット
				If gudtラジオボックス項目Data(j1).mintFlag = 1 Then

					gbox_rbn_3.Visible = True
					gbox_rbn_3.Enabled = True

					gbox_rbn_3.Text = gudtラジオボックス項目Data(j1).mstrGbxNm

					' The third group's six buttons follow the same per-flag rule as the other
					' groups.
					If gudtラジオボックス項目Data(j1).mblnchkNm1Flag = True Then
						rbn3_1.Visible = True
						rbn3_1.Text = gudtラジオボックス項目Data(j1).mstrchkNm1
						rbn3_1.Top = gudtラジオボックス項目Data(j1).mintchkNm1_Y
						rbn3_1.Left = gudtラジオボックス項目Data(j1).mintchkNm1_X
					End If

					If gudtラジオボックス項目Data(j1).mblnchkNm2Flag = True Then
						rbn3_2.Visible = True
						rbn3_2.Text = gudtラジオボックス項目Data(j1).mstrchkNm2
						rbn3_2.Top = gudtラジオボックス項目Data(j1).mintchkNm2_Y
						rbn3_2.Left = gudtラジオボックス項目Data(j1).mintchkNm2_X
					End If

					If gudtラジオボックス項目Data(j1).mblnchkNm3Flag = True Then
						rbn3_3.Visible = True
						rbn3_3.Text = gudtラジオボックス項目Data(j1).mstrchkNm3
						rbn3_3.Top = gudtラジオボックス項目Data(j1).mintchkNm3_Y
						rbn3_3.Left = gudtラジオボックス項目Data(j1).mintchkNm3_X
					End If

					If gudtラジオボックス項目Data(j1).mblnchkNm4Flag = True Then
						rbn3_4.Visible = True
						rbn3_4.Text = gudtラジオボックス項目Data(j1).mstrchkNm4
						rbn3_4.Top = gudtラジオボックス項目Data(j1).mintchkNm4_Y
						rbn3_4.Left = gudtラジオボックス項目Data(j1).mintchkNm4_X
					End If

					If gudtラジオボックス項目Data(j1).mblnchkNm5Flag = True Then
						rbn3_5.Visible = True
						rbn3_5.Text = gudtラジオボックス項目Data(j1).mstrchkNm5
						rbn3_5.Top = gudtラジオボックス項目Data(j1).mintchkNm5_Y
						rbn3_5.Left = gudtラジオボックス項目Data(j1).mintchkNm5_X
					End If

					If gudtラジオボックス項目Data(j1).mblnchkNm6Flag = True Then
						rbn3_6.Visible = True
						rbn3_6.Text = gudtラジオボックス項目Data(j1).mstrchkNm6
						rbn3_6.Top = gudtラジオボックス項目Data(j1).mintchkNm6_Y
						rbn3_6.Left = gudtラジオボックス項目Data(j1).mintchkNm6_X
					End If

				End If

				' Placed even when the group's flag is not 1, as with the other groups.
				gbox_rbn_3.SetBounds(gudtラジオボックス項目Data(j1).mintLocationX, gudtラジオボックス項目Data(j1).mintLocationY, gudtラジオボックス項目Data(j1).mintSizeWidth, gudtラジオボックス項目Data(j1).mintSizeHeight)
				' Raised to the front after placing, like the second radio group.
				gbox_rbn_3.BringToFront()

			Next
		End If

	End Sub

End Class
