''' <summary>
''' An empty Windows form that adds nothing to what Form gives.
''' </summary>
Public Class frmManual
    Inherits System.Windows.Forms.Form

End Class
