Option Explicit On
Option Strict On

Imports System.Runtime.InteropServices

Public Class clsWindoze
    '*******************************************************************************
    'Usage........: Class to access Windows features
    '*******************************************************************************

    ' look for a Window by class name and/or title
    <DllImport("user32.dll")> _
    Private Shared Function FindWindow(ByVal lpClassName As String, _
                                       ByVal lpWindowName As String) _
                                       As IntPtr
    End Function

    ' query the Windows API for the currently active window title bar
    <DllImport("user32.dll")> _
    Private Shared Function GetForegroundWindow() As IntPtr
    End Function

    ' set a Windows as active
    <DllImport("user32.dll")> _
    Private Shared Function SetForegroundWindow( _
                ByVal hWnd As IntPtr) _
                As Boolean
    End Function


    <Runtime.InteropServices.DllImport("user32.dll")> _
    Friend Shared Function PostMessage( _
            ByVal hWnd As IntPtr, _
            ByVal Msg As Integer, _
            ByVal wParam As Integer, _
            ByVal lParam As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Returns 0 when a window with exactly this title was found and an F5 was posted to it.
    ''' Returns -1 when none was found or the call failed. The returned value is a status, not a
    ''' handle.
    ''' </summary>
    Public Function WindowHandle(ByVal sTitle As String) As Long
        '*******************************************************************************
        'Usage........: Finds the Windows handle when passed the Windows Title
        '*******************************************************************************

        WindowHandle = 0

        Try

            'Cold Call - http://msdn.microsoft.com/en-us/library/windows/desktop/ms646310%28v=vs.85%29.aspx
            GetForegroundWindow()
            ' Passing Nothing for the class name matches on the title alone.
            Dim hWndWin As IntPtr = FindWindow(Nothing, sTitle)
            If hWndWin.Equals(IntPtr.Zero) Then
                WindowHandle = -1
            Else
                ' &H100 and &H101 are WM_KEYDOWN and WM_KEYUP. PostMessage queues them without
                ' waiting, and its result is not checked.
                PostMessage(hWndWin, &H100, Keys.F5, 0)     'F5 Keydown 
                PostMessage(hWndWin, &H101, Keys.F5, 0)     'F5 KeyUp 
            End If

        Catch ex As Exception
            WindowHandle = -1
        End Try

    End Function

    ''' <summary>
    ''' Tries the titles in order and stops at the first that returns 0, so only one window gets the
    ''' F5. Returns -1 when none of them exists.
    ''' </summary>
    Public Function BaseStation_Refresh() As Long

        '*******************************************************************************
        'Usage........: Refresh of BaseStation is possible by sending WM_KEYDOWN and WM_KEYUP 
        '               messages. This code sends a F5 (refresh code) to the first
        '               BaseStation window found under one of these captions:

        ' - BaseStation SBS-1
        ' - BaseStation SBS1
        ' - BaseStation
        ' - Basestation
        ' - Basestation SBS-1
        ' - Basestation SBS1
        ' - BaseStati0n SBS1
        ' - Basestati0n SBS1

        '*******************************************************************************

        BaseStation_Refresh = 0

        Try

            ' Each following line runs only while the previous title was not found.
            BaseStation_Refresh = WindowHandle("BaseStation")
            If BaseStation_Refresh <> 0 Then BaseStation_Refresh = WindowHandle("Basestation")
            If BaseStation_Refresh <> 0 Then BaseStation_Refresh = WindowHandle("Basestation SBS1")
            If BaseStation_Refresh <> 0 Then BaseStation_Refresh = WindowHandle("BaseStation SBS1")
            If BaseStation_Refresh <> 0 Then BaseStation_Refresh = WindowHandle("BaseStation SBS-1")
            If BaseStation_Refresh <> 0 Then BaseStation_Refresh = WindowHandle("Basestation SBS-1")
            If BaseStation_Refresh <> 0 Then BaseStation_Refresh = WindowHandle("BaseStati0n SBS1")
            If BaseStation_Refresh <> 0 Then BaseStation_Refresh = WindowHandle("Basestati0n SBS1")


        Catch ex As Exception
            BaseStation_Refresh = -1
        End Try
    End Function

End Class
