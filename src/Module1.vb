''' <summary>
''' Shared form references; the main window and data sheet each store themselves here when they
''' load.
''' </summary>
Module Module1
    Public fMain As frmMain
    Public fデータ As frmデータシート
    Public f横断 As frm横断計画
End Module
