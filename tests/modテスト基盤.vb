'   テストの下準備: テスト用データベース、呼び出し側と同じ項目設定の画面、キー操作
Imports System.Reflection
Imports Mono.Data.Sqlite

Module modテスト基盤
    Private ReadOnly mthOnKeyDown As MethodInfo = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)

    '   実行フォルダの mate.db を src/schema.sql とテストデータで作り直す
    Public Sub subDB作成()
        Dim strDir As String = AppDomain.CurrentDomain.BaseDirectory
        ' mate.db is deleted first so each call starts from the same rows; File.Delete does not
        ' fail when the file is absent.
        IO.File.Delete(IO.Path.Combine(strDir, "mate.db"))
        Using cnn As New SqliteConnection("Data Source=" & IO.Path.Combine(strDir, "mate.db"))
            cnn.Open()
            ' schema.sql runs before testdata.sql so the tables exist when the rows go in.
            For Each strFile As String In {"schema.sql", "testdata.sql"}
                Using cmd As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(strDir, strFile)), cnn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    '   全 15 項目(範囲・コピーあり)、ラジオ 2 の 6 択(6: 期間指定)、チェック 1 の画面
    Public Function fnc画面(Optional ByVal sub設定 As Action(Of mFrm顧客範囲) = Nothing) As mFrm顧客範囲
        ' Index i holds item i's initial From, To and byte limit; index 0 is never read because
        ' the loop runs 1 to 15. Item 6, for example, starts at 1001-1003 with 13 bytes.
        Dim lngFrom() As Long = {0, 1, 0, 0, 1, 10, 1001, 1, 0, 20, 0, 1, 1, 1000001, 1, 0}
        Dim lngTo() As Long = {0, 3, 0, 0, 3, 30, 1003, 100, 0, 29, 0, 99, 9, 5300001, 100, 99999999}
        Dim intByte() As Integer = {0, 5, 6, 8, 4, 4, 13, 9, 8, 3, 8, 5, 2, 7, 4, 8}
        Dim frm As New mFrm顧客範囲

        subDB作成()
        For i As Integer = 1 To 15
            With frm.gudt項目Data(i)
                .mstrName = "項目" & i
                .mintFlag = 1
                .mintPosX = 20
                ' Items stand 36 pixels apart: item 1 at y 96 (60 + 36), item 15 at y 600 (60 +
                ' 540).
                .mintPosY = 60 + i * 36
                .mintIndex = i
                .mintTabStop = 1
                .mintToTxtFlag = 1
                .mlngInitFrom = lngFrom(i)
                .mlngInitTo = lngTo(i)
                .mintNnsMaxByte = intByte(i)
                .mintCopyFlag = 1
                .mstrMemo1 = "メモ" & i
            End With
        Next
        With frm.gudtラジオボックス項目Data(2)
            .mintFlag = 1 : .mstrGbxNm = "集計単位" : .mintLocationX = 640 : .mintLocationY = 96 : .mintSizeWidth = 340 : .mintSizeHeight = 130
            .mblnchkNm1Flag = True : .mstrchkNm1 = "日別" : .mblnchkNm2Flag = True : .mstrchkNm2 = "週別"
            .mblnchkNm6Flag = True : .mstrchkNm6 = "期間指定" : .mblnchkNm6_Chk = True
        End With
        With frm.gudtチェックボックス項目Data(1)
            .mintFlag = 1 : .mstrGbxNm = "出力条件" : .mintLocationX = 640 : .mintLocationY = 240 : .mintSizeWidth = 340 : .mintSizeHeight = 100
            .mblnchkNm1Flag = True : .mstrchkNm1 = "退会者を含む" : .mblnchkNm2Flag = True : .mstrchkNm2 = "DM不要を除く"
        End With
        ReDim frm.gudtCommandData(1)
        frm.Fkey(1) = True
        frm.Fkey(3) = True
        frm.Fkey(12) = True
        frm.Fkey(13) = True
        ' The caller's setup runs after these defaults and before Show, so its changes replace
        ' them.
        If sub設定 IsNot Nothing Then sub設定(frm)
        frm.Show()
        subイベント処理()
        Return frm
    End Function

    Public Sub subイベント処理()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    '   キー押下: フォームの KeyPreview、次にフォーカスのあるコントロール
    Public Sub subキー(ByVal frm As Form, ByVal key As Keys)
        ' One KeyEventArgs serves both calls, so a form handler that sets Handled keeps the key
        ' from the control; with no active control only the form sees the key.
        Dim e As New KeyEventArgs(key)
        mthOnKeyDown.Invoke(frm, {e})
        If Not e.Handled AndAlso frm.ActiveControl IsNot Nothing Then mthOnKeyDown.Invoke(frm.ActiveControl, {e})
        subイベント処理()
    End Sub

    '   入力ボックスから離れる(チェックボックスへ)
    Public Sub sub離れる(ByVal frm As mFrm顧客範囲)
        frm.chk1_1.Focus()
        subイベント処理()
    End Sub

    '   コントロールのイベントを起こす(On... を呼ぶ): クリック・選択などの操作の代わり
    Public Sub sub発生(ByVal ctl As Object, ByVal strOn As String, ByVal e As EventArgs)
        ' The On... overload is picked by the runtime type of e, for example EventArgs for
        ' OnClick.
        ctl.GetType().GetMethod(strOn, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(ctl, {e})
        subイベント処理()
    End Sub

    '   ボックスに入って打ち込み、Tab(または Enter)で離れる
    Public Sub sub入力(ByVal frm As Form, ByVal txt As TextBox, ByVal strText As String, Optional ByVal key As Keys = Keys.Tab)
        txt.Focus()
        subイベント処理()
        txt.Text = strText
        If key = Keys.Tab Then
            ' This moves focus as the Tab key would, forward over tab stops with wrap; any other
            ' key goes through subキー to the form's own key handling.
            frm.SelectNextControl(txt, True, True, True, True)
            subイベント処理()
        Else
            subキー(frm, key)
        End If
    End Sub
End Module

'   モーダルのダイアログ(検索・カレンダー・パスワード・メッセージ)が出たら、予約した順に操作する
Public Class clsダイアログ応答
    ''' <summary>
    ''' A WinForms timer keeps ticking on the UI thread inside ShowDialog's modal loop, so queued
    ''' actions reach a dialog while the test's call is blocked in it.
    ''' </summary>
    Private WithEvents mtmr As New Timer With {.Interval = 50}
    Private mque As New Queue(Of Action(Of Form))
    Private mlst表示 As New List(Of Form)
    Public mlst履歴 As New List(Of Form)

    Public Sub New(ByVal ParamArray acts() As Action(Of Form))
        For Each act As Action(Of Form) In acts
            mque.Enqueue(act)
        Next
        mtmr.Start()
    End Sub

    Private Sub mtmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mtmr.Tick
        ' Hidden forms drop out first, so the same form shown again later counts as a new
        ' appearance and takes the next action.
        mlst表示.RemoveAll(Function(frm) Not frm.Visible)
        For Each frm As Form In Application.OpenForms
            ' At most one new modal form is handled per tick; with the queue empty the dialog is
            ' closed, so an unplanned dialog cannot stall the test.
            If frm.Visible AndAlso frm.Modal AndAlso Not mlst表示.Contains(frm) Then
                mlst表示.Add(frm)
                mlst履歴.Add(frm)
                If mque.Count = 0 Then
                    frm.Close()
                Else
                    mque.Dequeue()(frm)
                End If
                Exit For
            End If
        Next
    End Sub

    Public Sub sub終了()
        mtmr.Stop()
    End Sub

    '   検索ダイアログで lngCD の行を選ぶ
    Public Shared Function fnc選択(ByVal lngCD As Long) As Action(Of Form)
        ' The last row whose CD equals lngCD is selected; if none matches, the first row, which
        ' was selected when the list loaded, is returned.
        Return Sub(frm)
                   Dim dlg As frmMASTER_GET.mfrmMASTER_GET = CType(frm, frmMASTER_GET.mfrmMASTER_GET)
                   For i As Integer = 0 To dlg.dtb一覧.Rows.Count - 1
                       If CLng(dlg.dtb一覧.Rows(i)("CD")) = lngCD Then dlg.lst一覧.SelectedIndex = i
                   Next
                   dlg.btnOK.PerformClick()
               End Sub
    End Function
End Class

'   画面を開くテストの共通: 後始末と、ダイアログへの応答の予約
Public MustInherit Class clsテスト画面
    Protected mfrm As mFrm顧客範囲
    Protected mobj応答 As clsダイアログ応答

    ''' <summary>
    ''' NUnit runs this after each test; the responder is stopped first so its timer cannot act
    ''' while the screen closes.
    ''' </summary>
    <TearDown()>
    Public Sub 後始末()
        If mobj応答 IsNot Nothing Then mobj応答.sub終了()
        If mfrm IsNot Nothing AndAlso Not mfrm.IsDisposed Then mfrm.Close()
        mfrm = Nothing
    End Sub

    ''' <summary>
    ''' Stops any earlier responder so only this plan answers; call it before the step that opens
    ''' the dialog.
    ''' </summary>
    Protected Sub sub応答(ByVal ParamArray acts() As Action(Of Form))
        If mobj応答 IsNot Nothing Then mobj応答.sub終了()
        mobj応答 = New clsダイアログ応答(acts)
    End Sub
End Class
