Partial Public Class frmNewMain
    Inherits System.Windows.Forms.Form

End Class
