<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HoleInfo
    Inherits System.Windows.Forms.Form

    Public Sub New()

        ' Initialize Windows Form Designer generated code.
        Me.InitializeComponent()

    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        '
        'HoleInfo
        '
        Me.Text = "Hole Info"

    End Sub

End Class
