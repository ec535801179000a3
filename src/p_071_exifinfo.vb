''' <summary>
''' The back-print choice, opened by p_101's order confirmation with ShowDialog.
''' </summary>
Public Class p_071_exifinfo

    ''' <summary>
    ''' Marks the back print currently in use (Exif_Print: 1 EXIF data, 2 correction values,
    ''' 3 none, 4 file name only).
    ''' </summary>
    Private Sub p_071_exifinfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case Exif_Print
            Case 1
                RadioButton1.Checked = True
            Case 3
                RadioButton3.Checked = True
            Case 4
                RadioButton4.Checked = True
            Case Else
                RadioButton2.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Takes the chosen back print into Exif_Print, keeps it in My.Settings for the next start and
    ''' closes with OK, which confirms the order.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If RadioButton1.Checked Then
            Exif_Print = 1
        ElseIf RadioButton3.Checked Then
            Exif_Print = 3
        ElseIf RadioButton4.Checked Then
            Exif_Print = 4
        Else
            Exif_Print = 2
        End If
        My.Settings.Exif_Print = Exif_Print
        My.Settings.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Goes back to the order check without changing the back print.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
