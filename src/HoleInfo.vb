''' <summary>
''' The screen opened after Next saves a course; no members are declared here.
''' </summary>
Public Class HoleInfo
End Class
