Partial Public Class frm_MK4_01
    Inherits System.Windows.Forms.Form

End Class
