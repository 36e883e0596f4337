'==========================================================================================
' Stand-in for the maker's master library clsSYSTM (system record), table SYSTM: the first
' month of the business year (HAJIME) and the closing day (SIME) of the company.
'==========================================================================================
Namespace clsSYSTM
    Public Structure udtSYSTM
        Public mintKAISYA As Integer
        Public mintHAJIME As Integer
        Public mintSIME As Integer
    End Structure

    Public Class mclsSYSTM
        Inherits clsCommDB.mclsマスター基本
        Public mudtSYSTM(0) As udtSYSTM

        Public Sub subシステム_Clear_All()
            mudtSYSTM(0) = New udtSYSTM
        End Sub

        Public Function fncシステム_get() As Boolean
            With mudtSYSTM(0)
                Dim drw As DataRow = fncRow("SELECT HAJIME, SIME FROM SYSTM WHERE KAISYA = :KAISYA", ":KAISYA", .mintKAISYA)
                If drw Is Nothing Then Return False
                .mintHAJIME = CInt(drw("HAJIME"))
                .mintSIME = CInt(drw("SIME"))
            End With
            Return True
        End Function
    End Class
End Namespace
