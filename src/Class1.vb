''' <summary>
''' Keeps WithEvents references to HO_CAD.HocApp, HO_CADpao.HO_CADpaoApp and HocPlanDoc objects so
''' their events can be handled.
''' </summary>
Public Class Class1
    Private HocClass As Class1

    Public WithEvents HocApp1 As HO_CAD.HocApp

    Public WithEvents HocPaoApp1 As HO_CADpao.HO_CADpaoApp

    Public WithEvents HocPlan1 As HO_CADpao.HocPlanDoc


End Class
