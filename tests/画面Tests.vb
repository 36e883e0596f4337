'   画面の開始と終了、F キー
<TestFixture()>
Public Class 画面Tests
    Private mfrm As mFrm顧客範囲

    <TearDown()>
    Public Sub 後始末()
        If mfrm IsNot Nothing AndAlso Not mfrm.IsDisposed Then mfrm.Close()
        mfrm = Nothing
    End Sub

    <Test()>
    Public Sub 開始で項目と初期値と名称と年月度の日付が出る()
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
        AddHandler mfrm.Frm顧客範囲_Out, Sub(e) intKey = e
        subキー(mfrm, Keys.F12)
        Assert.AreEqual(12, intKey)
    End Sub

    <Test()>
    Public Sub F3は初期値に戻す()
        mfrm = fnc画面()
        mfrm.txt店舗From.Text = "2"
        mfrm.txt年齢To.Text = "50"
        subキー(mfrm, Keys.F3)
        Assert.AreEqual({"1", "本店", "29"}, {mfrm.txt店舗From.Text, mfrm.lbl店舗NmFrom.Text, mfrm.txt年齢To.Text})
    End Sub
End Class
