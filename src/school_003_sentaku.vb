' Placeholder until this screen's own issue is done.
Public Class school_003_sentaku
    Inherits System.Windows.Forms.Form
End Class
