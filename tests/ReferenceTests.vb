''' <summary>
''' The stand-in's Countries.dat, flags and logos: loaded at the start and by the References
''' dialog, and the rules of clsCountry and clsImageDtable.
''' </summary>
Public Class ReferenceTests

    <Fact>
    Public Sub StartLoadsCountriesFlagsAndLogos()
        ' Images are enabled, so the start loads Countries.dat and all three image folders.
        Dim frm As frmMain = StartMain(NewStandIn(), bImages:=True)

        ' An empty load message means every reference loaded.
        Assert.Equal("", CStr(PrivateField(frm, "msLoadMessage")))
        ' The Countries.dat masks map 4007F1 to the UNITED_KINGDOM flag name.
        Assert.Equal("UNITED_KINGDOM", colCountries.CountryFile_UC_NO_EXTENSION("4007F1"))
        Assert.Equal(8, dtImageGridCountry.Rows.Count)
        Assert.True(dtImageGridType.fn_DT_ImageExists("A320"))
        Assert.True(dtImageGridOper.fn_DT_ImageExists("BAW"))
        frm.Dispose()
    End Sub

    <Theory>
    <InlineData("BMPFlags", "Country Flags Folder """)>
    <InlineData("Countries.dat", "First line of Country file was not ""[Countries]"", load Failed !")>
    Public Sub ABadReferenceStopsTheStartWithItsMessage(ByVal sBroken As String, ByVal sMessage As String)
        ' On a fresh copy, one reference is broken: the flag folder is removed, or Countries.dat
        ' gets a first line without its brackets.
        Dim sFolder As String = NewStandIn()
        If sBroken = "BMPFlags" Then Directory.Delete(Path.Combine(sFolder, sBroken), True)
        If sBroken = "Countries.dat" Then File.WriteAllText(Path.Combine(sFolder, sBroken), "Countries" & vbCrLf)

        Using boxes As New BoxAnswers()
            ' The failed start opens a box, so it runs inside the answerer.
            Dim frm As frmMain = StartMain(sFolder, bImages:=True)
            ' The same message is kept in msLoadMessage and shown in the last box, followed by the
            ' instruction to stop.
            Assert.StartsWith(sMessage, CStr(PrivateField(frm, "msLoadMessage")))
            Assert.StartsWith(sMessage, boxes.Texts.Last())
            Assert.EndsWith("Do NOT continue, fix this problem.", boxes.Texts.Last())
            frm.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Runs the References dialog's Save as its button does, waits for the background reload and
    ''' returns the texts of the boxes it opened.
    ''' </summary>
    Private Function ClickSave(ByVal dlg As frmReferences, ByVal ParamArray replies() As Object) As List(Of String)
        Using boxes As New BoxAnswers(replies)
            CallPrivate(dlg, "cmdUpdate_Click", dlg, EventArgs.Empty)
            ' The reload runs on a BackgroundWorker, so the click handler returns before the
            ' reload ends.
            Dim worker As System.ComponentModel.BackgroundWorker = CType(PrivateField(dlg, "_bgw_ReLoad"), System.ComponentModel.BackgroundWorker)
            ' DoEvents pumps the message loop, so the worker's completion event, raised on this
            ' thread, can run. The loop ends only once the worker is idle and the progress bar is
            ' hidden.
            Do While worker.IsBusy OrElse dlg.ProgressBar1.Visible
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Return boxes.Texts
        End Using
    End Function

    <Fact>
    Public Sub ReferencesDialogSavesTheBaseStationDefaultsAndReloads()
        Dim sFolder As String = NewStandIn()
        ' Started without images, so all three kinds begin disabled.
        Dim frm As frmMain = StartMain(sFolder)
        Using dlg As New frmReferences
            dlg.Show()
            Assert.Equal(gAppVars.sBaseStationDb, dlg.txtBaseStationDb.Text)
            ' Setting Checked does not raise Click, so each handler is called to enable its
            ' entries.
            For Each chk As CheckBox In {dlg.chkCountrysEnabled, dlg.chkTypesEnabled, dlg.chkOpersEnabled}
                chk.Checked = True
                CallPrivate(dlg, chk.Name & "_Click", chk, EventArgs.Empty)
            Next
            ' Yes accepts filling the entries from the folder that holds the BaseStation database.
            Using boxes As New BoxAnswers(DialogResult.Yes)
                CallPrivate(dlg, "chkBasestationDefaults_Click", dlg, EventArgs.Empty)
            End Using
            Assert.Equal(Path.Combine(sFolder, "Countries.dat"), dlg.txtCountriesFile.Text)
            Assert.Equal(Path.Combine(sFolder, "OperatorFlags"), dlg.txtOpersFolder.Text)

            ' A good save opens no box.
            Assert.Empty(ClickSave(dlg))
        End Using

        ' The save put the new references into gAppVars, and the reload rebuilt the flag table and
        ' the countries.
        Assert.True(gAppVars.bCountryLogosEnabled)
        Assert.Equal(Path.Combine(sFolder, "BMPFlags"), gAppVars.sCountryFolder)
        Assert.Equal(8, dtImageGridCountry.Rows.Count)
        Assert.Equal("IRELAND", colCountries.CountryFile_UC_NO_EXTENSION("4CA2D1"))
        Dim xml As String = File.ReadAllText(SettingsFile)
        Assert.Contains("<BaseStationDefaults>YES</BaseStationDefaults>", xml)
        Assert.Contains("<OpersLogosEnabled>YES</OpersLogosEnabled>", xml)
        ' The defaults point the types folder at OperatorFlags as well.
        Assert.Contains("<TypesFolder>" & Path.Combine(sFolder, "OperatorFlags") & "</TypesFolder>", xml)

        frm.txtRegistrationFilter.Text = "G-EUUA"
        ' Running the registration filter shows the reloaded images in the grid's image columns.
        CallPrivate(frm, "btnSQLrun_Click", frm, EventArgs.Empty)
        Assert.NotNull(frm.DataGridX.Rows(0).Cells("CountryImage").Value)
        Assert.NotNull(frm.DataGridX.Rows(0).Cells("OperatorImage").Value)
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub ReferencesDialogRefusesAMissingEntryAndCancelLeavesTheSettings()
        Dim frm As frmMain = StartMain(NewStandIn())
        ' The settings as written at start, to show that Cancel writes nothing.
        Dim sSaved As String = File.ReadAllText(SettingsFile)
        Using dlg As New frmReferences
            dlg.Show()
            dlg.chkCountrysEnabled.Checked = True
            CallPrivate(dlg, "chkCountrysEnabled_Click", dlg, EventArgs.Empty)
            dlg.txtCountriesFile.Text = ""

            ' A blank entry is refused, and the focus moves to its browse button.
            Assert.Equal({"Countries File is missing!"}, ClickSave(dlg))
            Assert.Same(dlg.cmdCountriesFile, dlg.ActiveControl)

            dlg.txtCountriesFile.Text = "/no/such/Countries.dat"
            Assert.Equal({"""/no/such/Countries.dat"" cannot be found!"}, ClickSave(dlg))
            dlg.cmdCancel.PerformClick()
        End Using
        ' Cancel after the refused saves leaves logos disabled and the settings text unchanged.
        Assert.False(gAppVars.bCountryLogosEnabled)
        Assert.Equal(sSaved, File.ReadAllText(SettingsFile))
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub CountryComesFromTheLongestMatchingMask()
        Dim sFile As String = Path.GetTempFileName()
        ' Each mask is 24 binary digits, and the number after it is how many leading bits count:
        ' 12 for Narrow, 6 for Wide.
        File.WriteAllLines(sFile, {"[Countries]",
                                   "Narrow=010011001010000000000000,12,Narrow.bmp",
                                   "Wide=010011000000000000000000,6,Wide.bmp",
                                   "Not a country line"})
        gAppVars = New clsAppSetting
        Dim countries As New clsCountry
        Dim sErr As String = ""

        ' The line that is not a country entry does not fail the load.
        Assert.True(countries.LoadFile(sFile, sErr))
        ' 4CA2D1 begins 0100 1100 1010, which matches both masks, and the longer Narrow mask wins.
        Assert.Equal("NARROW", countries.CountryFile_UC_NO_EXTENSION("4CA2D1"))
        ' 4C0001 begins 0100 1100 0000: its first 6 bits match Wide, but its first 12 differ from
        ' Narrow.
        Assert.Equal("WIDE", countries.CountryFile_UC_NO_EXTENSION("4C0001"))
        ' CountryName returns the lower-case file name, not the name before the equals sign.
        Assert.Equal("narrow.bmp", countries.CountryName("4CAFFF"))
        ' E48BCE begins 1110, which matches no mask.
        Assert.Equal("Unknown", countries.CountryFile_UC_NO_EXTENSION("E48BCE"))

        Dim sName As String = "", sDatFile As String = "", lIndex As Long, sRec As String = "", pic As Drawing.Image = Nothing
        Assert.True(countries.CountryDatNameFileAndPic("4CA2D1", sName, sDatFile, lIndex, sRec, pic))
        ' The name before the equals sign keeps its case.
        Assert.Equal("Narrow", sName)
    End Sub

    <Fact>
    Public Sub CountriesFileWithoutItsHeaderFailsToLoad()
        Dim sFile As String = Path.GetTempFileName()
        File.WriteAllLines(sFile, {"Wide=010011000000000000000000,6,Wide.bmp"})
        Dim sErr As String = ""

        ' The answerer closes any box that the failed load opens.
        Using boxes As New BoxAnswers()
            Assert.False(New clsCountry().LoadFile(sFile, sErr))
        End Using
        Assert.Equal("First line of Country file was not ""[Countries]"", load Failed !", sErr)
    End Sub

    <Fact>
    Public Sub ImageTableKeysFilesByUpperCaseNameAndSkipsDuplicates()
        Dim sFolder As String = Path.Combine(NewStandIn(), "BMPFlags")
        Dim images As New clsImageDtable("Country Flags")
        Dim sErr As String = ""

        Assert.True(images.fn_DT_AddImagesGeneric(sFolder, sErr))
        ' Loading the same folder twice still leaves 8 rows, so names already in the table are
        ' skipped.
        Assert.True(images.fn_DT_AddImagesGeneric(sFolder, sErr))
        Assert.Equal(8, images.Rows.Count)
        Dim sProper As String = ""
        ' Keys are upper case, and the proper name turns the underscore into a space.
        Assert.True(images.fn_DT_ImageKeyCheckAndGetProperName("UNITED_KINGDOM", sProper))
        Assert.Equal("United Kingdom", sProper)
        ' The file check takes the name as it appears on disk.
        Assert.True(images.fn_DT_BMPexists("United_Kingdom.bmp"))

        ' A missing folder returns False, and the message names the folder.
        Assert.False(images.fn_DT_AddImagesGeneric(sFolder & "X", sErr))
        Assert.Equal("Country Flags Folder """ & sFolder & "X"" cannot be found !", sErr)
    End Sub

End Class
