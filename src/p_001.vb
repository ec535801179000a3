''' <summary>
''' メニュー画面
''' </summary>
''' <remarks>
''' Each button closes the menu and opens its flow. The flows show p_001 again when they end, and
''' the default instance then makes a fresh menu.
''' </remarks>
Public Class p_001

    ''' <summary>
    ''' Plain print order: the photo choice p_051 with no postcard mode left from an earlier visit.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' 通常注文（ポストカードモード解除）
        MJ_pram.prm_PostCard_ON_PFF = False
        Me.Close()
        p_051.Show()
    End Sub

    ''' <summary>
    ''' Multi print: multi_001 sets its own mode flag on load; no postcard mode is left from an
    ''' earlier visit.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' マルチプリント（ポストカードモード解除）
        MJ_pram.prm_PostCard_ON_PFF = False
        Me.Close()
        multi_001.Show()
    End Sub

    ''' <summary>
    ''' Postcard: the photo choice p_051 in postcard mode.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MJ_pram.prm_PostCard_ON_PFF = True
        Me.Close()
        p_051.Show()
    End Sub

    ''' <summary>
    ''' Text on a photo: Moji_090 in its 文字入れ mode (prm_mode 2) with no picture loaded yet.
    ''' Chice_NowPage is -1 for the order screen MJ_IF opens afterwards.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        MJ_pram.prm_mode = 2
        MJ_pram.prm_IMG_Path = ""
        MJ_pram.Chice_NowPage = -1
        Me.Close()
        Moji_090.Show()
    End Sub

    ''' <summary>
    ''' School photos.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
        school_001.Show()
    End Sub

    ''' <summary>
    ''' Ends the program the way the other screens do.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()
        OWARI("", 0)
        start.Close()
    End Sub
End Class
