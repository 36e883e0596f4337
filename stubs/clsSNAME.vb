'==========================================================================================
' Stand-in for the maker's master library clsSNAME (other names), table SNAME: VALUE1 of
' one key (company, MAIN, SUB).
'==========================================================================================
Namespace clsSNAME
    Public Structure udtSNAME
        Public mintKAISYA As Integer
        Public mintMAIN As Integer
        Public mlngSUB As Long
        Public mdecVALUE1 As Decimal
    End Structure

    Public Class mclsSNAME
        Inherits clsCommDB.mclsマスター基本
        Public mudtSNAME(0) As udtSNAME

        Public Function fncその他名_get() As Boolean
            With mudtSNAME(0)
                Dim drw As DataRow = fncRow("SELECT VALUE1 FROM SNAME WHERE KAISYA = :KAISYA AND MAIN = :MAIN AND SUB = :SUB", ":KAISYA", .mintKAISYA, ":MAIN", .mintMAIN, ":SUB", .mlngSUB)
                If drw Is Nothing Then Return False
                .mdecVALUE1 = CDec(drw("VALUE1"))
            End With
            Return True
        End Function
    End Class
End Namespace
