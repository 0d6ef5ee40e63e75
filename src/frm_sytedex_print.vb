Public Class frm_sytedex_print
    Inherits System.Windows.Forms.Form
End Class
