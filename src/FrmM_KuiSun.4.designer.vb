Partial Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

End Class
