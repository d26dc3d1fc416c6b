Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The project's images from My Project/Resources.resx, read through one ResourceManager.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ModesTweaker.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property CrossRed() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CrossRed"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property QuestionMark() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("QuestionMark"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TickGreen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("TickGreen"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
