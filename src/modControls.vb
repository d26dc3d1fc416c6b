Imports System.IO

Module modControls


    '=======General Variables=======!
    Public gAppVars As clsAppSetting

    '=== XML Control Variable
    Public XMLcontrols As clsXMLcontrols

    Public colCountries As clsCountry

    Private msRegVal1 As String
    Private msRegVal2 As String


    '=== These next 3 objects were cut from clsApp
    '==================================================
    Public dtImageGridCountry As clsImageDtable
    Public dtImageGridOper As clsImageDtable
    Public dtImageGridType As clsImageDtable
    Public dtAircraftList As clsAircraftDtable

    Public bsWindow As clsWindoze


#Disable Warning BC42105 'Too Many Functions Supressed - Remove Warning on Build
#Disable Warning BC42106  ' Too Many Subs Supressed - Remove Warning on Build
#Disable Warning BC42016  ' Too Many Subs or Functions supressed - Remove Warning on Build

    '=== The following concerns ListView and DataGridView Refreshing for existing data ===!
    Public Sub xDoubleBuffered(dgv As DataGridView, setting As Boolean)
        ' Reflection is needed because DoubleBuffered is protected. Turning it on reduces flicker
        ' when the grid repaints.
        Dim dgvType As Type = dgv.[GetType]()
        Dim pi As Reflection.PropertyInfo = dgvType.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        pi.SetValue(dgv, setting, Nothing)
    End Sub

    Public Sub XMLcontrolsLoad()
        '=== Use the XML path and filename to read/write new or changed settings
        If XMLcontrols Is Nothing Then
            ' Created once and then reused. gAppVars must already exist, because it supplies the
            ' file path.
            XMLcontrols = New clsXMLcontrols(gAppVars.MT_SettingsXMLfile)
        End If
        '=== This is the first access of the XML file
        If XMLcontrols.bXMLbadError Then
            ' This only ever sets the flag and never clears it. fnControlsSetup reads it straight
            ' after this call.
            gAppVars.bSettingsXMLbad = True
        End If
    End Sub

    Public Function GetXMLsetting(ByVal sXMLsection As String, ByVal sItemKey As String, _
                                ByVal sDefaultValue As String, ByRef bDefaultUsed As Boolean) As String
        '=== After loading the current settings XML, retrieve the setting, 
        '=== Use the sDefaultValue if not already in the XML file
        If XMLcontrols Is Nothing Then
            XMLcontrolsLoad()
        End If

        Return XMLcontrols.GetSettingXML(sXMLsection, sItemKey, sDefaultValue, bDefaultUsed)

    End Function

    Public Function GetXMLsettingdontAdd(ByVal sXMLsection As String, ByVal sItemKey As String, _
                                ByVal sDefaultValue As String, ByRef bDefaultUsed As Boolean) As String
        '=== After loading the current settings XML, retrieve the setting, 
        '=== Use the sDefaultValue if not already in the XML file
        If XMLcontrols Is Nothing Then
            XMLcontrolsLoad()
        End If

        Return XMLcontrols.GetSettingXMLdontAdd(sXMLsection, sItemKey, sDefaultValue, bDefaultUsed)
    End Function

    Public Sub SaveXMLsetting(ByVal sXMLsection As String, ByVal sItemKey As String, _
                                ByVal sItemValue As String, Optional bFileSave As Boolean = True)
        '=== If controls changed during the app run, store the changes in the XML setting file
        If XMLcontrols Is Nothing Then
            XMLcontrolsLoad()
        End If
        XMLcontrols.SaveSettingXML(sXMLsection, sItemKey, sItemValue, bFileSave)
    End Sub


    Public Sub XMLsaveandclose()
        '=== When the app closes normally, this is called to ensure 
        '=== an updated XML FILE is saved
        If XMLcontrols Is Nothing Then
        Else
            '=== Update the XML control and then set the object to nothing
            XMLcontrols.SaveAndClose()
            ' Once this is Nothing, any later Get or Save call reloads the file instead of using
            ' the closed object.
            XMLcontrols = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The stored value is "width,visible,displayIndex". Example: "150,0,3" gives width 150,
    ''' hidden, index 3. A bare "80" gives width 80, shown, index lCol. A missing key falls back to
    ''' "100,1,&lt;lCol&gt;".
    ''' </summary>
    Public Function XMLGridSettings(ByVal sGrid As String, ByVal lCol As Long, _
                                    ByRef lColWidth As Long, ByRef iColShow As Integer, _
                                    ByRef iColDisIndex As Integer) As Boolean
        '=== Load the format of the DataGrid
        Try
            Dim bSendBackDefault As Boolean
            Dim bReturn As Boolean = True
            Dim sReturn As String = GetXMLsetting(sGrid, "Col" & lCol, "100,1," & lCol, bSendBackDefault)

            '=== Parse the read format into its component parts and set the Grid defaults
            If InStr(sReturn, ",", CompareMethod.Binary) > 0 Then
                Dim sParts() As String = Split(sReturn, ",")
                '=== Column Width
                Dim sWidth As String = IIf(IsNothing(sParts(0)) = True, "", sParts(0))
                If IsNumeric(sWidth) Then
                    lColWidth = CType(sWidth, Long)
                Else
                    lColWidth = 100
                End If
                '=== Column Visible
                If UBound(sParts) >= 1 Then
                    Dim sVisible As String = IIf(IsNothing(sParts(1)) = True, "", sParts(1))
                    If sVisible = "0" Or sVisible = "1" Then
                        ' Only "0" or "1" reach this point, so the string-to-Integer conversion
                        ' cannot fail.
                        iColShow = sVisible
                    Else
                        iColShow = 1
                    End If
                Else
                    iColShow = 1
                End If
                '=== Column Display Index
                If UBound(sParts) >= 2 Then
                    Dim sDisplay As String = IIf(IsNothing(sParts(2)) = True, "", sParts(2))
                    If IsNumeric(sDisplay) Then
                        iColDisIndex = CType(sDisplay, Integer)
                    Else
                        iColDisIndex = lCol
                    End If
                Else
                    iColDisIndex = lCol
                End If
            Else
                '=== Column Width
                If IsNumeric(sReturn) Then
                    lColWidth = CType(sReturn, Long)
                Else
                    lColWidth = 100
                End If
                '=== Column Visible
                iColShow = 1
                '=== Column Display Index
                iColDisIndex = lCol
            End If
            Return bReturn

        Catch exp As Exception
            '== Handle any error
            Dim bReturn As Boolean = False
            ' The same defaults are returned on error, so callers can still lay out the column
            ' when the result is False.
            lColWidth = 100
            iColShow = 1
            iColDisIndex = lCol
            Dim sError As String = "Error " & exp.Message & " in XMLGridSettings"
            ' While the TopMost splash is open, errors go through it so the box appears on its UI
            ' thread. Once it is closed, a plain message box is used.
            If frmSplash.IsDisposed Then
                MessageBox.Show(sError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                frmSplash.MessageboxShow_ThreadSafe(sError)
            End If
            Return bReturn
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when every check and read succeeds. The Finally keeps
    ''' gAppVars.bAppLoadError equal to Not the result on every path, including each Exit Try.
    ''' sfnError stays empty unless an exception is caught.
    ''' </summary>
    Public Function fnControlsSetup(ByRef sfnError As String)
        '=== Create all the control variables (arrays and/or objects)
        ' and populate basic global variables as they can be tested as a group
        ' to check the user config files are OK
        ' the code is called by the FormLoad() event
        Dim mbDefaultUsed As Boolean = False
        Dim mbDefaultUsedLast As Boolean = False

        Dim bReturn As Boolean
        Dim sCheckVal As String = ""

        Try
            If gAppVars Is Nothing Then
                gAppVars = New clsAppSetting
            End If

            gAppVars.bAppLoadError = False

            '=== the variables and control arrays are set above...
            bReturn = True
            sfnError = ""

            '=== Does the original XML user setting file exist at all ?
            If gAppVars.bSettingsXMLError Then
                gAppVars.bAppLoadError = True
                bReturn = False
                Exit Try
            End If

            '=== Is the passed in XML system file OK
            XMLcontrolsLoad()
            If gAppVars.bSettingsXMLbad Then
                '=== The current user setting file is probably a single file
                gAppVars.bAppLoadError = True
                bReturn = False
                Exit Try
            End If
            '=== Check the XML user variables can be read 
            '=== and that the dead stop marker is still in place 
            If GetXMLsettingdontAdd("General", "DeadStopTest", "", mbDefaultUsed) = "" Then
                gAppVars.bSettingsXMLdeadStop = True
                gAppVars.bAppLoadError = True
                bReturn = False
                Exit Try
            End If

            ' The current gAppVars value is the default, so the clsAppSetting value is used when
            ' the key is absent.
            gAppVars.sBaseStationDb = GetXMLsetting("General", "BaseStationDb", gAppVars.sBaseStationDb, mbDefaultUsed)

            '==== General Startup Options ===================================
            '=== 1) should the menu option for monitor aircraft be turned on
            gAppVars.bDefaultRegSearchAcft = IIf(GetXMLsetting("General", "DefaultRegSearchAcft", "NO", mbDefaultUsedLast) = "YES", True, False)
            mtForms.frmMain._mnuS_1.Checked = gAppVars.bDefaultRegSearchAcft
            gAppVars.bAllowNonFilteredSql = IIf(GetXMLsetting("General", "AllowNonFilteredSql", "NO", mbDefaultUsedLast) = "YES", True, False)
            mtForms.frmMain._mnuS_2.Checked = gAppVars.bAllowNonFilteredSql
            ' "ALL" maps to 0, shown as unlimited. Any other non-numeric text, or a value outside
            ' the Long range, throws and fails the whole setup. Example: 5000 shows as "5,000".
            sCheckVal = GetXMLsetting("General", "SelectTopAircraftRows", CType(gAppVars.lSelectTopAircraftRows, String), mbDefaultUsedLast)
            If sCheckVal = "ALL" Then
                gAppVars.lSelectTopAircraftRows = 0
            Else
                gAppVars.lSelectTopAircraftRows = CType(sCheckVal, Long)
            End If
            If sCheckVal = "ALL" Then
                mtForms.frmMain._mnuS_3.Text = "Maximum No of Aircraft Rows is unlimited"
            Else
                mtForms.frmMain._mnuS_3.Text = "Maximum No of Aircraft Rows is " & gAppVars.lSelectTopAircraftRows.ToString("N0")
            End If


            gAppVars.bBaseStationDefaults = IIf(GetXMLsetting("References", "BaseStationDefaults", "NO", mbDefaultUsedLast) = "YES", True, False)

            gAppVars.bCountryLogosEnabled = IIf(GetXMLsetting("References", "CountryLogosEnabled", "NO", mbDefaultUsedLast) = "YES", True, False)
            gAppVars.sCountryFolder = GetXMLsetting("References", "CountryFolder", gAppVars.sCountryFolder, mbDefaultUsedLast)
            gAppVars.sCountriesFile = GetXMLsetting("References", "CountriesFile", gAppVars.sCountriesFile, mbDefaultUsedLast)

            gAppVars.bTypesLogosEnabled = IIf(GetXMLsetting("References", "TypesLogosEnabled", "NO", mbDefaultUsedLast) = "YES", True, False)
            gAppVars.sTypesFolder = GetXMLsetting("References", "TypesFolder", gAppVars.sTypesFolder, mbDefaultUsedLast)

            gAppVars.bOpersLogosEnabled = IIf(GetXMLsetting("References", "OpersLogosEnabled", "NO", mbDefaultUsedLast) = "YES", True, False)
            gAppVars.sOpersFolder = GetXMLsetting("References", "OpersFolder", gAppVars.sOpersFolder, mbDefaultUsedLast)

            '=== Normally this is NO, but if a user wants to change the icao monitor to just this method type
            gAppVars.bDefaultRegSearchAcft = IIf(GetXMLsetting("General", "DefaultRegSearchAcft", "NO", mbDefaultUsedLast) = "YES", True, False)

        Catch exp As Exception
            bReturn = False
            sfnError = "Error " & exp.Message & " in fnControlsSetup"
            If frmSplash.IsDisposed Then
                MessageBox.Show(sfnError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                frmSplash.MessageboxShow_ThreadSafe(sfnError)
            End If
        Finally
            gAppVars.bAppLoadError = Not bReturn
            fnControlsSetup = bReturn
        End Try

    End Function

End Module
