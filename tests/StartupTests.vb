''' <summary>
''' The start: MT_Settings.xml read by fnControlsSetup with frmMain registered in mtForms, and the
''' whole Load of frmMain.
''' </summary>
Public Class StartupTests

    <Fact>
    Public Sub GoodSettingsAreReadIntoTheGlobalsAndMenus()
        ' The database path is only read here, alongside three General options.
        WriteSettings("/data", sGeneral:="<SelectTopAircraftRows>ALL</SelectTopAircraftRows>" &
                      "<DefaultRegSearchAcft>YES</DefaultRegSearchAcft><AllowNonFilteredSql>YES</AllowNonFilteredSql>")
        ' fnControlsSetup writes the menus of mtForms.frmMain, so the state is cleared and a form
        ' is registered first.
        ResetGlobals()
        Dim frm As New frmMain
        mtForms.frmMain = frm
        Dim sMsg As String = ""

        Assert.True(fnControlsSetup(sMsg))
        Assert.Equal("", sMsg)
        Assert.False(gAppVars.bAppLoadError)
        Assert.Equal(Path.Combine("/data", "BaseStation.sqb"), gAppVars.sBaseStationDb)
        ' ALL is stored as 0, meaning no row limit, and the menu says so.
        Assert.Equal(0L, gAppVars.lSelectTopAircraftRows)
        Assert.Equal("Maximum No of Aircraft Rows is unlimited", frm._mnuS_3.Text)
        Assert.True(gAppVars.bDefaultRegSearchAcft)
        Assert.True(frm._mnuS_1.Checked)
        Assert.True(gAppVars.bAllowNonFilteredSql)
        Assert.True(frm._mnuS_2.Checked)
        ' WriteSettings leaves images off by default.
        Assert.False(gAppVars.bCountryLogosEnabled)
        frm.Dispose()
    End Sub

    <Theory>
    <InlineData(Nothing, "bSettingsXMLError")>
    <InlineData("<MTcontrols><General>", "bSettingsXMLbad")>
    <InlineData("<MTcontrols><General><BaseStationDb/></General></MTcontrols>", "bSettingsXMLdeadStop")>
    Public Sub BrokenSettingsStopTheStartWithTheirFlag(ByVal sContent As String, ByVal sFlag As String)
        ' Three failures: no file at all, XML cut off, and an empty database path.
        If sContent Is Nothing Then File.Delete(SettingsFile) Else File.WriteAllText(SettingsFile, sContent)
        ResetGlobals()
        Dim frm As New frmMain
        mtForms.frmMain = frm
        Dim sMsg As String = ""

        Assert.False(fnControlsSetup(sMsg))
        Assert.True(gAppVars.bAppLoadError)
        ' Each failure sets its own public flag on gAppVars, read here by name.
        Assert.True(CBool(GetType(clsAppSetting).GetField(sFlag).GetValue(gAppVars)))
        ' The file is left as it was: not created when missing and not rewritten when bad.
        Assert.Equal(sContent, If(File.Exists(SettingsFile), File.ReadAllText(SettingsFile), Nothing))
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub LoadTitlesTheWindowAndRestoresItsSize()
        ' SizeH and SizeW give 600 by 900, and WindowT and WindowL give top 30 and left 40.
        Dim frm As frmMain = StartMain(NewStandIn(), sMore:="<frmMain><SizeH>600</SizeH><SizeW>900</SizeW><WindowT>30</WindowT><WindowL>40</WindowL></frmMain>")

        Assert.Same(frm, mtForms.frmMain)
        Assert.StartsWith("Mode-S Tweaker (v", frm.Text)
        Assert.Equal(New Drawing.Size(900, 600), frm.Size)
        Assert.Equal(New Drawing.Point(40, 30), frm.Location)
        Assert.Equal(gAppVars.sBaseStationDb, frm.txtBaseStationDb.Text)
        ' After a clean start fnLoadMessage returns False.
        Assert.False(frm.fnLoadMessage())
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub ClosingAsksThenSavesTheWindowLayout()
        Dim frm As frmMain = StartMain(NewStandIn())
        frm.Size = New Drawing.Size(1000, 700)

        Using boxes As New BoxAnswers(DialogResult.No)
            ' No cancels the close, so the window stays open.
            frm.Close()
            Assert.Equal("Do you really want to shut Mode-S Tweaker down ?", boxes.Texts.Single())
        End Using
        Assert.True(frm.Visible)

        ' Yes lets the window close, and closing writes the current size into the settings.
        Using boxes As New BoxAnswers(DialogResult.Yes)
            frm.Close()
        End Using
        Dim xml As String = File.ReadAllText(SettingsFile)
        Assert.Contains("<SizeH>700</SizeH>", xml)
        Assert.Contains("<SizeW>1000</SizeW>", xml)
    End Sub

End Class
