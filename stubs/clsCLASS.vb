'==========================================================================================
' Stand-in for the maker's master library clsCLASS (色・サイズ分類 master): reads table CLASS of the
' company through clsCommDB's shared base.
'==========================================================================================
Namespace clsCLASS
    Public Class mclsCLASS
        Inherits clsCommDB.mclsマスター基本
        Public Sub New()
            mstrTable = "CLASS"
        End Sub
    End Class
End Namespace
