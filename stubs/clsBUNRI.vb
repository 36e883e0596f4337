'==========================================================================================
' Stand-in for the maker's master library clsBUNRI (分類 master): reads table BUNRI of the
' company through clsCommDB's shared base.
'==========================================================================================
Namespace clsBUNRI
    Public Class mclsBUNRI
        Inherits clsCommDB.mclsマスター基本
        Public Sub New()
            mstrTable = "BUNRI"
        End Sub
    End Class
End Namespace
