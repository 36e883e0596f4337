'==========================================================================================
' Stand-in for the maker's master library clsKMF (customers), table KMF: one customer by
' code, or all customers of the company.
'==========================================================================================
Namespace clsKMF
    Public Class mclsKMF
        Inherits clsCommDB.mclsマスター基本
        Public mlngCd As Long
        Public mstrKmf_Name As String = ""

        Public Sub New()
            mstrTable = "KMF"
        End Sub

        Public Sub sub顧客_Clear_All()
            mlngCd = 0
            mstrKmf_Name = ""
        End Sub

        '   mlngCd の顧客があれば名称を mstrKmf_Name へ
        Public Function fncKmf_Check() As Boolean
            Dim drw As DataRow = fncRow("SELECT NM FROM KMF WHERE KAISYA = :KAISYA AND CD = :CD", ":KAISYA", mintKAISYA, ":CD", mlngCd)
            If drw Is Nothing Then Return False
            mstrKmf_Name = drw("NM").ToString
            Return True
        End Function

        Public Function fncSQL_DataTable_Index_Get2(ByVal dtb As DataTable) As Boolean
            Return fncSQL_DataTable_Index_Get(dtb)
        End Function
    End Class
End Namespace
