' Placeholder until this screen's own issue is done.
Public Class school_007_hanbai
    Inherits System.Windows.Forms.Form
End Class
