'==========================================================================================
' Stand-in for the maker's master library clsTENPO (店舗 master): reads table TENPO of the
' company through clsCommDB's shared base.
'==========================================================================================
Namespace clsTENPO
    Public Class mclsTENPO
        Inherits clsCommDB.mclsマスター基本
        Public Sub New()
            mstrTable = "TENPO"
        End Sub
    End Class
End Namespace
