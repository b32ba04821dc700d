Partial Class cctlRADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

End Class
