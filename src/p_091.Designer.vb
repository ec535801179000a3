<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class p_091
    Inherits PrintOrderPro.P_090

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Size = New System.Drawing.Size(460, 460)
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(484, 12)
        '
        'p_091
        '
        Me.ClientSize = New System.Drawing.Size(720, 484)
        Me.Name = "p_091"
        Me.ResumeLayout(False)

    End Sub
End Class
