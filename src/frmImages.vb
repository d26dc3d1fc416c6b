''' <summary>
''' Declares another window type built on the Windows Forms Form base class.
''' </summary>
Public Class frmImages
    Inherits System.Windows.Forms.Form

End Class
