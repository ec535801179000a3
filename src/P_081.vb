' Placeholder until this screen's own issue is done.
Public Class P_081
    Inherits System.Windows.Forms.Form
End Class
