Partial Public Class frmGarnet
    Inherits System.Windows.Forms.Form

End Class
