'==========================================================================================
' Stand-in for the maker's master library clsTANTO (staff), table TANTO: one staff member
' by code with name and password (0: none), or all staff of the company.
'==========================================================================================
Namespace clsTANTO
    Public Class mclsTANTO
        Inherits clsCommDB.mclsマスター基本
        Public mlngCD As Long
        Public mstrTANTO_Name As String = ""
        Public mintPassWord As Integer

        Public Sub New()
            mstrTable = "TANTO"
        End Sub

        Public Function fncTANTO_Check() As Boolean
            Dim drw As DataRow = fncRow("SELECT NM, PASSWORD FROM TANTO WHERE KAISYA = :KAISYA AND CD = :CD", ":KAISYA", mintKAISYA, ":CD", mlngCD)
            mstrTANTO_Name = ""
            mintPassWord = 0
            If drw Is Nothing Then Return False
            mstrTANTO_Name = drw("NM").ToString
            mintPassWord = CInt(drw("PASSWORD"))
            Return True
        End Function
    End Class
End Namespace
