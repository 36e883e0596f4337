'==========================================================================================
' Stand-in for the maker's master library clsSIIRE (仕入先 master): reads table SIIRE of the
' company through clsCommDB's shared base.
'==========================================================================================
Namespace clsSIIRE
    Public Class mclsSIIRE
        Inherits clsCommDB.mclsマスター基本
        Public Sub New()
            mstrTable = "SIIRE"
        End Sub
    End Class
End Namespace
