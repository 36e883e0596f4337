'   画面の開始と終了、F キー
<TestFixture()>
Public Class 画面Tests
    Inherits clsテスト画面

    <Test()>
    Public Sub 開始で項目と初期値と名称と年月度の日付が出る()
        ' Expected dates assume closing day 20 of the current month: run in March 2024, date From
        ' is 2024/02/21 and date To 2024/03/20.
        Dim dtm締め As New Date(Today.Year, Today.Month, 20)
        mfrm = fnc画面()
        Assert.AreEqual("項目1", mfrm.lbl店舗.Text)
        Assert.AreEqual({"1", "本店", "3", "アウトレット店"}, {mfrm.txt店舗From.Text, mfrm.lbl店舗NmFrom.Text, mfrm.txt店舗To.Text, mfrm.lbl店舗NmTo.Text})
        Assert.AreEqual({"生鮮", "家庭用品"}, {mfrm.lbl部門NmFrom.Text, mfrm.lbl部門NmTo.Text})
        Assert.AreEqual(Format(Today, "yyyy/MM"), mfrm.txt年月From.Text)
        Assert.AreEqual(Format(dtm締め.AddMonths(-1).AddDays(1), "yyyy/MM/dd"), mfrm.txt日付From.Text)
        Assert.AreEqual(Format(dtm締め, "yyyy/MM/dd"), mfrm.txt日付To.Text)
        Assert.AreEqual({"1", "店長 一郎"}, {mfrm.CntHP.mcntHP_NAME(8), mfrm.CntHP.mcntHP_NAME(9)})
    End Sub

    <Test()>
    Public Sub F12は呼び出し側のOutへ届く()
        Dim intKey As Integer = 0
        mfrm = fnc画面()
        ' The Out event passes the F key number to the caller; F12 arrives as 12.
        AddHandler mfrm.Frm顧客範囲_Out, Sub(e) intKey = e
        subキー(mfrm, Keys.F12)
        Assert.AreEqual(12, intKey)
    End Sub

    <Test()>
    Public Sub F3は初期値に戻す()
        mfrm = fnc画面()
        ' Text is set directly; F3 must restore the default code, its name and age To "29".
        mfrm.txt店舗From.Text = "2"
        mfrm.txt年齢To.Text = "50"
        subキー(mfrm, Keys.F3)
        Assert.AreEqual({"1", "本店", "29"}, {mfrm.txt店舗From.Text, mfrm.lbl店舗NmFrom.Text, mfrm.txt年齢To.Text})
    End Sub
End Class

