<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CourseInfo
    Inherits System.Windows.Forms.Form


    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public Sub New()

        ' Initialize Windows Form Designer generated code.
        Me.InitializeComponent()


    End Sub

    ' Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        MyBase.Dispose(disposing)


    End Sub
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents txt6 As System.Windows.Forms.TextBox
    Friend WithEvents txt7 As System.Windows.Forms.TextBox
    Friend WithEvents txt9 As System.Windows.Forms.TextBox
    Friend WithEvents txt8 As System.Windows.Forms.TextBox
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents txt11 As System.Windows.Forms.TextBox
    Friend WithEvents txt14 As System.Windows.Forms.TextBox
    Friend WithEvents txt13 As System.Windows.Forms.TextBox
    Friend WithEvents txt15 As System.Windows.Forms.TextBox
    Friend WithEvents txt16 As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt1 = New System.Windows.Forms.TextBox
        Me.txt2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt5 = New System.Windows.Forms.TextBox
        Me.txt6 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt7 = New System.Windows.Forms.TextBox
        Me.txt9 = New System.Windows.Forms.TextBox
        Me.txt8 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt10 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt12 = New System.Windows.Forms.TextBox
        Me.txt11 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt14 = New System.Windows.Forms.TextBox
        Me.txt13 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt15 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt16 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(4, 8)
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.Text = "Course Name"
        '
        'txt1
        '
        Me.txt1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt1.Location = New System.Drawing.Point(104, 4)
        Me.txt1.Size = New System.Drawing.Size(128, 21)
        Me.txt1.Text = ""
        '
        'txt2
        '
        Me.txt2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt2.Location = New System.Drawing.Point(104, 24)
        Me.txt2.Size = New System.Drawing.Size(128, 21)
        Me.txt2.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(4, 28)
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.Text = "Address"
        '
        'txt3
        '
        Me.txt3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt3.Location = New System.Drawing.Point(104, 44)
        Me.txt3.Size = New System.Drawing.Size(128, 21)
        Me.txt3.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(4, 48)
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.Text = "City"
        '
        'txt4
        '
        Me.txt4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt4.Location = New System.Drawing.Point(104, 64)
        Me.txt4.Size = New System.Drawing.Size(56, 21)
        Me.txt4.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(4, 68)
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.Text = "State / Zip"
        '
        'txt5
        '
        Me.txt5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt5.Location = New System.Drawing.Point(168, 64)
        Me.txt5.Size = New System.Drawing.Size(64, 21)
        Me.txt5.Text = ""
        '
        'txt6
        '
        Me.txt6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt6.Location = New System.Drawing.Point(104, 84)
        Me.txt6.Size = New System.Drawing.Size(56, 21)
        Me.txt6.Text = ""
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(4, 88)
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.Text = "Men's Slope/Rating"
        '
        'txt7
        '
        Me.txt7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt7.Location = New System.Drawing.Point(168, 84)
        Me.txt7.Size = New System.Drawing.Size(64, 21)
        Me.txt7.Text = ""
        '
        'txt9
        '
        Me.txt9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt9.Location = New System.Drawing.Point(168, 104)
        Me.txt9.Size = New System.Drawing.Size(64, 21)
        Me.txt9.Text = ""
        '
        'txt8
        '
        Me.txt8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt8.Location = New System.Drawing.Point(104, 104)
        Me.txt8.Size = New System.Drawing.Size(56, 21)
        Me.txt8.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(4, 108)
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.Text = "Ldy's Slope/Rating"
        '
        'txt10
        '
        Me.txt10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt10.Location = New System.Drawing.Point(104, 124)
        Me.txt10.Size = New System.Drawing.Size(56, 21)
        Me.txt10.Text = "18"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(4, 128)
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.Text = "Holes"
        '
        'txt12
        '
        Me.txt12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt12.Location = New System.Drawing.Point(168, 144)
        Me.txt12.Size = New System.Drawing.Size(64, 21)
        Me.txt12.Text = "72"
        '
        'txt11
        '
        Me.txt11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt11.Location = New System.Drawing.Point(104, 144)
        Me.txt11.Size = New System.Drawing.Size(56, 21)
        Me.txt11.Text = "36"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(4, 148)
        Me.Label9.Size = New System.Drawing.Size(100, 16)
        Me.Label9.Text = "Men's Par 9/18"
        '
        'txt14
        '
        Me.txt14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt14.Location = New System.Drawing.Point(168, 164)
        Me.txt14.Size = New System.Drawing.Size(64, 21)
        Me.txt14.Text = "72"
        '
        'txt13
        '
        Me.txt13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt13.Location = New System.Drawing.Point(104, 164)
        Me.txt13.Size = New System.Drawing.Size(56, 21)
        Me.txt13.Text = "36"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(4, 168)
        Me.Label10.Size = New System.Drawing.Size(100, 16)
        Me.Label10.Text = "Ldy's Par 9/18"
        '
        'txt15
        '
        Me.txt15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt15.Location = New System.Drawing.Point(104, 184)
        Me.txt15.Size = New System.Drawing.Size(128, 21)
        Me.txt15.Text = ""
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label11.Location = New System.Drawing.Point(4, 188)
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.Text = "Dress Code"
        '
        'txt16
        '
        Me.txt16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txt16.Location = New System.Drawing.Point(104, 204)
        Me.txt16.Size = New System.Drawing.Size(128, 21)
        Me.txt16.Text = "Public"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(4, 208)
        Me.Label12.Size = New System.Drawing.Size(96, 16)
        Me.Label12.Text = "Course Type"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(160, 228)
        Me.Button1.Text = "Next -->"
        '
        'CourseInfo
        '
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txt16)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt15)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt14)
        Me.Controls.Add(Me.txt13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt12)
        Me.Controls.Add(Me.txt11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt9)
        Me.Controls.Add(Me.txt8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt7)
        Me.Controls.Add(Me.txt6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt5)
        Me.Controls.Add(Me.txt4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt1)
        Me.Controls.Add(Me.Label2)
        Me.Menu = Me.MainMenu1
        Me.Text = "Course Info"

    End Sub

End Class
