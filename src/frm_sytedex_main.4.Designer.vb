Partial Class frm_sytedex_main
    Inherits System.Windows.Forms.Form

End Class
