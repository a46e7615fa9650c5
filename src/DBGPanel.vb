''' <summary>
''' A Panel that paints double-buffered, so that the profile does not flicker when redrawn.
''' </summary>
Public Class DBGPanel
    Inherits Panel

    Public Sub New()
        DoubleBuffered = True
    End Sub
End Class
