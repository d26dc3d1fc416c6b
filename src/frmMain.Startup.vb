' Runs the main form's startup: the constructor puts the product version in the title, Load
' registers the form, reports progress on the splash screen and loads settings, optional image
' tables, aircraft SQL settings and the window layout, and Shown then calls fnLoadMessage. Each
' load step writes any error into msLoadMessage, and later steps check it before running.
Imports System.Data.SQLite
Imports System.IO
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents txtFilterDisplay As System.Windows.Forms.TextBox
    Public WithEvents txtBaseStationDb As System.Windows.Forms.TextBox
    Public WithEvents txtModeSnew As System.Windows.Forms.TextBox

    Private bFormNew As Boolean = True
    Private bGridUserClick As Boolean = False
    Private UserSelectedAircraftID As Long = 0
    ''' <summary>
    ''' Holds the first error text from the load steps; while it is empty, each step so far has
    ''' succeeded.
    ''' </summary>
    Private msLoadMessage As String = ""
    Public bctxGXclose As Boolean = False, bctxGXselchange As Boolean = False

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Text = "Mode-S Tweaker (v" & Me.ProductVersion & ")"
    End Sub

    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        mtForms.frmMain = Me
        frmSplash.SetLabel_ThreadSafe("Loading settings from xml...")
        Call fnControlsSetup(msLoadMessage)
        ' If loading settings failed, everything up to the window restore is skipped, but the
        ' controls below are still set up and the form is still shown.
        If Not gAppVars.bAppLoadError Then
            If msLoadMessage = "" Then
                frmSplash.SetLabel_ThreadSafe("Loading countries file...")
                If gAppVars.bCountryLogosEnabled Then
                    Call fnLoadCountries(msLoadMessage)
                    ' The country image table is built only when the countries file loaded without
                    ' setting a message.
                    If msLoadMessage = "" Then
                        frmSplash.SetLabel_ThreadSafe("Loading country images...")
                        dtImageGridCountry = New clsImageDtable("Country Flags")
                        dtImageGridCountry.fn_DT_AddImagesGeneric(gAppVars.sCountryFolder, msLoadMessage)
                    End If
                End If
            End If
            ' Because every image step checks the same message, a failure with countries also
            ' skips the type and operator images.
            If msLoadMessage = "" Then
                frmSplash.SetLabel_ThreadSafe("Loading type images...")
                If gAppVars.bTypesLogosEnabled Then
                    dtImageGridType = New clsImageDtable("Type Logos")
                    dtImageGridType.fn_DT_AddImagesGeneric(gAppVars.sTypesFolder, msLoadMessage)
                End If
            End If
            If msLoadMessage = "" Then
                frmSplash.SetLabel_ThreadSafe("Loading operator images...")
                If gAppVars.bOpersLogosEnabled Then
                    dtImageGridOper = New clsImageDtable("Operator Logos")
                    dtImageGridOper.fn_DT_AddImagesGeneric(gAppVars.sOpersFolder, msLoadMessage)
                End If
            End If
            ' SQL setup and the window restore run even when an image step has set msLoadMessage.
            frmSplash.SetLabel_ThreadSafe("Initialising app SQL settings...")
            Dim aircraftRow As New clsAircraftAllColsRow
            gAircraftFields = aircraftRow.AircraftFields
            Call setAircraftAllColsSql()
            Call subWindowRestore()
        End If
        DoubleBufferedX(True)
        cboModesTest.SelectedIndex = 0
        cboRegTest.SelectedIndex = 0
        cboOtherTest.SelectedIndex = 0
        txtBaseStationDb.Text = gAppVars.sBaseStationDb
        If gAppVars.bDefaultRegSearchAcft Then
            txtRegistrationFilter.Select()
        Else
            txtModeSFilter.Select()
        End If
        bFormNew = False
        MyBase.Show()
    End Sub

    Private Sub frmMain_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' Runs once the form is first on screen, after Load has finished.
        fnLoadMessage()
    End Sub
End Class
