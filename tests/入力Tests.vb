'   範囲入力: 入力ボックスのチェックと整形、項目ごとの From/To の決まり
<TestFixture()>
Public Class 入力Tests
    Inherits clsテスト画面

    <Test()>
    Public Sub 入力ボックスはフォーカスで区切りを外し離れると整形する()
        mfrm = fnc画面()
        Dim strText As String = mfrm.txt日付From.Text
        mfrm.txt日付From.Focus()
        subイベント処理()
        ' On focus the box shows its date without slashes; comparing with Replace of the earlier
        ' text checks this whatever the starting date is, e.g. "2024/03/15" shown as "20240315".
        Assert.AreEqual(Replace(strText, "/", ""), mfrm.txt日付From.Text)
        sub入力(mfrm, mfrm.txt日付From, "20240315")
        ' After leaving, eight digits come back formatted as yyyy/MM/dd and the error flag is
        ' clear.
        Assert.AreEqual("2024/03/15", mfrm.txt日付From.Text)
        Assert.IsFalse(mfrm.txt日付From.NnsErrValue)
    End Sub

    <Test()>
    Public Sub 誤った入力はエラーでフォーカスが戻り空は通る()
        mfrm = fnc画面()
        sub入力(mfrm, mfrm.txt店舗From, "ab")
        Assert.IsTrue(mfrm.txt店舗From.NnsErrValue)
        ' A bad code sets the error flag and focus returns to the same box, while the name label
        ' keeps the earlier "本店" instead of being cleared.
        Assert.AreSame(mfrm.txt店舗From, mfrm.ActiveControl)
        Assert.AreEqual("本店", mfrm.lbl店舗NmFrom.Text)
        sub入力(mfrm, mfrm.txt店舗From, "")
        Assert.IsFalse(mfrm.txt店舗From.NnsErrValue)
        ' An empty entry clears the error and the box is filled with the default From code "1".
        Assert.AreEqual("1", mfrm.txt店舗From.Text)
        ' The date box is listed twice so two kinds of bad date are tried: 20240230 names a day
        ' that does not exist and 2024021 has only seven digits; 202413 has month 13, and 1000 as
        ' an age and a postcode with a letter are also expected to set the error flag.
        Dim txt() As NnsTextBox.NnsTextBox = {mfrm.txt日付From, mfrm.txt日付From, mfrm.txt年月From, mfrm.txt年齢From, mfrm.txt郵便From}
        Dim strText() As String = {"20240230", "2024021", "202413", "1000", "100-000a"}
        For i As Integer = 0 To txt.Length - 1
            sub入力(mfrm, txt(i), strText(i))
            Assert.IsTrue(txt(i).NnsErrValue, strText(i))
            ' Each box is emptied again before the next pair, so every entry starts from an empty
            ' box.
            sub入力(mfrm, txt(i), "")
        Next
        sub入力(mfrm, mfrm.txt生年月日From, "0")
        ' A single "0" in the birth date box is accepted and shown as 0000/00/00 rather than
        ' flagged.
        Assert.AreEqual("0000/00/00", mfrm.txt生年月日From.Text)
    End Sub

    <Test()>
    Public Sub 店舗は名称を出し空は初期値で逆転はメッセージ16()
        mfrm = fnc画面()
        sub入力(mfrm, mfrm.txt店舗From, "2")
        Assert.AreEqual("駅前店", mfrm.lbl店舗NmFrom.Text)
        sub入力(mfrm, mfrm.txt店舗To, "")
        ' An empty To takes the default upper code "3" together with its name.
        Assert.AreEqual({"3", "アウトレット店"}, {mfrm.txt店舗To.Text, mfrm.lbl店舗NmTo.Text})
        sub入力(mfrm, mfrm.txt店舗To, "1")
        ' To 1 is below From 2, so the reversed-range message appears in the footer and focus
        ' stays on To.
        Assert.AreEqual("開始が終了より大きくなっています。", mfrm.CntFP.lblMsg.Text)
        Assert.AreSame(mfrm.txt店舗To, mfrm.ActiveControl)
    End Sub

    <Test()>
    Public Sub Enterで店舗のFromをToへ写す()
        mfrm = fnc画面()
        ' Enter after the From code copies both code and name into To and moves focus there.
        sub入力(mfrm, mfrm.txt店舗From, "2", Keys.Enter)
        Assert.AreEqual({"2", "駅前店"}, {mfrm.txt店舗To.Text, mfrm.lbl店舗NmTo.Text})
        Assert.AreSame(mfrm.txt店舗To, mfrm.ActiveControl)
    End Sub
