' Placeholder until this screen's own issue is done.
Public Class p_001
    Inherits System.Windows.Forms.Form
End Class
