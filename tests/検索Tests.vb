'   Home・ダブルクリックの検索ダイアログとカレンダー、担当者変更
<TestFixture()>
Public Class 検索Tests
    Inherits clsテスト画面

    ''' <summary>
    ''' Responses are queued before Home is pressed so they are in place when the dialog opens
    ''' during the key press.
    ''' </summary>
    Private Sub subHome(ByVal txt As TextBox, ByVal ParamArray acts() As Action(Of Form))
        txt.Focus()
        subイベント処理()
        sub応答(acts)
        subキー(mfrm, Keys.Home)
    End Sub

    ''' <summary>
    ''' Casts a dialog form to the lookup form so tests can read its list, condition label and
    ''' buttons.
    ''' </summary>
    Private Shared Function fnc検索(ByVal frm As Form) As frmMASTER_GET.mfrmMASTER_GET
        Return CType(frm, frmMASTER_GET.mfrmMASTER_GET)
    End Function

    <Test()>
    Public Sub Homeで選んだ店舗がコードと名称に入りToへ写す()
        mfrm = fnc画面(Sub(f) f.gudt項目Data(1).mintHome = 1)
        subHome(mfrm.txt店舗From, clsダイアログ応答.fnc選択(2))
        Assert.AreEqual({"2", "駅前店", "2", "駅前店"}, {mfrm.txt店舗From.Text, mfrm.lbl店舗NmFrom.Text, mfrm.txt店舗To.Text, mfrm.lbl店舗NmTo.Text})
    End Sub

    <Test()>
    Public Sub 商品の検索は店舗が揃わないと開かず揃えばその店舗の商品()
        Dim intCount As Integer
        mfrm = fnc画面(Sub(f) f.gudt項目Data(6).mintHome = 4)
        subHome(mfrm.txt商品From)
        ' With the default store range Home on the product box opens no dialog, so no response is
        ' used.
        Assert.AreEqual(0, mobj応答.mlst履歴.Count)
        sub入力(mfrm, mfrm.txt店舗To, "1")
        subHome(mfrm.txt商品From, Sub(frm)
                                      ' The row count is read inside the response, while the
                                      ' dialog is still open.
                                      intCount = fnc検索(frm).dtb一覧.Rows.Count
                                      ' fnc選択(1002) returns an action, invoked at once on the same
                                      ' dialog form.
                                      clsダイアログ応答.fnc選択(1002)(frm)
                                  End Sub)
        Assert.AreEqual(3, intCount)
        Assert.AreEqual({"1002", "ブラウス"}, {mfrm.txt商品From.Text, mfrm.lbl商品NmFrom.Text})
    End Sub

    <Test()>
    Public Sub 商品101は分類と部門の範囲で絞り取消は何も入れない()
        Dim lstCD As New List(Of Long)
        Dim str条件 As String = ""
        mfrm = fnc画面(Sub(f) f.gudt項目Data(6).mintHome = 101)
        sub入力(mfrm, mfrm.txt店舗To, "1")
        sub入力(mfrm, mfrm.txt分類To, "2")
        sub入力(mfrm, mfrm.txt部門To, "20")
        subHome(mfrm.txt商品From, Sub(frm)
                                      For Each drw As DataRow In fnc検索(frm).dtb一覧.Rows
                                          lstCD.Add(CLng(drw("CD")))
                                      Next
                                      str条件 = fnc検索(frm).lbl条件.Text
                                      ' Cancel is clicked inside the response; afterwards the box
                                      ' still holds "1001" rather than a choice.
                                      fnc検索(frm).btnCancel.PerformClick()
                                  End Sub)
        ' Only products 1001 and 1002 fall in 分類 up to 2 and 部門 up to 20, and the condition label
        ' names both ranges.
        Assert.AreEqual({1001L, 1002L}, lstCD.ToArray())
        StringAssert.Contains("分類", str条件)
        StringAssert.Contains("部門", str条件)
        Assert.AreEqual("1001", mfrm.txt商品From.Text)
    End Sub

    <Test()>
    Public Sub 郵便241は上3桁で絞り選んだ番号と名称が入る()
        Dim intCount As Integer
        mfrm = fnc画面(Sub(f) f.gudt項目Data(13).mintHome = 241)
        subHome(mfrm.txt郵便From, Sub(frm)
                                      intCount = fnc検索(frm).dtb一覧.Rows.Count
                                      clsダイアログ応答.fnc選択(1000005)(frm)
                                  End Sub)
        ' Mode 241 lists the two postcodes sharing the first three digits, and the pick is shown
        ' hyphenated with its full name.
        Assert.AreEqual(2, intCount)
        Assert.AreEqual({"100-0005", "千代田区丸の内"}, {mfrm.txt郵便From.Text, mfrm.lbl郵便NmFrom.Text})
    End Sub

    <Test()>
    Public Sub カレンダーは項目の日付と週開始曜日で開き選んだ日が入る()
        Dim dtm開始 As Date
        Dim dow As Day
        ' Mode 900 on items 2 and 3 makes Home on the date boxes open the calendar.
        mfrm = fnc画面(Sub(f)
                           f.gudt項目Data(2).mintHome = 900
                           f.gudt項目Data(3).mintHome = 900
                       End Sub)
        sub入力(mfrm, mfrm.txt日付From, "20240315")
        subHome(mfrm.txt日付From, Sub(frm)
                                      Dim cal As MonthCalendar = CType(frm, mFrmMCalender).mclMCalender1
                                      dtm開始 = cal.SelectionStart
                                      dow = cal.FirstDayOfWeek
                                      ' OnDateSelected is invoked by name to act as a user's pick
                                      ' of 2024/05/10.
                                      sub発生(cal, "OnDateSelected", New DateRangeEventArgs(#5/10/2024#, #5/10/2024#))
                                  End Sub)
        ' The calendar opens on the date already in the box, with Sunday as the first weekday.
        Assert.AreEqual(#3/15/2024#, dtm開始)
        Assert.AreEqual(Day.Sunday, dow)
        sub離れる(mfrm)
        Assert.AreEqual("2024/05/10", mfrm.txt日付From.Text)
        subHome(mfrm.txt年月From, Sub(frm) sub発生(CType(frm, mFrmMCalender).mclMCalender1, "OnDateSelected", New DateRangeEventArgs(#5/10/2024#, #5/10/2024#)))
        sub離れる(mfrm)
        ' In the month box the pick 2024/05/10 gives 2024/05, and date From becomes 2024/04/21,
        ' the day after the previous closing day 20.
        Assert.AreEqual({"2024/05", "2024/04/21"}, {mfrm.txt年月From.Text, mfrm.txt日付From.Text})
    End Sub

    <Test()>
    Public Sub カレンダーをEscで閉じるとフォーカスが戻る()
        ' blnOut starts True so the assert proves Escape cleared mblnOutFlag.
        Dim blnOut As Boolean = True
        mfrm = fnc画面(Sub(f) f.gudt項目Data(3).mintHome = 900)
        subHome(mfrm.txt日付To, Sub(frm)
                                    sub発生(frm, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                                    blnOut = CType(frm, mFrmMCalender).mblnOutFlag
                                End Sub)
        Assert.IsFalse(blnOut)
        Assert.AreSame(mfrm.txt日付To, mfrm.ActiveControl)
    End Sub

    '   Shift を押して F1 のボタン(スロット 13)
    Private Sub sub担当者変更(ByVal ParamArray acts() As Action(Of Form))
        sub応答(acts)
        subキー(mfrm, Keys.ShiftKey)
        sub発生(mfrm.CntFP.btnF(1), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        sub発生(mfrm.CntFP.btnF(1), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    ''' <summary>
    ''' Builds a response that types the password and clicks OK on the password dialog.
    ''' </summary>
    Private Shared Function fncパスワード(ByVal strPass As String) As Action(Of Form)
        Return Sub(frm)
                   CType(frm, cls共通.mFrmPassWord).txtPassWord.Text = strPass
                   CType(frm, cls共通.mFrmPassWord).btnOK.PerformClick()
               End Sub
    End Function

    <Test()>
    Public Sub 担当者変更はパスワードが合えばヘッダーに出る()
        mfrm = fnc画面()
        ' Responses are consumed in order: staff 2 in the selection list, then password 1234.
        sub担当者変更(clsダイアログ応答.fnc選択(2), fncパスワード("1234"))
        Assert.AreEqual({"2", "主任 二郎"}, {mfrm.CntHP.mcntHP_NAME(8), mfrm.CntHP.mcntHP_NAME(9)})
        Assert.AreEqual("主任 二郎", mfrm.CntHP.lblHP(9).Text)
    End Sub

    <Test()>
    Public Sub 担当者変更のパスワード違いはメッセージ32で元の担当者()
        mfrm = fnc画面()
        sub担当者変更(clsダイアログ応答.fnc選択(2), fncパスワード("9999"))
        ' Three dialogs are recorded, one more than the two responses queued, and the footer holds
        ' the wrong-password text while the header keeps staff 1.
        Assert.AreEqual(3, mobj応答.mlst履歴.Count)
        Assert.AreEqual("パスワードが違います。", mfrm.CntFP.mcntFPstrMsg)
        Assert.AreEqual({"1", "店長 一郎"}, {mfrm.CntHP.mcntHP_NAME(8), mfrm.CntHP.mcntHP_NAME(9)})
    End Sub

    <Test()>
    Public Sub 設定の担当者がいなければ開始時に選ばせる()
        ' The settings file is rewritten so the configured staff is 9; Finally puts the original
        ' text back even if building the form throws, so later tests read the unchanged file.
        Dim strFile As String = IO.Path.Combine(Application.StartupPath, "初期設定.xml")
        Dim strXml As String = IO.File.ReadAllText(strFile)
        Try
            IO.File.WriteAllText(strFile, strXml.Replace("<Xml担当者>1<", "<Xml担当者>9<"))
            ' The selection response is queued before the form exists because the choice is asked
            ' for during startup.
            sub応答(clsダイアログ応答.fnc選択(1))
            mfrm = fnc画面()
        Finally
            IO.File.WriteAllText(strFile, strXml)
        End Try
        Assert.AreEqual({"1", "店長 一郎"}, {mfrm.CntHP.mcntHP_NAME(8), mfrm.CntHP.mcntHP_NAME(9)})
    End Sub
End Class
