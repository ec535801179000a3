''' <summary>
''' お知らせ画面
''' </summary>
''' <remarks></remarks>
Public Class n_001

    ''' <summary>
    ''' Shows the shop's announcement and details, as start read them into Shop_info.
    ''' </summary>
    Private Sub n_001_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With MJ_pram.Shop_info
            TextBox1.Text = .Anouns
            Label3.Text = .Shop_name
            Label4.Text = "〒" & .Post & "　" & .Pref & .City & .Town & "　" & .mantion
            Label5.Text = "TEL：" & .shop_tel
            Label6.Text = "MAIL：" & .shop_mail
            Label7.Text = "URL：" & .shop_url
        End With
    End Sub

    ''' <summary>
    ''' Opens the delivery and payment fee list.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        p_004.ShowDialog()
    End Sub

    ''' <summary>
    ''' Goes on the way MJ_IF's 画像追加 does: the menu p_001 when shop_cose is above 1, otherwise
    ''' straight to the photo choice p_051.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        If MJ_pram.shop_cose > 1 Then
            p_001.Show()
        Else
            p_051.Show()
        End If
    End Sub
End Class
