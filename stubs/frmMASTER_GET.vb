'==========================================================================================
' Stand-in for the maker's lookup dialog frmMASTER_GET: lists code and name of one master
' (mintInMaster) under the conditions whose flags are set, in name order where the master's
' display-order field is 1, and returns the chosen row (Enter, OK or double-click);
' Escape returns nothing. Masters: 1 stores, 2 categories, 3 departments, 4 products of
' store mintIn処理店舗, 7 customers, 14 staff, 101 products of that store within Cond1
' (category) and Cond2 (department), 241 postal codes whose first three digits lie in Cond1.
'==========================================================================================
Imports System.Data.OracleClient
Imports System.Collections.Generic

Namespace frmMASTER_GET
    Public Class mfrmMASTER_GET
        Inherits Form

        Public mcnnMate As OracleConnection
        Public mintInKaisya As Integer
        Public mintInMaster As Integer
        Public mintIn処理店舗 As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String = ""
        Public mlngInCond1_From As Long
        Public mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String = ""
        Public mlngInCond2_From As Long
        Public mlngInCond2_To As Long
        Public intDispSort_03, intDispSort_04, intDispSort_05, intDispSort_06, intDispSort_07, intDispSort_08, intDispSort_09, intDispSort_10 As Integer
        Public intDispSort_14, intDispSort_22, intDispSort_23, intDispSort_1303, intDispSort_1306, intDispSort_1308 As Integer

        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String = ""

        Public dtb一覧 As New DataTable
        Public lbl条件 As New Label With {.Dock = DockStyle.Top, .Height = 24}
        Public WithEvents lst一覧 As New ListBox With {.Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 11)}
        Public WithEvents btnOK As New Button With {.Text = "OK", .Dock = DockStyle.Bottom}
        Public btnCancel As New Button With {.Text = "取消", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Bottom}

        Public Sub New()
            Text = "検索"
            ClientSize = New Size(420, 360)
            StartPosition = FormStartPosition.CenterScreen
            Controls.AddRange({lst一覧, lbl条件, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        Private Sub mfrmMASTER_GET_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
            If Not Visible Then Exit Sub
            mblnOutFlag = False
            mlngOutCD = 0
            mstrOutNM = ""
            sub一覧読込()
        End Sub

        Private Sub sub一覧読込()
            Dim strSQL As String = ""
            Dim strCond1 As String = ""
            Dim intSort As Integer = 0

            dtb一覧 = New DataTable
            lst一覧.Items.Clear()
            Select Case mintInMaster
                Case 1 : strSQL = "SELECT CD, NM FROM TENPO WHERE KAISYA = :KAISYA" : intSort = intDispSort_03
                Case 2 : strSQL = "SELECT CD, NM FROM BUNRI WHERE KAISYA = :KAISYA" : intSort = intDispSort_06
                Case 3 : strSQL = "SELECT CD, NM FROM BUMON WHERE KAISYA = :KAISYA" : intSort = intDispSort_05
                Case 4, 101 : strSQL = "SELECT CD, NM FROM SYOHN WHERE KAISYA = :KAISYA AND TENPO = :TENPO" : intSort = intDispSort_10 : strCond1 = "BUNRI"
                Case 7 : strSQL = "SELECT CD, NM FROM KMF WHERE KAISYA = :KAISYA" : intSort = intDispSort_22
                Case 14 : strSQL = "SELECT CD, NM FROM TANTO WHERE KAISYA = :KAISYA"
                Case 241 : strSQL = "SELECT CD, NM1 || NM2 AS NM FROM ZIPMF WHERE 1 = 1" : strCond1 = "CD / 10000"
                Case Else : Exit Sub
            End Select
            lbl条件.Text = ""
            If mblnInCond1_Flag Then
                strSQL &= " AND " & strCond1 & " BETWEEN :C1_F AND :C1_T"
                lbl条件.Text = mstrInCond1_Name & ":" & mlngInCond1_From & "-" & mlngInCond1_To & "  "
            End If
            If mblnInCond2_Flag Then
                strSQL &= " AND BUMON BETWEEN :C2_F AND :C2_T"
                lbl条件.Text &= mstrInCond2_Name & ":" & mlngInCond2_From & "-" & mlngInCond2_To
            End If
            strSQL &= If(intSort = 1, " ORDER BY NM, CD", " ORDER BY CD")

            Dim aryBind() As Object = {":KAISYA", mintInKaisya, ":TENPO", mintIn処理店舗, ":C1_F", mlngInCond1_From, ":C1_T", mlngInCond1_To, ":C2_F", mlngInCond2_From, ":C2_T", mlngInCond2_To}
            Dim lstBind As New List(Of Object)
            For i As Integer = 0 To aryBind.Length - 2 Step 2
                If strSQL.Contains(CStr(aryBind(i))) Then lstBind.AddRange({aryBind(i), aryBind(i + 1)})
            Next
            clsCommDB.fncSQL_Fill(mcnnMate, dtb一覧, strSQL, lstBind.ToArray())

            For Each drw As DataRow In dtb一覧.Rows
                lst一覧.Items.Add(String.Format("{0,14}  {1}", drw("CD"), drw("NM")))
            Next
            If lst一覧.Items.Count > 0 Then lst一覧.SelectedIndex = 0
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click, lst一覧.DoubleClick
            If lst一覧.SelectedIndex < 0 Then Exit Sub
            mlngOutCD = CLng(dtb一覧.Rows(lst一覧.SelectedIndex)("CD"))
            mstrOutNM = dtb一覧.Rows(lst一覧.SelectedIndex)("NM").ToString
            mblnOutFlag = True
            DialogResult = DialogResult.OK
        End Sub
    End Class
End Namespace
