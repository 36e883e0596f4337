' Supports a customer-range selection form. It opens a calendar dialog to pick year-month or date
' bounds and writes the pick back into the matching From or To text box. It builds shared lookup
' DataTables keyed by CD with a name column, fills them through the master objects for the
' configured company, and binds them to paired From/To combo boxes, sorting by name where
' configured. The field being worked on is named by mintTag or an intTag value, and gudt項目Data
' supplies each item's screen position, flags, initial values and memo. The subGet…NM routines add
' the schema, which must exist before a table is filled or bound; several tables are filled
' separately by the matching …_Nm_Get routines.
Option Strict Off
Option Explicit On

Imports clsREGMF
Imports clsTenpo
Imports clsDBNRI
Imports clsBUNRI
Imports clsBUMON
Imports clsSIIRE
Imports clsMAKER
Imports clsTANTO
Imports clsZIPMF
Imports clsSYOHN
Imports clsKMF
Imports clsCLASS
Imports frmMASTER_GET
Partial Public Class mFrm顧客範囲
    Inherits System.Windows.Forms.Form


    '   機能：年月選択ルーチン、
    '                       （サブカレンダーを表示する）
    '   備考：
    '   最終更新：07/08/06
    '   最終更新：08/02/06
    '----------------------------------------------------------------------------
    Private Sub subCalender_Syori()
        ' Builds a new calendar dialog on each call and sets it up for the field in mintTag. It
        ' then shows the dialog modally and either hands the picked date to mclMCalender_Get or,
        ' on cancel, returns focus to the field. The instance is disposed afterwards.
        Dim frmFormInstance As New mFrmMCalender

        With frmFormInstance
            
            ' gintIni週開始曜日 maps 1 to Sunday through 7 to Saturday; any other value leaves the
            ' calendar's own first day of week unchanged.
            Select Case gintIni週開始曜日
                
                Case 1
                    .mclMCalender1.FirstDayOfWeek = System.Windows.Forms.Day.Sunday
                Case 2
                    .mclMCalender1.FirstDayOfWeek = System.Windows.Forms.Day.Monday
                Case 3
                    .mclMCalender1.FirstDayOfWeek = System.Windows.Forms.Day.Tuesday
                Case 4
                    .mclMCalender1.FirstDayOfWeek = System.Windows.Forms.Day.Wednesday
                Case 5
                    .mclMCalender1.FirstDayOfWeek = System.Windows.Forms.Day.Thursday
                Case 6
                    .mclMCalender1.FirstDayOfWeek = System.Windows.Forms.Day.Friday
                Case 7
                    .mclMCalender1.FirstDayOfWeek = System.Windows.Forms.Day.Saturday
            End Select
            
            ' Each case places the dialog 28 pixels below the item's stored row position, offset
            ' by C_Left_B for a From box or C_Left_E for a To box. It preselects the box's current
            ' value, or gintSTART_Date when that value is not a valid date.
            Select Case mintTag
                Case C_年月F
                    .Top = gudt項目Data(C_年月).mintPosY + 28
                    .Left = gudt項目Data(C_年月).mintPosX + C_Left_B
                    ' A year-month box holds only yyyy/MM, so the slash is removed and the number
                    ' is turned into the first of that month: "2008/02" gives 200802, times 100
                    ' plus 1 gives 20080201, formatted as "2008/02/01", which IsDate accepts.
                    If IsDate(Format(CInt(Replace(txt年月From.Text, "/", "")) * 100 + 1, "0000/00/00")) = True Then
                        .mclMCalender1.SelectionEnd() = Format(CInt(Replace(txt年月From.Text, "/", "")) * 100 + 1, "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd() = Format(gintSTART_Date, "0000/00/00")
                    End If
                    .Text = "年月の選択"
                Case C_年月T
                    .Top = gudt項目Data(C_年月).mintPosY + 28
                    .Left = gudt項目Data(C_年月).mintPosX + C_Left_E
                    If IsDate(Format(CInt(Replace(txt年月To.Text, "/", "")) * 100 + 1, "0000/00/00")) = True Then
                        .mclMCalender1.SelectionEnd() = Format(CInt(Replace(txt年月To.Text, "/", "")) * 100 + 1, "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd() = Format(gintSTART_Date, "0000/00/00")
                    End If
                    .Text = "年月の選択"
                Case C_日付F
                    .Top = gudt項目Data(C_日付).mintPosY + 28
                    .Left = gudt項目Data(C_日付).mintPosX + C_Left_B
                    ' Date boxes already hold yyyy/MM/dd, so removing the slashes and reformatting
                    ' with 0000/00/00 rebuilds the same text, e.g. "2008/02/06" to 20080206 to
                    ' "2008/02/06"; an impossible day such as 20080230 fails IsDate and the start
                    ' date is preselected instead.
                    If IsDate(Format(CInt(Replace(txt日付From.Text, "/", "")), "0000/00/00")) = True Then
                        .mclMCalender1.SelectionEnd() = Format(CInt(Replace(txt日付From.Text, "/", "")), "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd() = Format(gintSTART_Date, "0000/00/00")
                    End If

                    .Text = "年月日の選択"
                Case C_日付T
                    .Top = gudt項目Data(C_日付).mintPosY + 28
                    .Left = gudt項目Data(C_日付).mintPosX + C_Left_E
                    If IsDate(Format(CInt(Replace(txt日付To.Text, "/", "")), "0000/00/00")) = True Then
                        .mclMCalender1.SelectionEnd() = Format(CInt(Replace(txt日付To.Text, "/", "")), "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd() = Format(gintSTART_Date, "0000/00/00")
                    End If
                    .Text = "年月日の選択"
                Case C_誕生基準日F
                    .Top = gudt項目Data(C_誕生基準日).mintPosY + 28
                    .Left = gudt項目Data(C_誕生基準日).mintPosX + C_Left_B
                    If IsDate(Format(CInt(Replace(txt誕生基準日From.Text, "/", "")), "0000/00/00")) = True Then
                        .mclMCalender1.SelectionEnd() = Format(CInt(Replace(txt誕生基準日From.Text, "/", "")), "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd() = Format(gintSTART_Date, "0000/00/00")
                    End If
                    .Text = "年月日の選択"

                Case C_生年月日F
                    .Top = gudt項目Data(C_生年月日).mintPosY + 28
                    .Left = gudt項目Data(C_生年月日).mintPosX + C_Left_B
                    If IsDate(Format(CInt(Replace(txt生年月日From.Text, "/", "")), "0000/00/00")) = True Then
                        .mclMCalender1.SelectionEnd() = Format(CInt(Replace(txt生年月日From.Text, "/", "")), "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd() = Format(gintSTART_Date, "0000/00/00")
                    End If
                    .Text = "年月日の選択"
                Case C_生年月日T
                    .Top = gudt項目Data(C_生年月日).mintPosY + 28
                    .Left = gudt項目Data(C_生年月日).mintPosX + C_Left_E
                    If IsDate(Format(CInt(Replace(txt生年月日To.Text, "/", "")), "0000/00/00")) = True Then
                        .mclMCalender1.SelectionEnd() = Format(CInt(Replace(txt生年月日To.Text, "/", "")), "0000/00/00")
                    Else
                        .mclMCalender1.SelectionEnd() = Format(gintSTART_Date, "0000/00/00")
                    End If
                    .Text = "年月日の選択"
            End Select
            ' ShowDialog blocks until the calendar closes; mblnOutFlag and mdtmOutDate are read
            ' from the dialog after it returns, which is why Dispose comes only after this block.
            .ShowDialog()
            If .mblnOutFlag = True Then
                mclMCalender_Get(.mdtmOutDate)  'まず集計日を先にセット
            Else
                ' On cancel, focus is moved forward in tab order from the field and then one step
                ' back, which lands focus on the field again.
                Select Case mintTag
                    Case C_年月F
                        SelectNextControl(txt年月From, True, True, True, True)
                        SelectNextControl(ActiveControl, False, True, True, True)
                    Case C_年月T
                        SelectNextControl(txt年月To, True, True, True, True)
                        SelectNextControl(ActiveControl, False, True, True, True)
                    Case C_日付F
                        SelectNextControl(txt日付From, True, True, True, True)
                        SelectNextControl(ActiveControl, False, True, True, True)
                    Case C_日付T
                        txt日付To.Focus()
                        SelectNextControl(txt日付To, True, True, True, True)
                        SelectNextControl(ActiveControl, False, True, True, True)
                    Case C_誕生基準日F
                        SelectNextControl(txt誕生基準日From, True, True, True, True)
                        SelectNextControl(ActiveControl, False, True, True, True)
                    Case C_生年月日F
                        SelectNextControl(txt生年月日From, True, True, True, True)
                        SelectNextControl(ActiveControl, False, True, True, True)
                    Case C_生年月日T
                        txt生年月日To.Focus()
                        SelectNextControl(txt生年月日To, True, True, True, True)
                        SelectNextControl(ActiveControl, False, True, True, True)
                End Select
            End If
        End With
        ' Dispose releases the dialog's window now rather than at collection; Refresh then
        ' repaints the area of this form the dialog covered.
        frmFormInstance.Dispose()
        frmFormInstance = Nothing
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the date picked in the calendar into the box named by mintTag, then focuses that box
    ''' and moves on to the next control in tab order.
    ''' </summary>
    Private Sub mclMCalender_Get(ByVal dtmOutdate As Date)

        Dim IntYyyyMM As Integer

        Select Case mintTag

            Case C_年月F
                ' The picked day is dropped: 6 Feb 2008 formats as "200802", CInt gives 200802,
                ' and "0000/00" shows it as "2008/02".
                IntYyyyMM = CInt(Format(dtmOutdate, "yyyyMM"))
                txt年月From.Text = Format(IntYyyyMM, "0000/00")

                subSYyyyMm_To_SDate()

                ' When the year-month item has no separate To entry (mintToTxtFlag 0), the To box
                ' mirrors From, so the range covers that single month.
                If gudt項目Data(C_年月).mintToTxtFlag = 0 Then
                    txt年月To.Text = txt年月From.Text
                    subEYyyyMm_To_EDate()
                End If
                txt年月From.Focus()
                SelectNextControl(ActiveControl, True, True, True, True)
            Case C_年月T
                IntYyyyMM = CInt(Format(dtmOutdate, "yyyyMM"))
                txt年月To.Text = Format(IntYyyyMM, "0000/00")
                subEYyyyMm_To_EDate()
                txt年月To.Focus()
                SelectNextControl(ActiveControl, True, True, True, True)
            Case C_日付F
                txt日付From.Text = Format(dtmOutdate, "yyyy/MM/dd")
                txt日付From.Focus()
                SelectNextControl(ActiveControl, True, True, True, True)
            Case C_日付T
                txt日付To.Text = Format(dtmOutdate, "yyyy/MM/dd")
                txt日付To.Focus()
                SelectNextControl(ActiveControl, True, True, True, True)
            Case C_誕生基準日F
                txt誕生基準日From.Text = Format(dtmOutdate, "yyyy/MM/dd")
                txt誕生基準日From.Focus()
                SelectNextControl(ActiveControl, True, True, True, True)
            Case C_生年月日F
                txt生年月日From.Text = Format(dtmOutdate, "yyyy/MM/dd")
                txt生年月日From.Focus()
                SelectNextControl(ActiveControl, True, True, True, True)
            Case C_生年月日T
                txt生年月日To.Text = Format(dtmOutdate, "yyyy/MM/dd")
                txt生年月日To.Focus()
                SelectNextControl(ActiveControl, True, True, True, True)
        End Select

    End Sub

    '店名の取得
    Private Sub subGetTenpoNM()
        ' Adds an Integer CD column as primary key and an NM column to the shared table, then sets
        ' the company code and has the shop object fill it. Columns.Add raises an exception when a
        ' column of that name already exists, so each of these schema routines runs once per
        ' table.
        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        dtbKey(0) = gdtbTenpo.Columns.Add("CD", GetType(Integer))
        gdtbTenpo.PrimaryKey = dtbKey

        gdtbTenpo.Columns.Add("NM", GetType(String))

        With gobjTenpo
            .mintKAISYA = gintIni会社    '会社コード設定
            Call .fncSQL_DataTable_Index_Get(gdtbTenpo)
        End With

    End Sub

    '倉庫
    Private Sub subGetDbnriNM()

        ' Same schema-then-fill steps as the shop table, applied to the warehouse table.
        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        dtbKey(0) = gdtbDbnri.Columns.Add("CD", GetType(Integer))
        gdtbDbnri.PrimaryKey = dtbKey

        gdtbDbnri.Columns.Add("NM", GetType(String))

        With gobjDbnri
            .mintKAISYA = gintIni会社    '会社コード設定
            Call .fncSQL_DataTable_Index_Get(gdtbDbnri)
        End With

    End Sub

    '分類
    Private Sub subGetBunriNM()

        ' Same schema-then-fill steps, applied to the category table.
        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        dtbKey(0) = gdtbBunri.Columns.Add("CD", GetType(Integer))
        gdtbBunri.PrimaryKey = dtbKey

        gdtbBunri.Columns.Add("NM", GetType(String))

        With gobjBunri
            .mintKAISYA = gintIni会社    '会社コード設定
            Call .fncSQL_DataTable_Index_Get(gdtbBunri)
        End With

    End Sub

    '部門
    Private Sub subGetBumonNM()

        ' Same schema-then-fill steps, applied to the department table.
        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        dtbKey(0) = gdtbBumon.Columns.Add("CD", GetType(Integer))
        gdtbBumon.PrimaryKey = dtbKey

        gdtbBumon.Columns.Add("NM", GetType(String))

        With gobjBumon
            .mintKaisya = gintIni会社    '会社コード設定
            Call .fncSQL_DataTable_Index_Get(gdtbBumon)
        End With

    End Sub

    '仕入先
    Private Sub subGetSiireNM()

        ' Same schema-then-fill steps, applied to the supplier table.
        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        dtbKey(0) = gdtbSiire.Columns.Add("CD", GetType(Integer))
        gdtbSiire.PrimaryKey = dtbKey

        gdtbSiire.Columns.Add("NM", GetType(String))

        With gobjSiire
            .mintKAISYA = gintIni会社    '会社コード設定
            Call .fncSQL_DataTable_Index_Get(gdtbSiire)
        End With

    End Sub

    'メーカー
    Private Sub subGetMakerNM()

        ' Same schema-then-fill steps, applied to the maker table.
        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        dtbKey(0) = gdtbMaker.Columns.Add("CD", GetType(Integer))
        gdtbMaker.PrimaryKey = dtbKey

        gdtbMaker.Columns.Add("NM", GetType(String))

        With gobjMaker
            .mintKaisya = gintIni会社    '会社コード設定
            Call .fncSQL_DataTable_Index_Get(gdtbMaker)
        End With

    End Sub

    '担当者
    Private Sub subGetTantoNM()

        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        ' CD is typed Long here, while the shop, warehouse, category and similar tables use
        ' Integer.
        dtbKey(0) = gdtbTanto.Columns.Add("CD", GetType(Long))
        gdtbTanto.PrimaryKey = dtbKey

        gdtbTanto.Columns.Add("NM", GetType(String))

        With gobjTanto
            .mintKAISYA = gintIni会社    '会社コード設定
            Call .fncSQL_DataTable_Index_Get(gdtbTanto)
        End With

    End Sub

    '商品
    '2010/11/09 978
    Private Sub subGetSyohnNM(ByVal intType As Integer)
        ' Builds only the Long CD / NM schema; the rows come later from subgdtbSyohn_Nm_Get or
        ' subgdtbSyohn_Nm_Get条件.
        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        dtbKey(0) = gdtbSyohn.Columns.Add("CD", GetType(Long))
        gdtbSyohn.PrimaryKey = dtbKey

        gdtbSyohn.Columns.Add("NM", GetType(String))
    End Sub
    '2010/12/01
    '商品Nmを取得　SQL変更により
    Private Sub subgdtbSyohn_Nm_Get()
        ' Clear removes the rows but keeps the columns and primary key added in subGetSyohnNM, so
        ' the refill starts from an empty table.
        gdtbSyohn.Clear()   '明細クリア

        With gobjSyohn
            .mintKaisya = gintIni会社    '会社コード設定
            Call .fncSQL_DataTable_Index_Get(gdtbSyohn)
        End With
    End Sub
    '2010/12/01
    '商品Nmを条件取得　SQL変更により
    Private Sub subgdtbSyohn_Nm_Get条件()
        '事前チェック処理
        If FncSyohn_Home_Chk() = False Then Exit Sub

        ' Loads products for the processing shop, limited to the chosen category and department
        ' ranges. Nothing is loaded when FncSyohn_Home_Chk returns False, and unlike
        ' subgdtbSyohn_Nm_Get the table is not cleared here first.
        Dim intTenpo As Integer
        Dim intBunri_From As Integer
        Dim intBunri_To As Integer
        Dim intBumon_From As Integer
        Dim intBumon_To As Integer

        intTenpo = gFrmMs_Get.mintIn処理店舗
        ' An item not in use (mintFlag 0) means no filter and is sent as 0 to 9999. With a single
        ' box (mintToTxtFlag 0) the From value is both bounds, so "12" gives 12 to 12. Otherwise
        ' the From and To boxes give the range.
        If gudt項目Data(C_分類).mintFlag = 0 Then
            intBunri_From = 0
            intBunri_To = 9999
        Else
            If gudt項目Data(C_分類).mintToTxtFlag = 0 Then
                intBunri_From = CType(txt分類From.Text, Integer)
                intBunri_To = CType(txt分類From.Text, Integer)
            Else
                intBunri_From = CType(txt分類From.Text, Integer)
                intBunri_To = CType(txt分類To.Text, Integer)
            End If
        End If

        ' Department bounds follow the same three cases as the category bounds above.
        If gudt項目Data(C_部門).mintFlag = 0 Then
            intBumon_From = 0
            intBumon_To = 9999
        Else
            If gudt項目Data(C_部門).mintToTxtFlag = 0 Then
                intBumon_From = CType(txt部門From.Text, Integer)
                intBumon_To = CType(txt部門From.Text, Integer)
            Else
                intBumon_From = CType(txt部門From.Text, Integer)
                intBumon_To = CType(txt部門To.Text, Integer)
            End If
        End If

        With gobjSyohn
            .mintKaisya = gintIni会社    '会社コード設定
            Call .FncSQL_DataTable_Get_条件(gdtbSyohn, intTenpo, intBunri_From, intBunri_To, intBumon_From, intBumon_To)
        End With
    End Sub

    '得意先
    '2010/11/09 978
    Private Sub subGetKmfNM(ByVal intType As Integer)
        ' Builds the Long CD / NM schema. intType 2 also loads every customer at once; any other
        ' value leaves the table empty for a later subgdtbKmf_Nm_Get.
        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        dtbKey(0) = gdtbKmf.Columns.Add("CD", GetType(Long))
        gdtbKmf.PrimaryKey = dtbKey

        gdtbKmf.Columns.Add("NM", GetType(String))

        If intType = 2 Then
            Call subgdtbKmf_Nm_Get() '得意先Nmをすべて取得　SQL変更により
        End If

    End Sub

    '2010/11/09 978
    '得意先Nmを取得　SQL変更により
    Private Sub subgdtbKmf_Nm_Get()
        ' Rows are cleared first, and the fill uses fncSQL_DataTable_Index_Get2 rather than the
        ' Index_Get used by the other masters.
        gdtbKmf.Clear()   '明細クリア

        With gobjKmf
            .mintKaisya = gintIni会社    '会社コード設定
            Call .fncSQL_DataTable_Index_Get2(gdtbKmf)
        End With
    End Sub

    'クラス
    Private Sub subGetclassNM()

        ' Same schema-then-fill steps, applied to the class table.
        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        dtbKey(0) = gdtbClass.Columns.Add("CD", GetType(Integer))
        gdtbClass.PrimaryKey = dtbKey

        gdtbClass.Columns.Add("NM", GetType(String))

        With gobjClass
            .mintKaisya = gintIni会社    '会社コード設定
            Call .fncSQL_DataTable_Index_Get(gdtbClass)
        End With

    End Sub

    'レジ
    Private Sub subGetRegmfNM()

        ' Builds the schema only; rows come from subgdtbRegmf_Nm_Get or its shop-limited variant.
        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        dtbKey(0) = gdtbRegmf.Columns.Add("CD", GetType(Integer))
        gdtbRegmf.PrimaryKey = dtbKey

        gdtbRegmf.Columns.Add("NM", GetType(String))
    End Sub
    '2010/12/01
    'レジNmを取得　SQL変更により
    Private Sub subgdtbRegmf_Nm_Get()
        gdtbRegmf.Clear()   '明細クリア

        With gobjRegmf
            .mintKaisya = gintIni会社    '会社コード設定
            Call .fncSQL_DataTable_Index_Get(gdtbRegmf)
        End With
    End Sub
    '2010/12/01
    'レジNmを条件取得　SQL変更により
    Private Sub subgdtbRegmf_Nm_Get条件()
        '事前チェック処理
        If FncSyohn_Home_Chk() = False Then Exit Sub

        ' Same loader as subgdtbRegmf_Nm_Get but with mintTenpo set to the processing shop first.
        ' The table is not cleared here, and mintTenpo is not reset on the shared object
        ' afterwards.
        Dim intTenpo As Integer

        intTenpo = gFrmMs_Get.mintIn処理店舗

        With gobjRegmf
            .mintKaisya = gintIni会社    '会社コード設定
            .mintTenpo = intTenpo
            Call .fncSQL_DataTable_Index_Get(gdtbRegmf)
        End With
    End Sub
    '郵便
    Private Sub subGetZipNM(ByVal inttype As Integer)
        ' Postal codes are keyed by a String CD and carry their text in NM1, which is why the
        ' postal combos display NM1 instead of NM.
        Dim dtbKey As System.Data.DataColumn()
        Dim strFilter As String = ""

        ReDim dtbKey(0)
        dtbKey(0) = gdtbZipMF.Columns.Add("CD", GetType(String))
        gdtbZipMF.PrimaryKey = dtbKey

        gdtbZipMF.Columns.Add("NM1", GetType(String))
    End Sub

    '   機能：
    '   引数：               
    '   戻値：
    '   備考：呼ばれた時の必要な情報を取る
    '           　　満了した情報の管理
    '   更新：08/04/01
    '----------------------------------------------------------------------------
    Private Sub subgdtbZipMF_Nm_Get(ByVal intZip_Up As Integer)
        Dim dtbKey As System.Data.DataColumn()

        ' Rows are cleared before each fetch, and intZip_Up is passed through to the loader
        ' unchanged.
        gdtbZipMF.Clear()   '明細クリア
        With gobjZipMf
            .mintKAISYA = gintIni会社
            Call .fncSQL_DataTable_Index_Get_1(gdtbZipMF, intZip_Up)
        End With
    End Sub
    ''' <summary>
    ''' Binds shop, category and department to their From/To combos when the item flag is 1, and
    ''' customer and product when the flag is 2. Where the matching gintDispSort value is 1 the
    ''' table is sorted first. The sort must come before DataSource is set, because SubCboBox_Sort
    ''' repoints the table variable to a new table and empties the old one.
    ''' </summary>
    Public Sub subコンボボックスデータ設定()

        If gudt項目Data(C_店舗).mintFlag = 1 Then
            '店舗コンボボックスに設定
            If gintDispSort_03 = 1 Then
                Call SubCboBox_Sort(gdtbTenpo)
            End If
            cbo店舗From.DataSource = gdtbTenpo
            cbo店舗From.DisplayMember = "NM"
            ' Both combos share one DataTable; To gets its own BindingContext so that each keeps
            ' its own position and a pick in one does not move the other.
            cbo店舗To.BindingContext = New BindingContext
            cbo店舗To.DataSource = gdtbTenpo
            cbo店舗To.DisplayMember = "NM"
        End If

        If gudt項目Data(C_分類).mintFlag = 1 Then

            '分類コンボボックスに設定
            If gintDispSort_06 = 1 Then
                Call SubCboBox_Sort(gdtbBunri)
            End If
            cbo分類From.DataSource = gdtbBunri
            cbo分類From.DisplayMember = "NM"
            cbo分類To.BindingContext = New BindingContext
            cbo分類To.DataSource = gdtbBunri
            cbo分類To.DisplayMember = "NM"
        End If

        If gudt項目Data(C_部門).mintFlag = 1 Then
            '部門コンボボックスに設定
            If gintDispSort_05 = 1 Then
                Call SubCboBox_Sort(gdtbBumon)
            End If
            cbo部門From.DataSource = gdtbBumon
            cbo部門From.DisplayMember = "NM"
            cbo部門To.BindingContext = New BindingContext
            cbo部門To.DataSource = gdtbBumon
            cbo部門To.DisplayMember = "NM"
        End If

        If gudt項目Data(C_得意先).mintFlag = 2 Then
            '得意先コンボボックスに設定
            If gintDispSort_22 = 1 Then
                Call SubCboBox_Sort(gdtbKmf)
            End If
            cbo得意先From.DataSource = gdtbKmf
            cbo得意先From.DisplayMember = "NM"
            cbo得意先to.BindingContext = New BindingContext
            cbo得意先to.DataSource = gdtbKmf
            cbo得意先to.DisplayMember = "NM"
        End If

            ' Called whatever the flags are; the product routine checks its own item flag.
            Call subGdtbSyohn_To_cbo商品()


    End Sub

    '商品コンボボックスに設定
    Private Sub subGdtbSyohn_To_cbo商品()
        ' Binds the product combos only when the product item flag is 2, sorting by name first
        ' when gintDispSort_10 is 1.
        If gudt項目Data(C_商品).mintFlag = 2 Then
            '商品コンボボックスに設定
            If gintDispSort_10 = 1 Then
                Call SubCboBox_Sort(gdtbSyohn)
            End If
            cbo商品From.DataSource = gdtbSyohn
            cbo商品From.DisplayMember = "NM"
            cbo商品To.BindingContext = New BindingContext
            cbo商品To.DataSource = gdtbSyohn
            cbo商品To.DisplayMember = "NM"
        End If
    End Sub

    '郵便コンボボックスに設定
    Private Sub subGdtbZipMF_To_cbo郵便()
        ' The postal combos are bound only when the postal item flag is 2; they are not sorted
        ' here and display NM1.
        If gudt項目Data(C_郵便).mintFlag = 2 Then
            cbo郵便From.DataSource = gdtbZipMF
            cbo郵便From.DisplayMember = "NM1"
            cbo郵便To.BindingContext = New BindingContext
            cbo郵便To.DataSource = gdtbZipMF
            cbo郵便To.DisplayMember = "NM1"
        End If
    End Sub

    '   機能：コンボのデータソートルーチン
    '   引数：               
    '   戻値：
    '   備考：並べ替えしたいフィールドを指定する
    '           文字の場合、' 'でくくる
    '   更新：08/04/01
    '----------------------------------------------------------------------------
    Private Sub SubCboBox_Sort(ByRef dtbtable As DataTable)
        ' Sorts by copying: the default view orders rows by NM, and each row is imported in that
        ' order into a schema-only clone. The original is then emptied and the ByRef parameter is
        ' pointed at the clone, so the caller's variable ends up on the sorted table. Rows named
        ' b, a, c are imported as a, b, c.
        Dim strSortField As String = " NM "
        Dim dtvTable As System.Data.DataView = dtbtable.DefaultView
        Dim dtbNewTable As System.Data.DataTable = dtbtable.Clone
        Dim dtrRow As DataRowView


        dtvTable.Sort = strSortField
        For Each dtrRow In dtvTable
            dtbNewTable.ImportRow(dtrRow.Row)
        Next

        dtbtable.Clear()

        dtbtable = dtbNewTable
    End Sub
    '   機能：メモ設定
    '   引数：第１引数()
    '   戻値：
    '   備考：
    '
    '   更新：08/01/29
    '----------------------------------------------------------------------------
    Private Sub subメモ設定(ByVal intTag As Integer)
        ' Shows in lblMemo1 the memo of the item that a From or To tag belongs to; a tag not
        ' listed leaves the label as it was.
        Dim intMemoSet As Integer = 0


        intMemoSet = intTag

        'メモの設定
        Select Case intMemoSet
            Case C_店舗F, C_店舗T
                lblMemo1.Text = gudt項目Data(C_店舗).mstrMemo1
            Case C_年月F, C_年月T
                lblMemo1.Text = gudt項目Data(C_年月).mstrMemo1
            Case C_日付F, C_日付T
                lblMemo1.Text = gudt項目Data(C_日付).mstrMemo1
            Case C_分類F, C_分類T
                lblMemo1.Text = gudt項目Data(C_分類).mstrMemo1
            Case C_部門F, C_部門T
                lblMemo1.Text = gudt項目Data(C_部門).mstrMemo1
            Case C_商品F, C_商品T
                lblMemo1.Text = gudt項目Data(C_商品).mstrMemo1
            Case C_得意先F, C_得意先T
                lblMemo1.Text = gudt項目Data(C_得意先).mstrMemo1
            Case C_誕生基準日F, C_誕生基準日T
                lblMemo1.Text = gudt項目Data(C_誕生基準日).mstrMemo1
            Case C_年齢F, C_年齢T
                lblMemo1.Text = gudt項目Data(C_年齢).mstrMemo1
            Case C_生年月日F, C_生年月日T
                lblMemo1.Text = gudt項目Data(C_生年月日).mstrMemo1
            Case C_地区F, C_地区T
                lblMemo1.Text = gudt項目Data(C_地区).mstrMemo1
            Case C_ランクF, C_ランクT
                lblMemo1.Text = gudt項目Data(C_ランク).mstrMemo1
            Case C_順位F, C_順位T
                lblMemo1.Text = gudt項目Data(C_順位).mstrMemo1
            Case C_郵便F, C_郵便T
                lblMemo1.Text = gudt項目Data(C_郵便).mstrMemo1
            Case C_金額F, C_金額T
                lblMemo1.Text = gudt項目Data(C_金額).mstrMemo1
        End Select

    End Sub

    Private Sub txtランクFrom_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtランクFrom.LostFocus

        ' mblnERR_On is cleared on each pass and set only when an empty box is filled with the
        ' default; mconCONTROL keeps ActiveControl as it stands during this event.
        mblnERR_On = False
        mconCONTROL = ActiveControl

        'エラーの場合は、処理を抜ける
        If mblnChk_Cancel Or txtランクFrom.NnsErrValue = True Then
        Else
            '今回NAME欄に何も入力されていないでFOCUS移動した場合
            If txtランクFrom.Text = "" Then
                ' An empty box gets the item's initial From value, e.g. an mlngInitFrom of 1
                ' becomes "1", and mblnERR_On marks that the value was defaulted.
                txtランクFrom.Text = gudt項目Data(C_ランク).mlngInitFrom
                mblnERR_On = True
            End If

            ' A From of "0" is the minimum and is not copied to the To box. Any other value is
            ' copied when mintCopyFlag is 1, so "3" makes To "3".
            If txtランクFrom.Text = "0" Then
                '最小は０とする
            Else
                If gudt項目Data(C_ランク).mintCopyFlag = 1 Then
                    txtランクto.Text = txtランクFrom.Text
                End If
            End If
            mblnFromTo = False
        End If

        ' mblnChk_Cancel suppresses the defaulting and copying for one pass only. It is cleared
        ' here and set again only while this box still reports an error, so only the next
        ' LostFocus skips that work.
        mblnChk_Cancel = False

        If txtランクFrom.NnsErrValue = True Then
            mblnChk_Cancel = True ' C_PreControl = ActiveControlが起動しないため
            Exit Sub
        End If

    End Sub

End Class
