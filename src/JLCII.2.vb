Partial Class JLCII
    Inherits System.Windows.Forms.Form

End Class
