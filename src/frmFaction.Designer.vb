Partial Class frm势力
    Inherits System.Windows.Forms.Form

End Class
