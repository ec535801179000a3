''' <summary>
''' What LAST (MJ_IF.order_last) copies from the slot to every later photo: colour, count, count
''' to each photo's own size, and date. OK sets Last_Setting.setFrm True; any other close leaves
''' it False, so MJ_IF copies nothing.
''' </summary>
Public Class p_070_info

    Private Sub p_070_info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 前回の選択を表示
        MJ_pram.Last_Setting.setFrm = False
        CheckBox1.Checked = MJ_pram.Last_Setting.color
        CheckBox2.Checked = MJ_pram.Last_Setting.print
        CheckBox3.Checked = MJ_pram.Last_Setting.printSize
        CheckBox4.Checked = MJ_pram.Last_Setting.ondate
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MJ_pram.Last_Setting.color = CheckBox1.Checked
        MJ_pram.Last_Setting.print = CheckBox2.Checked
        MJ_pram.Last_Setting.printSize = CheckBox3.Checked
        MJ_pram.Last_Setting.ondate = CheckBox4.Checked
        MJ_pram.Last_Setting.setFrm = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
