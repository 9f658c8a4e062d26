' Stand-in for the HO-CAD automation library (HO_CAD / HO_CADpao), a CAD program that cannot be had here.
' Class1 only declares WithEvents fields of these three types and calls none of their members, so they are empty.
Namespace HO_CAD
    Public Class HocApp
    End Class
End Namespace

Namespace HO_CADpao
    Public Class HO_CADpaoApp
    End Class

    Public Class HocPlanDoc
    End Class
End Namespace
