Partial Class frmMT0320
    Inherits System.Windows.Forms.Form

End Class
