''' <summary>
''' Empty form class that adds no members, handlers or behavior.
''' </summary>
Public Class Form1

End Class