End Class

<TestFixture()>
Public Class 項目Tests
    Inherits clsテスト画面

    <Test()>
    Public Sub 分類部門得意先は名称を出し得意先は次のために残す()
        mfrm = fnc画面()
        sub入力(mfrm, mfrm.txt分類From, "2")
        sub入力(mfrm, mfrm.txt部門To, "20")
        sub入力(mfrm, mfrm.txt得意先From, "2")
        Assert.AreEqual({"衣料", "婦人服", "鈴木 花子"}, {mfrm.lbl分類NmFrom.Text, mfrm.lbl部門NmTo.Text, mfrm.lbl得意先NmFrom.Text})
        ' Rows.Find searches by primary key, so the customer row looked up with 2 must still be in
        ' gdtbKmf under that key after the name is shown.
        Assert.IsNotNull(mfrm.gdtbKmf.Rows.Find(2L))
    End Sub

    <Test()>
    Public Sub 名称順のコンボで選んだコードと名称が揃いToへ写す()
        mfrm = fnc画面()
        ' The first combo item is "アウトレット店", whose code is 3, so the list is not in code order.
        Assert.AreEqual("アウトレット店", mfrm.cbo店舗From.GetItemText(mfrm.cbo店舗From.Items(0)))
        For i As Integer = 0 To mfrm.cbo店舗From.Items.Count - 1
            ' The index is found by text so the test does not depend on where "本店" sorts.
            If mfrm.cbo店舗From.GetItemText(mfrm.cbo店舗From.Items(i)) = "本店" Then mfrm.cbo店舗From.SelectedIndex = i
        Next
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the protected
        ' OnSelectionChangeCommitted is invoked by name to act as a user's choice.
        sub発生(mfrm.cbo店舗From, "OnSelectionChangeCommitted", EventArgs.Empty)
        Assert.AreEqual({"1", "本店", "1", "本店"}, {mfrm.txt店舗From.Text, mfrm.lbl店舗NmFrom.Text, mfrm.txt店舗To.Text, mfrm.lbl店舗NmTo.Text})
        mfrm.cbo店舗To.SelectedIndex = 0
        sub発生(mfrm.cbo店舗To, "OnSelectionChangeCommitted", EventArgs.Empty)
        ' A choice in the To combo changes only the To side; the From combo text and code keep
        ' "本店" and "1".
        Assert.AreEqual({"本店", "1", "3", "アウトレット店"}, {mfrm.cbo店舗From.Text, mfrm.txt店舗From.Text, mfrm.txt店舗To.Text, mfrm.lbl店舗NmTo.Text})
    End Sub

    <Test()>
    Public Sub 商品は処理店舗と分類部門の範囲で読む()
        mfrm = fnc画面()
        ' The same product code resolves differently by store range: 1001 is "みかん" for store 2 and
        ' "りんご" for store 1.
        sub入力(mfrm, mfrm.txt店舗From, "2")
        sub入力(mfrm, mfrm.txt店舗To, "2")
        sub入力(mfrm, mfrm.txt商品From, "1001")
        Assert.AreEqual("みかん", mfrm.lbl商品NmFrom.Text)
        sub入力(mfrm, mfrm.txt店舗From, "1")
        sub入力(mfrm, mfrm.txt店舗To, "1")
        sub入力(mfrm, mfrm.txt商品From, "1001")
        Assert.AreEqual("りんご", mfrm.lbl商品NmFrom.Text)
        sub入力(mfrm, mfrm.txt分類From, "2")
        sub入力(mfrm, mfrm.txt商品From, "1001")
        ' Raising 分類From to 2 puts product 1001 outside the range, so the name label is emptied.
        Assert.AreEqual("", mfrm.lbl商品NmFrom.Text)
    End Sub

    <Test()>
    Public Sub 年月は締日で日付範囲を出しラジオ6だけ両方の範囲を出す()
        mfrm = fnc画面()
        sub入力(mfrm, mfrm.txt年月From, "202401")
        sub入力(mfrm, mfrm.txt年月To, "202403")
        ' The date range is only worked out once focus leaves the month box.
        sub離れる(mfrm)
        ' With a closing day of 20, months 2024/01 to 2024/03 run from the 21st of the month
        ' before the start, 2023/12/21, to the 20th of the end month, 2024/03/20.
        Assert.AreEqual({"2023/12/21", "2024/03/20"}, {mfrm.txt日付From.Text, mfrm.txt日付To.Text})
        mfrm.rbn2_1.Checked = True
        subイベント処理()
        ' Radio 1 hides the month box and date To but keeps date From visible.
        Assert.AreEqual({False, True, False}, {mfrm.txt年月From.Visible, mfrm.txt日付From.Visible, mfrm.txt日付To.Visible})
        mfrm.rbn2_6.Checked = True
        subイベント処理()
        ' Only with radio 6 are both month To and date To visible.
        Assert.AreEqual({True, True}, {mfrm.txt年月To.Visible, mfrm.txt日付To.Visible})
    End Sub

    <Test()>
    Public Sub 誕生基準日と年齢から生年月日の範囲を出し年齢999は上限なし()
        mfrm = fnc画面()
        sub入力(mfrm, mfrm.txt誕生基準日From, "20240401")
        sub離れる(mfrm)
        ' The expected range, 2003/04/02 to 2004/04/01, is exactly the birth dates of people aged
        ' 20 on the base date 2024/04/01.
        Assert.AreEqual({"2003/04/02", "2004/04/01"}, {mfrm.txt生年月日From.Text, mfrm.txt生年月日To.Text})
        mfrm.txt年齢From.Focus()
        subイベント処理()
        mfrm.txt年齢From.Text = "40"
        sub離れる(mfrm)
        ' Age 40 on 2024/04/01 gives births from 1983/04/02 to 1984/04/01, and From 40 is also
        ' copied into age To.
        Assert.AreEqual({"40", "1983/04/02", "1984/04/01"}, {mfrm.txt年齢To.Text, mfrm.txt生年月日From.Text, mfrm.txt生年月日To.Text})
        sub入力(mfrm, mfrm.txt年齢To, "999")
        sub離れる(mfrm)
        ' Age To 999 leaves no lower limit on the birth date, shown as 0000/00/00.
        Assert.AreEqual("0000/00/00", mfrm.txt生年月日From.Text)
    End Sub

    <Test()>
    Public Sub 地区ランク順位金額は初期値とToへの写しと逆転のメッセージ()
        mfrm = fnc画面()
        Dim txtFrom() As TextBox = {mfrm.txt地区From, mfrm.txtランクFrom, mfrm.txt順位From, mfrm.txt金額From}
        Dim txtTo() As TextBox = {mfrm.txt地区To, mfrm.txtランクto, mfrm.txt順位To, mfrm.txt金額To}
        ' Defaults an emptied To box takes, in the order 地区, ランク, 順位, 金額.
        Dim strInit() As String = {"99", "9", "100", "99999999"}
        For i As Integer = 0 To 3
            sub入力(mfrm, txtFrom(i), "5")
            Assert.AreEqual("5", txtTo(i).Text, txtTo(i).Name)
            sub入力(mfrm, txtTo(i), "")
            Assert.AreEqual(strInit(i), txtTo(i).Text, txtTo(i).Name)
            ' The message label is cleared so the next assert sees only a message raised in this
            ' pass.
            mfrm.CntFP.lblMsg.Text = ""
            sub入力(mfrm, txtTo(i), "3")
            Assert.AreEqual("開始が終了より大きくなっています。", mfrm.CntFP.lblMsg.Text, txtTo(i).Name)
            Assert.AreSame(txtTo(i), mfrm.ActiveControl)
            sub入力(mfrm, txtTo(i), "")
        Next
    End Sub

    <Test()>
    Public Sub 郵便番号は整形し県名を除いた名称で空は両端()
        mfrm = fnc画面()
        sub入力(mfrm, mfrm.txt郵便From, "1000001")
        Assert.AreEqual({"100-0001", "千代田区千代田"}, {mfrm.txt郵便From.Text, mfrm.lbl郵便NmFrom.Text})
        sub入力(mfrm, mfrm.txt郵便From, "")
        sub入力(mfrm, mfrm.txt郵便To, "")
        sub離れる(mfrm)
        ' Both postcode boxes empty give the widest range, 000-0000 to 999-9999.
        Assert.AreEqual({"000-0000", "999-9999"}, {mfrm.txt郵便From.Text, mfrm.txt郵便To.Text})
        ' A leading prefecture such as 大阪府 or 北海道 is removed, a name without one is kept whole,
        ' and empty input gives empty output.
        Assert.AreEqual({"大阪市北区梅田", "札幌市中央区", "千代田区", ""}, {mfrm.Fnc郵便名称の整形("大阪府大阪市北区梅田"), mfrm.Fnc郵便名称の整形("北海道札幌市中央区"), mfrm.Fnc郵便名称の整形("千代田区"), mfrm.Fnc郵便名称の整形("")})
    End Sub

    <Test()>
    Public Sub 郵便のコンボは上3桁が同じ番号を並べる()
        ' The setup action runs before the form is built, so item 13 starts with flag 2.
        mfrm = fnc画面(Sub(f) f.gudt項目Data(13).mintFlag = 2)
        sub入力(mfrm, mfrm.txt郵便From, "1000001")
        sub発生(mfrm.cbo郵便From, "OnDropDown", EventArgs.Empty)
        ' After 1000001 is entered, two postcodes share its first three digits "100".
        Assert.AreEqual(2, mfrm.cbo郵便From.Items.Count)
        mfrm.cbo郵便From.SelectedIndex = 1
        sub発生(mfrm.cbo郵便From, "OnSelectionChangeCommitted", EventArgs.Empty)
        ' A postcode picked from the combo is shown without the hyphen, unlike one typed and left.
        Assert.AreEqual({"1000005", "千代田区"}, {mfrm.txt郵便From.Text, mfrm.lbl郵便NmFrom.Text})
    End Sub

    <Test()>
    Public Sub メモはフォーカス中の項目の説明で上下とページキーで移る()
        mfrm = fnc画面()
        mfrm.txt分類From.Focus()
        subイベント処理()
        ' The memo label follows the focused item; 分類From shows メモ4.
        Assert.AreEqual("メモ4", mfrm.lblMemo1.Text)
        subキー(mfrm, Keys.Down)
        Assert.AreSame(mfrm.txt分類To, mfrm.ActiveControl)
        subキー(mfrm, Keys.Up)
        Assert.AreSame(mfrm.txt分類From, mfrm.ActiveControl)
        ' PageUp jumps to the first box, 店舗From, and the memo changes to メモ1 with it.
        subキー(mfrm, Keys.PageUp)
        Assert.AreSame(mfrm.txt店舗From, mfrm.ActiveControl)
        Assert.AreEqual("メモ1", mfrm.lblMemo1.Text)
    End Sub
End Class
