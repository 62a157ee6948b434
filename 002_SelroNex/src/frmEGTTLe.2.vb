Partial Public Class frmEGTTLe
    Inherits System.Windows.Forms.Form

End Class
