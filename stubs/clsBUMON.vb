'==========================================================================================
' Stand-in for the maker's master library clsBUMON (部門 master): reads table BUMON of the
' company through clsCommDB's shared base.
'==========================================================================================
Namespace clsBUMON
    Public Class mclsBUMON
        Inherits clsCommDB.mclsマスター基本
        Public Sub New()
            mstrTable = "BUMON"
        End Sub
    End Class
End Namespace
