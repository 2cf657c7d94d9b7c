' Stand-in for Microsoft.WindowsCE.Forms.InputPanel, the Pocket PC's on-screen keyboard (Windows CE
' only). This machine has a real keyboard, so the stand-in only keeps whether the panel is on.
Namespace Global.Microsoft.WindowsCE.Forms

    Public Class InputPanel
        Inherits System.ComponentModel.Component

        Public Property Enabled As Boolean

    End Class

End Namespace
