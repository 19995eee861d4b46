''' <summary>
''' Empty form class whose layout and behavior come from designer code.
''' </summary>
Public Class AboutForm

End Class
