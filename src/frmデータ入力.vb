Public Class frmデータ入力
    Inherits System.Windows.Forms.Form
End Class
