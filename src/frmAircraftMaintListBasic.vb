' Declares the controls of a Windows Forms window (labels, check boxes, picture boxes and buttons)
' as WithEvents fields, holds references to two other forms, and releases the form's component
' container when the form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAircraftMaintListBasic
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not from finalization,
            ' and only when it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls' events, and Friend makes them
    ''' reachable from elsewhere in the assembly.
    ''' </summary>
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents chk3UserBool4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents pbOperImage As System.Windows.Forms.PictureBox
    Friend WithEvents pbTypeImage As System.Windows.Forms.PictureBox
    Friend WithEvents chkLMnow As System.Windows.Forms.CheckBox
    Friend WithEvents chkFCnow As System.Windows.Forms.CheckBox
    Friend WithEvents cmdCountrieToCountry As System.Windows.Forms.Button
    Friend WithEvents lblModeS As System.Windows.Forms.Label
    Friend WithEvents cmdBSrefresh As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents pbCountryImageDat As System.Windows.Forms.PictureBox
    Friend WithEvents lblCtryDat As System.Windows.Forms.Label
    Friend WithEvents cmdClear As System.Windows.Forms.Button

    ''' <summary>
    ''' These fields are Private by default and stay Nothing until some code assigns a form
    ''' instance.
    ''' </summary>
    Dim frmT As frmImages
    Dim frmT2 As frmDT

End Class
