Imports System.ComponentModel

Public Class clsAppSetting

    ' APPLICATION WIDE DATATYPE CONSTANTS 
    Public AppTitle As String = "Mode-S Tweaker"

    ' app wide variables declared to outlive Form objects & inheritance, need to be top level scope
    ' not likely to need to be saved between sessions -> XML settings

    ' XML SETTINGS CONSTANTS AND VARIABLES
    Public MT_SettingsXMLfile As String
    Public bSettingsXMLError As Boolean
    Public bSettingsXMLbad As Boolean = False
    Public bSettingsXMLdeadStop As Boolean = False
    Public bAppLoadError As Boolean = False
    Public bDefaultRegSearchAcft As Boolean = True
    Public bAllowNonFilteredSql As Boolean = False
    Public lSelectTopAircraftRows As Long = 2000

    ' BASESTATION DB CONNECTIONS AND COMMAND STRINGS
    Public cnnSBSro As String = ""             ' read only connection str
    Public cnnSBSrw As String = ""              '  read /write connection string
    Public cnnSBSconn As System.Data.SQLite.SQLiteConnection = Nothing
    Public sBaseStationDb As String = ""          ' name of the database file required before any db action
    Public bBaseStationDefaults As Boolean = False

    ' BaseStation.sqb basestation strings
    Public sSBSaircraftAllColsSql As String = ""

    Public bCountryLogosEnabled As Boolean = False
    Public sCountriesFile As String = ""
    Public sCountryFolder As String = ""
    Public bTypesLogosEnabled As Boolean = False
    Public sTypesDbField As String = "ICAOTypeCode"
    Public sTypesFolder As String = ""
    Public bOpersLogosEnabled As Boolean = False
    Public sOpersDbField As String = "OperatorFlagCode"
    Public sOpersFolder As String = ""

    ' user changeable presentation variables
    Public iGridXSortCol As Integer = 0
    Public GridXSortOrder As ListSortDirection = ComponentModel.ListSortDirection.Descending
    Public lGridY As Long = 22
    ' values are sort column index, sort direction and grid header height. Saved from "frmMain.dgvAIRCRAFTLIST"

    Public UserSelectedImageType As String = ""    ' class variable for frmChooseImages form communication
    Public UserSelectedImageKey As String = ""     ' class variable for frmChooseImages form communication

    ' PUBLIC COLOR CONSTANTS and main datatypes -  BaseStation Manager
    ' colors
    Public ColorWhite As System.Drawing.Color = Color.FromArgb(&HFF, &HFF, &HFF)
    Public ColorBlack As System.Drawing.Color = Color.FromArgb(&H0, &H0, &H0)
    Public ColorRed As System.Drawing.Color = Color.FromArgb(&HFF, &H0, &H0)
    Public ColorPaleRed As System.Drawing.Color = Color.FromArgb(&HFF, &H80, &H80)
    Public ColorGreen As System.Drawing.Color = Color.FromArgb(&H0, &HFF, &H0)
    Public ColorBlue As System.Drawing.Color = Color.FromArgb(&H0, &H0, &HFF)
    Public ColorPaleGreen As System.Drawing.Color = Color.FromArgb(&H80, &HFF, &H80)
    Public ColorGreenRM As System.Drawing.Color = Color.FromArgb(&H0, &H80, &H0)
    Public ColorYellow As System.Drawing.Color = Color.FromArgb(&HE6, &HD2, &H11)
    Public ColorPaleYellow As System.Drawing.Color = Color.FromArgb(&HFF, &HFF, &HD0)
    Public ColorYellowRM As System.Drawing.Color = Color.FromArgb(&HEE, &HD2, &H11)
    Public ColorPink As System.Drawing.Color = Color.FromArgb(&HFF, &H80, &HC0)
    Public ColorPaleBlue As System.Drawing.Color = System.Drawing.Color.FromArgb(&H80, &HFF, &HFF)
    Public ColorBSyellow As System.Drawing.Color = Color.FromArgb(&HFF, &HFF, &HC0)
    Public ColorBSgrey As System.Drawing.Color = Color.FromArgb(&HE0, &HE0, &HE0)

    ' SQLite DataTypes in Basestation DB & UI datagrid col dispaly names
    Public mcString As String = "String"
    Public mcInteger As String = "Integer"
    Public mcNumeric As String = "Numeric"
    Public mcBoolean As String = "Boolean"
    Public mcDate As String = "Date"

    Public Sub New()
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\MT_Settings.xml") Then
            MT_SettingsXMLfile = My.Application.Info.DirectoryPath & "\MT_Settings.xml"
            bSettingsXMLError = False
        Else
            MT_SettingsXMLfile = Nothing
            bSettingsXMLError = True
        End If
    End Sub

    ' allows any thread of this App to open a temporary message box which app can close remotely
    ' if accessed via modControls.Messagebox_SPLASHSAFE 
    Public Sub Messagebox_SplashSafe(ByVal text As String)
        Try
            If frmSplash.IsDisposed Then
                MessageBox.Show(text, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                frmSplash.MessageboxShow_ThreadSafe(text)
            End If
        Catch    ' no error handling
        End Try
    End Sub
End Class   ' clsAppSettings
