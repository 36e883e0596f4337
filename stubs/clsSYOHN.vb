'==========================================================================================
' Stand-in for the maker's master library clsSYOHN (products), table SYOHN: all products of
' the company, or those of one store within category and department ranges.
'==========================================================================================
Namespace clsSYOHN
    Public Class mclsSYOHN
        Inherits clsCommDB.mclsマスター基本
        Public Sub New()
            mstrTable = "SYOHN"
        End Sub

        '   店舗の商品のうち分類・部門が範囲内のもの(表は読み直す)
        Public Function FncSQL_DataTable_Get_条件(ByVal dtb As DataTable, ByVal intTenpo As Integer, ByVal intBunri_From As Integer, ByVal intBunri_To As Integer, ByVal intBumon_From As Integer, ByVal intBumon_To As Integer) As Boolean
            dtb.Clear()
            Return clsCommDB.fncSQL_Fill(mcnnMate, dtb, "SELECT CD, NM FROM SYOHN WHERE KAISYA = :KAISYA AND TENPO = :TENPO AND BUNRI BETWEEN :BUNRI_F AND :BUNRI_T AND BUMON BETWEEN :BUMON_F AND :BUMON_T ORDER BY CD",
                ":KAISYA", mintKAISYA, ":TENPO", intTenpo, ":BUNRI_F", intBunri_From, ":BUNRI_T", intBunri_To, ":BUMON_F", intBumon_From, ":BUMON_T", intBumon_To) > 0
        End Function
    End Class
End Namespace
