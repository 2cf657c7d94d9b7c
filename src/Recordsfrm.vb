''' <summary>
''' A Windows Forms form whose class body adds no members or handlers.
''' </summary>
Public Class Recordsfrm
    Inherits System.Windows.Forms.Form

End Class
