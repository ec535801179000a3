Partial Class P_083
    Inherits System.Windows.Forms.Form

End Class
