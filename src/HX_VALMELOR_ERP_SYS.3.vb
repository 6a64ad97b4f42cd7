Partial Public Class HX_VALMELOR_ERP_SYS
    Inherits System.Windows.Forms.Form

End Class
