' Placeholder until this screen's own issue is done.
Public Class post_090
    Inherits System.Windows.Forms.Form
End Class
