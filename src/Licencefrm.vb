''' <summary>
''' A Windows Forms form whose class body adds no members or handlers.
''' </summary>
Public Class Licencefrm
    Inherits System.Windows.Forms.Form

End Class
