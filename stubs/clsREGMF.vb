'==========================================================================================
' Stand-in for the maker's master library clsREGMF (registers): the registers of one store
' (mintTenpo) of the company, table REGMF.
'==========================================================================================
Namespace clsREGMF
    Public Class mclsREGMF
        Inherits clsCommDB.mclsマスター基本
        Public mintTenpo As Integer

        Public Overrides Function fncSQL_DataTable_Index_Get(ByVal dtb As DataTable) As Boolean
            Return clsCommDB.fncSQL_Fill(mcnnMate, dtb, "SELECT CD, NM FROM REGMF WHERE KAISYA = :KAISYA AND TENPO = :TENPO ORDER BY CD", ":KAISYA", mintKAISYA, ":TENPO", mintTenpo) > 0
        End Function
    End Class
End Namespace
