''' <summary>
''' Declares a window type derived from the standard Windows Forms Form class.
''' </summary>
Public Class frmDT
    Inherits System.Windows.Forms.Form

End Class
