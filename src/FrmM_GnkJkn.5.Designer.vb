Partial Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

End Class
