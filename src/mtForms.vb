Option Explicit On
Option Strict On


Public Class mtForms
    'mtf = Mode Tweaker Forms

    Public Shared Property frmMain() As frmMain
        Get
            Return mtf_frmMain_MT
        End Get
        Set(ByVal value As frmMain)
            mtf_frmMain_MT = value
        End Set
    End Property
    ''' <summary>
    ''' Shared slot for the one main form. It stays Nothing until a caller assigns it.
    ''' </summary>
    Private Shared mtf_frmMain_MT As frmMain

End Class
