''' <summary>
''' Shows the order number from FldName when the form loads; Button1 closes this form, then calls
''' MJ_Public.OWARI and closes the start form.
''' </summary>
Public Class s_008_Thanks

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Me.Finalize()
        Call MJ_Public.OWARI()
        start.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        Me.Finalize()
    End Sub

    Private Sub s_008_Thanks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FldName is appended straight after the fixed label prefix, with no separator.
        Me.Label3.Text = "ご注文番号" & FldName
    End Sub
End Class
