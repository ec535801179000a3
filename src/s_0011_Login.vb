' Placeholder until this screen's own issue is done.
Public Class s_0011_Login
    Inherits System.Windows.Forms.Form
End Class
