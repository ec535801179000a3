Module UserProcedure
    Public gCancelFlag As Boolean
    ''' <summary>
    ''' Shows Percent on Form2 and returns -1, or 0 once gCancelFlag is True.
    ''' </summary>
    Public Function UserProc(ByVal Percent As Short) As Integer
        Form2.Label1.Text = CStr(Percent)
        ' Percent must lie within the bar's Minimum and Maximum, or the assignment throws.
        Form2.ProgressBar1.Value = Percent
        UserProc = -1
        If gCancelFlag = True Then
            UserProc = 0
        End If
        ' Processes pending window messages so Form2 repaints and stays responsive.
        Application.DoEvents()
    End Function
End Module
