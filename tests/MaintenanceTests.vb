''' <summary>
''' The aircraft maintenance dialog, created as the main window creates it, on a fresh copy of the
''' stand-in database with every kind of image enabled.
''' </summary>
Public Class MaintenanceTests
    Implements IDisposable

    Private ReadOnly mMain As frmMain = StartMain(NewStandIn(), bImages:=True)

    Public Sub Dispose() Implements IDisposable.Dispose
        mMain.Dispose()
    End Sub

    Private Function Found(ByVal dlg As Form, ByVal sName As String) As Control
        ' The search also looks inside nested containers. Single throws unless exactly one control
        ' has the name, and this is used for a box that the tests reach only by its name.
        Return dlg.Controls.Find(sName, True).Single()
    End Function

    ''' <summary>
    ''' Update_Click as the Update button runs it, answering its boxes; returns their texts.
    ''' </summary>
    Private Function ClickUpdate(ByVal dlg As frmAircraftMaintListBasic, ByVal ParamArray replies() As Object) As List(Of String)
        ' The answerer closes every box the handler opens, using the replies in order, so the
        ' handler call returns. The Texts list is taken before Dispose stops the timer.
        Using boxes As New BoxAnswers(replies)
            ' The handler is Private, so it is invoked by reflection with the dialog as sender, as
            ' a click would call it.
            CallPrivate(dlg, "Update_Click", dlg, EventArgs.Empty)
            Return boxes.Texts
        End Using
    End Function

    <Fact>
    Public Sub ListedAircraftShowsItsValuesCountryAndLogos()
        Using dlg As New frmAircraftMaintListBasic("4007F1", False)
            ' Show is needed before Visible can report True for Delete, because a control on a
            ' form that is not shown reads as not visible.
            dlg.Show()
            Assert.True(dlg.btnDelete.Visible)
            Assert.Equal("4007F1", dlg.txtModeS.Text)
            Assert.Equal("G-EUUA", dlg.txt2Registration.Text)
            Assert.Equal("A320", dlg.txt2ICAOTypeCode.Text)
            Assert.Equal("BAW", dlg.txt2OperatorFlagCode.Text)
            Assert.Equal("7", dlg.txt3UserInt1.Text)
            ' An integer user column with no value shows an empty box, not 0.
            Assert.Equal("", dlg.txt3UserInt2.Text)
            Assert.True(dlg.chk2Interested.Checked)
            Assert.False(dlg.chk3UserBool1.Checked)
            ' The date is compared through Date.ToString, so the expected text follows the
            ' machine's culture, as the dialog's text does.
            Assert.Equal(CDate("2024-03-01 10:15:00").ToString, dlg.txt2FirstCreated.Text)
            ' The country name agrees with what colCountries gives 4007F1 (UNITED_KINGDOM in
            ' ReferenceTests).
            Assert.Equal("United Kingdom", Found(dlg, "txtCountriesDat").Text)
            Assert.NotNull(dlg.pbCountryImageDat.Image)
            Assert.NotNull(dlg.pbTypeImage.Image)
            Assert.NotNull(dlg.pbOperImage.Image)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateWritesTheEditedValue()
        Using dlg As New frmAircraftMaintListBasic("484161", False)
            ' Typed in lower case; the assertion below shows that the update stores it in upper
            ' case.
            dlg.txt2Registration.Text = "ph-bxz"
            ' The apostrophe must survive the SQL text; ColumnSelect doubles it, as the last test
            ' shows.
            dlg.txt3UserString5.Text = "it's"

            ' Yes answers the confirmation and OK closes the success box.
            Dim texts As List(Of String) = ClickUpdate(dlg, DialogResult.Yes, DialogResult.OK)

            Assert.Equal({"Confirm update this aircraft in the BaseStation.sqb ?", "BaseStation successfully updated"}, texts)
            Assert.Equal("PH-BXZ", SqlValue("Select Registration From Aircraft Where ModeS = '484161'"))
            Assert.Equal("it's", SqlValue("Select UserString5 From Aircraft Where ModeS = '484161'"))
            ' UserInt1 was not edited, and it keeps its stored 42.
            Assert.Equal("42", SqlValue("Select UserInt1 From Aircraft Where ModeS = '484161'"))
            Assert.Equal("8", SqlValue("Select Count(*) From Aircraft"))
        End Using
    End Sub

    ''' <summary>
    ''' Each case has one doubtful entry: a blank registration, EI-DCL (which 4CA2D1 already has),
    ''' or a blank type code.
    ''' </summary>
    <Theory>
    <InlineData("", "B738", "Warning no Registration entered")>
    <InlineData("EI-DCL", "B738", "Warning entered Registration already exists")>
    <InlineData("PH-BXA", "", "Warning no ICAO Type code entered")>
    Public Sub DoubtfulEntriesWarnAndConfirmIsNotWritten(ByVal sReg As String, ByVal sType As String, ByVal sWarning As String)
        Using dlg As New frmAircraftMaintListBasic("484161", False)
            dlg.txt2Registration.Text = sReg
            dlg.txt2ICAOTypeCode.Text = sType

            ' OK closes the warning. The update still goes on to ask for confirmation, and No
            ' refuses it.
            Dim texts As List(Of String) = ClickUpdate(dlg, DialogResult.OK, DialogResult.No)

            Assert.Equal({sWarning, "Confirm update this aircraft in the BaseStation.sqb ?"}, texts)
            ' Answering No leaves the stored registration as it was, although the entries were
            ' changed on screen.
            Assert.Equal("PH-BXA", SqlValue("Select Registration From Aircraft Where ModeS = '484161'"))
        End Using
    End Sub

    <Fact>
    Public Sub TextInAUserIntBoxIsAnErrorAndNothingIsWritten()
        Using dlg As New frmAircraftMaintListBasic("484161", False)
            ' The text is accepted when typed and fails only when the screen is copied into the
            ' row.
            dlg.txt3UserInt1.Text = "abc"
            dlg.txt2Registration.Text = "PH-BXZ"

            ' Yes confirms, then two OKs close the error box and the failure box.
            Dim texts As List(Of String) = ClickUpdate(dlg, DialogResult.Yes, DialogResult.OK, DialogResult.OK)

            ' texts(0) is the confirmation, so the conversion error comes only after the user has
            ' confirmed.
            Assert.Contains("in fnRowFromScreenUpdates", texts(1))
            Assert.Equal("BaseStation db update failed!", texts(2))
            ' The failure stops the whole update, so the new registration is not written either.
            Assert.Equal("PH-BXA", SqlValue("Select Registration From Aircraft Where ModeS = '484161'"))
        End Using
    End Sub

    <Fact>
    Public Sub AddNewInsertsTheAircraft()
        Using dlg As New frmAircraftMaintListBasic("ABC123", True)
            dlg.Show()
            ' Delete is hidden for a new aircraft, as there is no row to delete.
            Assert.False(dlg.btnDelete.Visible)
            Assert.Equal("", dlg.txt2Registration.Text)
            dlg.txt2Registration.Text = "G-NEWA"
            dlg.txt2ICAOTypeCode.Text = "A319"

            Dim texts As List(Of String) = ClickUpdate(dlg, DialogResult.Yes, DialogResult.OK)

            Assert.Equal("BaseStation successfully updated", texts.Last())
            Assert.True(ModesBSexists("ABC123"))
            Assert.Equal("G-NEWA", SqlValue("Select Registration From Aircraft Where ModeS = 'ABC123'"))
            ' FirstCreated was never typed, yet the insert gives it a value.
            Assert.NotEqual("", SqlValue("Select FirstCreated From Aircraft Where ModeS = 'ABC123'"))
        End Using
    End Sub

    <Fact>
    Public Sub AddNewRefusesABadOrExistingCode()
        Dim texts As List(Of String)
        mMain.txtModeSnew.Text = "4ca2d1"
        ' No replies are given, so each box is closed with OK.
        Using boxes As New BoxAnswers()
            CallPrivate(mMain, "btnAddNew_Click", mMain, EventArgs.Empty)
            mMain.txtModeSnew.Text = "4CA2D1"
            CallPrivate(mMain, "btnAddNew_Click", mMain, EventArgs.Empty)
            texts = boxes.Texts
        End Using

        Assert.Equal("Mode S contains lowercase characters", texts(0))
        Assert.Contains("Already exists in the BaseStation ""Aircraft"" table.", texts(1))
        ' The existing registration ends the message, after two spaces.
        Assert.EndsWith("With registration  EI-DCL", texts(1))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheAircraftAndClosesTheDialog()
        Using dlg As New frmAircraftMaintListBasic("3C6444", False)
            dlg.Show()
            ' Yes confirms the deletion and OK closes the success box.
            Using boxes As New BoxAnswers(DialogResult.Yes, DialogResult.OK)
                dlg.btnDelete.PerformClick()
                Assert.Equal("Aircraft deleted from the BaseStation", boxes.Texts.Last())
            End Using
            Assert.False(ModesBSexists("3C6444"))
            ' After the deletion the dialog hides itself.
            Assert.False(dlg.Visible)
        End Using

        Dim sErr As String = ""
        ' A second dialog on the code that is now gone calls the Private delete directly.
        Using dlg As New frmAircraftMaintListBasic("3C6444", False)
            ' The error string is a ByRef parameter, so reflection writes the message back into
            ' args(1) and leaves sErr unchanged.
            Dim args() As Object = {"3C6444", sErr}
            ' Deleting a missing code returns False with a message; it does not throw.
            Assert.False(CBool(CallPrivate(dlg, "fnDatabaseDelete", args)))
            Assert.Contains("was not found", CStr(args(1)))
        End Using
    End Sub

    <Fact>
    Public Sub ClearNowBoxesCountryCopyAndRefreshDoTheirPart()
        Using dlg As New frmAircraftMaintListBasic("4007F1", False)
            ' The stored creation date is kept to check that clearing the now box restores it.
            Dim sStored As String = dlg.txt2FirstCreated.Text

            ' Copies the country found from Countries.dat into the editable Country box.
            CallPrivate(dlg, "cmdCountrieToCountry_Click", dlg, EventArgs.Empty)
            Assert.Equal("United Kingdom", dlg.txt2Country.Text)

            dlg.chkFCnow.Checked = True
            ' Setting Checked does not run the Click handler, so the handler is called afterwards.
            ' Checked puts in the current time; unchecked puts back the stored value.
            CallPrivate(dlg, "chkFCnow_Click", dlg, EventArgs.Empty)
            ' A 5 second margin allows for the time between the handler and this check.
            Assert.True(Math.Abs(DateDiff(DateInterval.Second, Now, CDate(dlg.txt2FirstCreated.Text))) < 5)
            dlg.chkFCnow.Checked = False
            CallPrivate(dlg, "chkFCnow_Click", dlg, EventArgs.Empty)
            Assert.Equal(sStored, dlg.txt2FirstCreated.Text)

            dlg.chkLMnow.Checked = True
            ' Checking the box replaces the stored last-modified time.
            CallPrivate(dlg, "chkLMnow_Click", dlg, EventArgs.Empty)
            Assert.NotEqual(CDate("2024-03-02 08:00:00").ToString, dlg.txt2LastModified.Text)

            ' Clear blanks the edited fields but keeps the Mode S code and the stored creation
            ' date.
            CallPrivate(dlg, "cmdClear_Click", dlg, EventArgs.Empty)
            Assert.Equal("", dlg.txt2Registration.Text)
            Assert.Equal("", dlg.txt3UserInt1.Text)
            Assert.False(dlg.chk2Interested.Checked)
            Assert.Equal("4007F1", dlg.txtModeS.Text)
            Assert.Equal(sStored, dlg.txt2FirstCreated.Text)

            Using boxes As New BoxAnswers()
                ' No BaseStation program window is open during the tests, so refresh only reports
                ' that.
                CallPrivate(dlg, "cmdBSrefresh_Click", dlg, EventArgs.Empty)
                Assert.Equal("No BaseStation window was found to refresh", boxes.Texts.Single())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TypeAndOperatorCodesAskWithoutALogoAndShowOne()
        Using dlg As New frmAircraftMaintListBasic("4007F1", False)
            dlg.txt2ICAOTypeCode.Text = "C172"
            Dim e As New System.ComponentModel.CancelEventArgs
            ' No refuses the code that has no logo.
            Using boxes As New BoxAnswers(DialogResult.No)
                CallPrivate(dlg, "GenericTextBox_Validating", dlg.txt2ICAOTypeCode, e)
                Assert.Equal("Type Code ""C172"" has no image, confirm OK ?", boxes.Texts.Single())
            End Using
            ' Cancel set by the refusal keeps the focus in the box.
            Assert.True(e.Cancel)

            ' Validated clears the type picture, because C172 has no logo.
            CallPrivate(dlg, "GenericTextBox_Validated", dlg.txt2ICAOTypeCode, EventArgs.Empty)
            Assert.Null(dlg.pbTypeImage.Image)
            ' The lower-case code still finds the operator logo, so the lookup ignores case.
            dlg.txt2OperatorFlagCode.Text = "klm"
            CallPrivate(dlg, "GenericTextBox_Validated", dlg.txt2OperatorFlagCode, EventArgs.Empty)
            Assert.NotNull(dlg.pbOperImage.Image)
        End Using
    End Sub

    <Fact>
    Public Sub MissingCodeGivesARowHoldingOnlyThatCode()
        Dim row As clsAircraftAllColsRow = Nothing
        Dim sErr As String = ""

        ' A code not in the table still returns True, with a row that holds only the code, ID 0
        ' and empty values.
        Assert.True(getSBSaircraftRow(row, "ABCDEF", sErr))
        Assert.Equal("ABCDEF", row.ModeS)
        Assert.Equal(0L, row.AircraftID)
        Assert.Equal("", row.Registration)
        Assert.False(row.FirstCreated.HasValue)

        ' Blanking the database path and dropping the connection makes the lookup fail with a
        ' message.
        gAppVars.sBaseStationDb = ""
        gAppVars.cnnSBSconn = Nothing
        Assert.False(getSBSaircraftRow(row, "4007F1", sErr))
        Assert.StartsWith("BaseStation.sqb file location is blank", sErr)
    End Sub

    ''' <summary>
    ''' Each case fails one check: only spaces, five characters, a lower-case d, a G. 4CA2D1 passes
    ''' them all.
    ''' </summary>
    <Theory>
    <InlineData("  ", "Mode S code is blank")>
    <InlineData("4CA2D", "Mode S code must be 6 characters")>
    <InlineData("4CA2d1", "Mode S contains lowercase characters")>
    <InlineData("4CA2G1", "Mode S contains non Hex characters")>
    <InlineData("4CA2D1", "")>
    Public Sub ModeSCodesAreSixUpperCaseHexCharacters(ByVal sModeS As String, ByVal sMessage As String)
        ' Starts as Nothing, so the valid case proves the message is set to an empty string.
        Dim sErr As String = Nothing
        ' The result is True exactly when there is no message.
        Assert.Equal(sMessage = "", fnValidateModeS(sModeS, sErr))
        Assert.Equal(sMessage, sErr)
    End Sub

    <Fact>
    Public Sub ColumnSelectBuildsInsertValuesAndUpdatePairs()
        Dim sCols As String = "", sValues As String = "", sSelect As String = ""
        ' Each call adds its column to sCols and its value to sValues, followed by ", " or, when
        ' the seventh argument marks the last column, by one space.
        ColumnSelect("Registration", "Aircraft", "O'NEIL", False, True, gAppVars.mcString, False, sCols, sValues, sSelect)
        ColumnSelect("Status", "Aircraft", "  ", False, True, gAppVars.mcString, False, sCols, sValues, sSelect)
        ColumnSelect("Interested", "Aircraft", True, False, True, gAppVars.mcBoolean, False, sCols, sValues, sSelect)
        ColumnSelect("UserInt1", "Aircraft", New Integer?(), False, True, gAppVars.mcInteger, False, sCols, sValues, sSelect)
        ColumnSelect("FirstCreated", "Aircraft", New Date(2024, 5, 6, 17, 8, 9), False, True, gAppVars.mcDate, True, sCols, sValues, sSelect)
        Assert.Equal("Registration, Status, Interested, UserInt1, FirstCreated ", sCols)
        ' Worked values: O'NEIL has its quote doubled, two spaces become Null, True becomes 1, an
        ' empty Integer? becomes Null, and the date is written quoted as yyyy-MM-dd HH:mm:ss.fff.
        Assert.Equal("'O''NEIL', Null, 1, Null, '2024-05-06 17:08:09.000' ", sValues)
        ' A string column is wrapped in IfNull in the select list, so a null reads as an empty
        ' string.
        Assert.StartsWith("IfNull(Aircraft.Registration,'') AS Registration, ", sSelect)

        sCols = "" : sValues = "" : sSelect = ""
        ' With the fourth argument True the values become column = value pairs for an update, and
        ' False is written as 0.
        ColumnSelect("UserInt2", "Aircraft", 12, True, True, gAppVars.mcInteger, False, sCols, sValues, sSelect)
        ColumnSelect("UserBool1", "Aircraft", False, True, True, gAppVars.mcBoolean, True, sCols, sValues, sSelect)
        Assert.Equal("UserInt2 = 12, UserBool1 = 0 ", sValues)
    End Sub

End Class
