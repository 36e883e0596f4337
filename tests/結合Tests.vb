'   画面の中の結び付けと取り違え
<TestFixture()>
Public Class 結合Tests
    Inherits clsテスト画面

    <Test()>
    Public Sub チェックボックスの変更はグループと番号で届く()
        Dim lst As New List(Of String)
        mfrm = fnc画面()
        ' Each group has its own event, carrying only the box number within that group.
        AddHandler mfrm.Frm顧客範囲_Chk1Chg, Sub(e) lst.Add("1-" & e)
        AddHandler mfrm.Frm顧客範囲_Chk2chg, Sub(e) lst.Add("2-" & e)
        mfrm.chk1_3.Checked = True
        mfrm.chk2_5.Checked = True
        Assert.AreEqual({"1-3", "2-5"}, lst.ToArray())
    End Sub

    <Test()>
    Public Sub 地区のメモは地区の説明()
        mfrm = fnc画面()
        mfrm.txt地区To.Focus()
        subイベント処理()
        ' Focus on 地区To gives メモ11, the same memo as its item.
        Assert.AreEqual("メモ11", mfrm.lblMemo1.Text)
    End Sub

    <Test()>
    Public Sub 正しい生年月日はEnterでToへ写す()
        mfrm = fnc画面()
        ' Enter with a valid birth date copies it formatted as yyyy/MM/dd into To.
        sub入力(mfrm, mfrm.txt生年月日From, "19800101", Keys.Enter)
        sub離れる(mfrm)
        Assert.AreEqual("1980/01/01", mfrm.txt生年月日To.Text)
    End Sub

    <Test()>
    Public Sub 郵便と生年月日のラベルはそれぞれの項目を開く()
        Dim intMaster As Integer
        mfrm = fnc画面(Sub(f)
                           f.gudt項目Data(13).mintHome = 241
                           f.gudt項目Data(13).mintToTxtFlag = 0
                           f.gudt項目Data(10).mintHome = 900
                           f.gudt項目Data(10).mintToTxtFlag = 0
                           f.gudt項目Data(3).mintHome = 900
                       End Sub)
        Dim str日付 As String = mfrm.txt日付From.Text
        mfrm.txt店舗From.Focus()
        subイベント処理()
        ' Two responses are queued in the order the dialogs open: the postcode lookup, then the
        ' calendar.
        sub応答(Sub(frm)
                                          intMaster = CType(frm, frmMASTER_GET.mfrmMASTER_GET).mintInMaster
                                          clsダイアログ応答.fnc選択(1000005)(frm)
                                      End Sub,
                                      Sub(frm) sub発生(CType(frm, mFrmMCalender).mclMCalender1, "OnDateSelected", New DateRangeEventArgs(#5/10/1990#, #5/10/1990#)))
        ' Clicking the postcode label opens item 13's lookup in mode 241 even though focus is on
        ' 店舗From, and fills postcode From.
        sub発生(mfrm.lbl郵便, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.AreEqual(241, intMaster)
        Assert.AreEqual("100-0005", mfrm.txt郵便From.Text)
        mfrm.txt店舗To.Focus()
        subイベント処理()
        sub発生(mfrm.lbl生年月日, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        sub離れる(mfrm)
        ' The birth date label fills birth date From only; date From keeps its text although item
        ' 3 also uses the calendar.
        Assert.AreEqual({"1990/05/10", str日付}, {mfrm.txt生年月日From.Text, mfrm.txt日付From.Text})
    End Sub
End Class
