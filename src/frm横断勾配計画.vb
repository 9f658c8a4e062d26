Public Class frm横断勾配計画
    Inherits System.Windows.Forms.Form
End Class
