Partial Class FrmPreferenze
    Inherits System.Windows.Forms.Form

End Class
