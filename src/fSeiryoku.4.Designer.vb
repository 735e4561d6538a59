Partial Class fSeiryoku
    Inherits System.Windows.Forms.Form

End Class
