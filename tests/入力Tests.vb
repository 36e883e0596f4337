'   範囲入力: 入力ボックスのチェックと整形、項目ごとの From/To の決まり
<TestFixture()>
Public Class 入力Tests
    Private mfrm As mFrm顧客範囲

    <TearDown()>
    Public Sub 後始末()
        If mfrm IsNot Nothing AndAlso Not mfrm.IsDisposed Then mfrm.Close()
        mfrm = Nothing
    End Sub

    <Test()>
    Public Sub 入力ボックスはフォーカスで区切りを外し離れると整形する()
        mfrm = fnc画面()
        Dim strText As String = mfrm.txt日付From.Text
        mfrm.txt日付From.Focus()
        subイベント処理()
        Assert.AreEqual(Replace(strText, "/", ""), mfrm.txt日付From.Text)
        sub入力(mfrm, mfrm.txt日付From, "20240315")
        Assert.AreEqual("2024/03/15", mfrm.txt日付From.Text)
        Assert.IsFalse(mfrm.txt日付From.NnsErrValue)
    End Sub

    <Test()>
    Public Sub 誤った入力はエラーでフォーカスが戻り空は通る()
        mfrm = fnc画面()
        sub入力(mfrm, mfrm.txt店舗From, "ab")
        Assert.IsTrue(mfrm.txt店舗From.NnsErrValue)
        Assert.AreSame(mfrm.txt店舗From, mfrm.ActiveControl)
        Assert.AreEqual("本店", mfrm.lbl店舗NmFrom.Text)
        sub入力(mfrm, mfrm.txt店舗From, "")
        Assert.IsFalse(mfrm.txt店舗From.NnsErrValue)
        Assert.AreEqual("1", mfrm.txt店舗From.Text)
        Dim txt() As NnsTextBox.NnsTextBox = {mfrm.txt日付From, mfrm.txt日付From, mfrm.txt年月From, mfrm.txt年齢From, mfrm.txt郵便From}
        Dim strText() As String = {"20240230", "2024021", "202413", "1000", "100-000a"}
        For i As Integer = 0 To txt.Length - 1
            sub入力(mfrm, txt(i), strText(i))
            Assert.IsTrue(txt(i).NnsErrValue, strText(i))
            sub入力(mfrm, txt(i), "")
        Next
        sub入力(mfrm, mfrm.txt生年月日From, "0")
        Assert.AreEqual("0000/00/00", mfrm.txt生年月日From.Text)
    End Sub

    <Test()>
    Public Sub 店舗は名称を出し空は初期値で逆転はメッセージ16()
        mfrm = fnc画面()
        sub入力(mfrm, mfrm.txt店舗From, "2")
        Assert.AreEqual("駅前店", mfrm.lbl店舗NmFrom.Text)
        sub入力(mfrm, mfrm.txt店舗To, "")
        Assert.AreEqual({"3", "アウトレット店"}, {mfrm.txt店舗To.Text, mfrm.lbl店舗NmTo.Text})
        sub入力(mfrm, mfrm.txt店舗To, "1")
        Assert.AreEqual("開始が終了より大きくなっています。", mfrm.CntFP.lblMsg.Text)
        Assert.AreSame(mfrm.txt店舗To, mfrm.ActiveControl)
    End Sub

    <Test()>
    Public Sub Enterで店舗のFromをToへ写す()
        mfrm = fnc画面()
        sub入力(mfrm, mfrm.txt店舗From, "2", Keys.Enter)
        Assert.AreEqual({"2", "駅前店"}, {mfrm.txt店舗To.Text, mfrm.lbl店舗NmTo.Text})
        Assert.AreSame(mfrm.txt店舗To, mfrm.ActiveControl)
    End Sub
End Class
