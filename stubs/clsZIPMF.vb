'==========================================================================================
' Stand-in for the maker's master library clsZIPMF (postal codes, 7 digits), table ZIPMF:
' one code's names (NM1 prefecture and city, NM2 town), or the codes of one 3-digit head.
'==========================================================================================
Namespace clsZIPMF
    Public Structure udtZIPMF
        Public mintCD As Integer
        Public mstrNM1 As String
        Public mstrNM2 As String
    End Structure

    Public Class mclsZIPMF
        Inherits clsCommDB.mclsマスター基本
        Public mudtZIPMF(0) As udtZIPMF

        Public Sub sub_Clear_All()
            mudtZIPMF(0) = New udtZIPMF With {.mstrNM1 = "", .mstrNM2 = ""}
        End Sub

        '   mudtZIPMF(0).mintCD の名称を読む
        Public Function fnc郵便番号_get() As Boolean
            Dim drw As DataRow = fncRow("SELECT NM1, NM2 FROM ZIPMF WHERE CD = :CD", ":CD", mudtZIPMF(0).mintCD)
            If drw Is Nothing Then Return False
            mudtZIPMF(0).mstrNM1 = drw("NM1").ToString
            mudtZIPMF(0).mstrNM2 = drw("NM2").ToString
            Return True
        End Function

        '   上３桁が intZip_Up の郵便番号の CD, NM1
        Public Function fncSQL_DataTable_Index_Get_1(ByVal dtb As DataTable, ByVal intZip_Up As Integer) As Boolean
            Return clsCommDB.fncSQL_Fill(mcnnMate, dtb, "SELECT CD, NM1 FROM ZIPMF WHERE CD / 10000 = :UP ORDER BY CD", ":UP", intZip_Up) > 0
        End Function
    End Class
End Namespace
