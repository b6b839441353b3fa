Partial Class frmTIMECLOCK
    Inherits System.Windows.Forms.Form

End Class
