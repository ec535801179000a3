''' <summary>
''' P_090 for screens 800 px tall or less (MJ_IF opens it beside p_084): the same form and code,
''' only laid out smaller in its designer part.
''' </summary>
Public Class p_091

End Class
