'==========================================================================================
' Stand-in for the maker's master library clsMAKER (メーカー master): reads table MAKER of the
' company through clsCommDB's shared base.
'==========================================================================================
Namespace clsMAKER
    Public Class mclsMAKER
        Inherits clsCommDB.mclsマスター基本
        Public Sub New()
            mstrTable = "MAKER"
        End Sub
    End Class
End Namespace