'   開始と終了: 接続、チェック・ラジオ、呼び出し側へのイベント
<TestFixture()>
Public Class 開始終了Tests
    Inherits clsテスト画面

    <Test()>
    Public Sub 渡された接続は使って閉じず自分で開いた接続は閉じる()
        Dim cnn As New System.Data.OracleClient.OracleConnection With {.ConnectionString = "Data Source=" & IO.Path.Combine(Application.StartupPath, "mate.db")}
        Dim cnn自前 As System.Data.OracleClient.OracleConnection
        subDB作成()
        cnn.Open()
        ' A connection passed in through mcnnMate is used as is (AreSame) and is still open after
        ' the form closes.
        mfrm = fnc画面(Sub(f) f.mcnnMate = cnn)
        Assert.AreSame(cnn, mfrm.gobjCommDB.mcnnMate)
        Assert.AreEqual("本店", mfrm.lbl店舗NmFrom.Text)
        mfrm.Close()
        Assert.AreEqual(ConnectionState.Open, cnn.State)
        cnn.Close()
        ' Without a passed connection the form opens its own, which must be closed with the form.
        mfrm = fnc画面()
        cnn自前 = mfrm.mcnnMate
        Assert.AreEqual(ConnectionState.Open, cnn自前.State)
        mfrm.txt郵便From.Focus()
        subイベント処理()
        ' A postcode is left typed in the focused box so that closing runs its leave handling
        ' while the form's own connection is in use.
        mfrm.txt郵便From.Text = "1000005"
        Dim lst例外 As New List(Of Exception)
        Dim hdl As Threading.ThreadExceptionEventHandler = Sub(s, e) lst例外.Add(e.Exception)
        ' ThreadException collects anything thrown on the UI thread while the form closes and
        ' messages are pumped; the handler is removed afterwards so later tests are unaffected.
        AddHandler Application.ThreadException, hdl
        mfrm.Close()
        subイベント処理()
        RemoveHandler Application.ThreadException, hdl
        Assert.AreEqual(ConnectionState.Closed, cnn自前.State)
        Assert.IsEmpty(lst例外)
    End Sub

    <Test()>
    Public Sub データベースに繋がらなければメッセージを出して閉じる()
        Dim intShownGo As Integer = 0
        sub応答()
        mfrm = fnc画面(Sub(f)
                           ' Deleting mate.db inside the setup action, before the form connects,
                           ' makes the connection fail.
                           IO.File.Delete(IO.Path.Combine(Application.StartupPath, "mate.db"))
                           AddHandler f.Frm顧客範囲_ShownGo, Sub() intShownGo += 1
                       End Sub)
        ' One message dialog is recorded, ShownGo never fires, and the form ends up disposed.
        Assert.AreEqual({1, 0}, {mobj応答.mlst履歴.Count, intShownGo})
        Assert.IsTrue(mfrm.IsDisposed)
    End Sub

    <Test()>
    Public Sub チェックとラジオは表題と状態を設定しグループ3は4件の時だけ()
        mfrm = fnc画面(Sub(f)
                           f.gudtチェックボックス項目Data(1).mblnchkNm2_Chk = True
                           f.gudtラジオボックス項目Data(3).mintFlag = 1
                           f.gudtラジオボックス項目Data(3).mstrGbxNm = "並び順"
                       End Sub)
        Assert.AreEqual({"出力条件", "DM不要を除く", "集計単位", "期間指定", "並び順"}, {mfrm.gbox_chk_1.Text, mfrm.chk1_2.Text, mfrm.gbox_rbn_2.Text, mfrm.rbn2_6.Text, mfrm.gbox_rbn_3.Text})
        Assert.AreEqual({True, False, True, True, True}, {mfrm.chk1_2.Checked, mfrm.chk1_1.Checked, mfrm.rbn2_6.Checked, mfrm.chk1_2.Visible, mfrm.gbox_rbn_3.Visible})
        mfrm.Close()
        ' ReDim Preserve with upper bound 2 keeps three radio groups, so group 3 is hidden; it
        ' shows only when a fourth entry exists.
        mfrm = fnc画面(Sub(f) ReDim Preserve f.gudtラジオボックス項目Data(2))
        Assert.IsFalse(mfrm.gbox_rbn_3.Visible)
    End Sub

    <Test()>
    Public Sub ラジオの変更は番号で届き選んだものが赤()
        Dim intRbn As Integer
        mfrm = fnc画面()
        ' The handler keeps a number only for a checked radio, because unchecking the previous
        ' radio also raises the change.
        AddHandler mfrm.Frm顧客範囲_Rbn2Chg, Sub(e) If CType(mfrm.cntRbn2(e), RadioButton).Checked Then intRbn = e
        mfrm.rbn2_2.Checked = True
        Assert.AreEqual(2, intRbn)
        mfrm.rbn2_6.Checked = True
        Assert.AreEqual(6, intRbn)
        mfrm.rbn2_2.Checked = True
        ' The checked radio turns red and the one just unchecked goes back to black.
        Assert.AreEqual({Drawing.Color.Red, Drawing.Color.Black}, {mfrm.rbn2_2.ForeColor, mfrm.rbn2_6.ForeColor})
    End Sub

    <Test()>
    Public Sub 閲覧専用の起動では選ばれていないラジオを使えない()
        ' Started with the command "閲覧", radios not selected are disabled while the selected radio
        ' 6 stays usable.
        mfrm = fnc画面(Sub(f) f.gudtCommandData(1).mstrConnand = "閲覧")
        Assert.AreEqual({False, False, True}, {mfrm.rbn2_1.Enabled, mfrm.rbn2_5.Enabled, mfrm.rbn2_6.Enabled})
    End Sub

    <Test()>
    Public Sub 準備ができたらShownGoでボックスの番号でLostとTxtchgが届きタイトルに版()
        Dim intShownGo As Integer = 0
        Dim lst As New List(Of String)
        mfrm = fnc画面(Sub(f)
                           AddHandler f.Frm顧客範囲_ShownGo, Sub() intShownGo += 1
                           AddHandler f.Frm顧客範囲_Lost, Sub(e) lst.Add("L" & e)
                           AddHandler f.Frm顧客範囲_Txtchg, Sub(e) lst.Add("T" & e)
                       End Sub)
        Assert.AreEqual(1, intShownGo)
        mfrm.txt分類From.Focus()
        subイベント処理()
        lst.Clear()
        ' Leaving 分類From raises Lost and Txtchg with box number 7; AreEquivalent ignores their
        ' order.
        sub離れる(mfrm)
        CollectionAssert.AreEquivalent({"L7", "T7"}, lst)
        ' The title ends with the product version in parentheses.
        StringAssert.EndsWith("(範囲指定 " & mfrm.ProductVersion & ")", mfrm.Text)
    End Sub
End Class
