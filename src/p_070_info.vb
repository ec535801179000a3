' Placeholder until this screen's own issue is done.
Public Class p_070_info
    Inherits System.Windows.Forms.Form
End Class
