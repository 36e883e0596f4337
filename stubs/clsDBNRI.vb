'==========================================================================================
' Stand-in for the maker's master library clsDBNRI (倉庫 master): reads table DBNRI of the
' company through clsCommDB's shared base.
'==========================================================================================
Namespace clsDBNRI
    Public Class mclsDBNRI
        Inherits clsCommDB.mclsマスター基本
        Public Sub New()
            mstrTable = "DBNRI"
        End Sub
    End Class
End Namespace
