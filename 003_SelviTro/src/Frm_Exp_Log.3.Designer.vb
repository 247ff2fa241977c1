Partial Class Frm_Exp_Log
    Inherits System.Windows.Forms.Form

End Class
