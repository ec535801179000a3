' Placeholder until this screen's own issue is done.
Public Class p_071_exifinfo
    Inherits System.Windows.Forms.Form
End Class
