Public Class Form_FileLoad

End Class
