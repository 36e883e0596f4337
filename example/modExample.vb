'   顧客範囲画面の呼び出し例: 項目表を埋めて表示し、F キーで入力範囲を標準出力へ書く
Module modExample
    ''' <summary>
    ''' The event handler below is attached through Handles, which needs this field declared
    ''' WithEvents.
    ''' </summary>
    Private WithEvents mfrm As mFrm顧客範囲

    '   項目(番号, 名称, 表示位置Y, Home, 初期値From/To, 最大バイト, コピー区分, メモ)
    Private Sub sub項目(ByVal i As Integer, ByVal strName As String, ByVal intY As Integer, ByVal intHome As Integer, ByVal lngFrom As Long, ByVal lngTo As Long, ByVal intByte As Integer, ByVal intCopy As Integer, ByVal strMemo As String)
        ' Fills entry i of the form's item table, so i must lie within that table's bound.
        ' mintFlag 1 makes the item print in the F-key handler. mintToTxtFlag 1 makes the item use
        ' a To box as well as a From box.
        With mfrm.gudt項目Data(i)
            .mstrName = strName
            .mintFlag = 1
            .mintPosX = 20
            .mintPosY = intY
            .mintIndex = i
            .mintTabStop = 1
            .mintHome = intHome
            .mintToTxtFlag = 1
            .mlngInitFrom = lngFrom
            .mlngInitTo = lngTo
            .mintNnsMaxByte = intByte
            .mintCopyFlag = intCopy
            .mstrMemo1 = strMemo
        End With
    End Sub

    ''' <summary>
    ''' The UI thread that runs Application.Run must be in a single-threaded apartment.
    ''' </summary>
    <STAThread()>
    Sub Main(ByVal args() As String)
        ' Slot 0 is empty, so strRbn(1) to strRbn(6) match buttons 1 to 6.
        Dim strRbn() As String = {"", "日別", "週別", "月別", "年別", "累計", "期間指定"}
        mfrm = New mFrm顧客範囲
        mfrm.Text = "顧客一覧表"
        mfrm.gudt項目Data(0).mstrMemo1 = "顧客一覧表"
        sub項目(1, "店舗:", 96, 1, 1, 3, 5, 1, "店舗コードを入力して下さい。(Home:検索)")
        ' Home 900 opens the calendar instead of the master lookup dialog.
        sub項目(2, "年月:", 152, 900, 0, 0, 6, 0, "年月(yyyymm)を入力して下さい。")
        sub項目(3, "日付:", 208, 900, 0, 0, 8, 1, "日付(yyyymmdd)を入力して下さい。(Home:カレンダー)")
        sub項目(7, "顧客:", 264, 7, 1, 100, 9, 1, "顧客コードを入力して下さい。(Home:検索)")
        sub項目(8, "誕生基準日:", 320, 900, 0, 0, 8, 0, "年齢を数える基準日です。")
        ' Home 0 means pressing Home on this item does nothing.
        sub項目(9, "年齢:", 376, 0, 0, 999, 3, 0, "年齢の範囲です。999 は上限なし。")
        sub項目(10, "生年月日:", 432, 900, 0, 0, 8, 1, "生年月日(yyyymmdd)の範囲です。")
        sub項目(13, "郵便番号:", 488, 241, 0, 9999999, 7, 1, "郵便番号(7桁)を入力して下さい。(Home:検索)")
        sub項目(15, "購入金額:", 544, 0, 0, 99999999, 8, 0, "購入金額の範囲です。")

        With mfrm.gudtラジオボックス項目Data(2)
            .mintFlag = 1 : .mstrGbxNm = "集計単位" : .mintLocationX = 640 : .mintLocationY = 96 : .mintSizeWidth = 340 : .mintSizeHeight = 130
            .mblnchkNm1Flag = True : .mstrchkNm1 = strRbn(1) : .mintchkNm1_X = 16 : .mintchkNm1_Y = 24
            .mblnchkNm2Flag = True : .mstrchkNm2 = strRbn(2) : .mintchkNm2_X = 16 : .mintchkNm2_Y = 56
            .mblnchkNm3Flag = True : .mstrchkNm3 = strRbn(3) : .mintchkNm3_X = 16 : .mintchkNm3_Y = 88
            .mblnchkNm4Flag = True : .mstrchkNm4 = strRbn(4) : .mintchkNm4_X = 176 : .mintchkNm4_Y = 24
            .mblnchkNm5Flag = True : .mstrchkNm5 = strRbn(5) : .mintchkNm5_X = 176 : .mintchkNm5_Y = 56
            .mblnchkNm6Flag = True : .mstrchkNm6 = strRbn(6) : .mintchkNm6_X = 176 : .mintchkNm6_Y = 88 : .mblnchkNm6_Chk = True
        End With
        With mfrm.gudtチェックボックス項目Data(1)
            .mintFlag = 1 : .mstrGbxNm = "出力条件" : .mintLocationX = 640 : .mintLocationY = 240 : .mintSizeWidth = 340 : .mintSizeHeight = 100
            .mblnchkNm1Flag = True : .mstrchkNm1 = "退会者を含む" : .mintchkNm1_X = 16 : .mintchkNm1_Y = 24
            .mblnchkNm2Flag = True : .mstrchkNm2 = "DM不要を除く" : .mintchkNm2_X = 16 : .mintchkNm2_Y = 60 : .mblnchkNm2_Chk = True
        End With

        ' ReDim replaces the array and leaves slot 0 unused. With two arguments the bound is 2,
        ' and they go to slots 1 and 2. With none the bound is still 1.
        ReDim mfrm.gudtCommandData(Math.Max(args.Length, 1))
        For i As Integer = 0 To args.Length - 1
            mfrm.gudtCommandData(i + 1).mstrConnand = args(i)
        Next
        mfrm.Fkey(1) = True                 '終了
        mfrm.Fkey(3) = True                 '初期化
        mfrm.Fkey(12) = True                '実行
        mfrm.Fkey(13) = True                '担当者変更(Shift+F1)
        ' This call blocks until the form closes, and the Out handler runs on this same thread.
        Application.Run(mfrm)
    End Sub

    '   F1 は閉じる。その他の F キーは入力範囲とチェック・ラジオの状態を書く
    Private Sub mfrm_Frm顧客範囲_Out(ByVal e As Integer) Handles mfrm.Frm顧客範囲_Out
        ' e is the F-key number. Closing the form ends Application.Run, and with it Main.
        If e = 1 Then
            mfrm.Close()
            Exit Sub
        End If
        Console.WriteLine("F" & e & ":")
        ' Item i uses text box 2i-1 as its From box and 2i as its To box. For example, item 7
        ' reads boxes 13 and 14, and item 15 reads 29 and 30.
        For i As Integer = 1 To 15
            If mfrm.gudt項目Data(i).mintFlag > 0 Then
                Console.WriteLine("  {0} {1} - {2}", mfrm.gudt項目Data(i).mstrName, mfrm.cntTextBox(i * 2 - 1).Text, mfrm.cntTextBox(i * 2).Text)
            End If
        Next
        For Each chk As CheckBox In {mfrm.chk1_1, mfrm.chk1_2}
            Console.WriteLine("  {0} {1}", chk.Text, chk.Checked)
        Next
        ' The typed loop variable needs every control in the group to be a RadioButton. If no
        ' button is checked, no line is written.
        For Each rbn As RadioButton In mfrm.gbox_rbn_2.Controls
            If rbn.Checked Then Console.WriteLine("  {0} {1}", mfrm.gbox_rbn_2.Text, rbn.Text)
        Next
    End Sub
End Module
