' Moves aircraft details between the maintenance form and the Aircraft table: it copies the form's
' fields into a row object, writes that row back as one SQL insert or update, deletes rows by Mode
' S, checks the registration box, and checks and shows type and operator logo images. The expected
' order is fnRowFromScreenUpdates first and then fnDatabaseUpdate, because the update reads the
' Mode S, timestamps and every column value from the row. Each database and validation function
' reports failure by returning False and putting a message in its ByRef error string, instead of
' throwing. The gAppVars logo flags decide whether images are copied into the row and whether the
' two code boxes are checked against the image tables.
Partial Public Class frmAircraftMaintListBasic
    Inherits System.Windows.Forms.Form

    Private Function fnRowFromScreenUpdates(ByRef acftdatarow As clsAircraftAllColsRow, ByRef sfnError As String) As Boolean

        ' Updates acftdatarow object with the current screen values
        ' Returns True if successful, False otherwise.


        Dim bAns As Boolean = True              ' Our return value

        ' Holds the Mode S text from the form, which becomes the row's key and, in
        ' fnDatabaseUpdate, the Where value for an update.
        Dim sModeS As String = ""

        Try
            ' The error string is cleared first, so a caller can treat an empty string after a
            ' True result as no error.
            sfnError = ""
            sModeS = txtModeS.Text

            ModesBSexists(sModeS)

            acftdatarow.ModeS = sModeS                              ' Should never be blank or Null!!!


            ' When the box is ticked, the creation stamp is set to the current time. Otherwise an
            ' existing value is kept, and only a row with no value yet, such as a new aircraft,
            ' gets the current time.
            If Me.chkFCnow.Checked Then
                acftdatarow.FirstCreated = Now
            Else
                If acftdatarow.FirstCreated Is Nothing Then
                    acftdatarow.FirstCreated = Now                                                  ' Set this for new aircraft insert
                End If
            End If

            ' Follows the same rule as the creation stamp: ticked means the current time, unticked
            ' keeps the existing value unless it is Nothing.
            If Me.chkLMnow.Checked Then
                acftdatarow.LastModified = Now
            Else
                If acftdatarow.LastModified Is Nothing Then
                    acftdatarow.LastModified = Now                                                  '  Set this for new aircraft insert
                End If
            End If


            acftdatarow.ModeSCountry = Trim(txt2ModeSCountry.Text)

            ' The text NOT FOUND, in any case and with spaces trimmed, is stored as an empty
            ' registration. ValidateScreenReg also refuses this text. For example, " not found "
            ' trims and uppercases to NOT FOUND and is saved as "".
            If UCase(Trim(txt2Registration.Text)) = "NOT FOUND" Then
                acftdatarow.Registration = ""
            Else
                ' Any other registration is stored trimmed and uppercased, so " g-abcd" is saved
                ' as G-ABCD.
                acftdatarow.Registration = Trim(UCase(txt2Registration.Text))
            End If

            acftdatarow.Manufacturer = Trim(txt2Manufacturer.Text)

            acftdatarow.ICAOTypeCode = Trim(txt2ICAOTypeCode.Text)

            acftdatarow.acType = Trim(txt2Type.Text)

            acftdatarow.SerialNo = Trim(txt2SerialNo.Text)

            acftdatarow.RegisteredOwners = Trim(txt2RegisteredOwners.Text)

            ' Takes the box's CheckState rather than Checked, so the row gets whatever conversion
            ' that property type applies to the state. The same applies to the five user flags
            ' further down.
            acftdatarow.Interested = chk2Interested.CheckState

            acftdatarow.UserNotes = Trim(txt2UserNotes.Text)

            acftdatarow.UserTag = Trim(txt2UserTag.Text)


            acftdatarow.OperatorFlagCode = Trim(txt2OperatorFlagCode.Text)

            ' Picture stuff done here

            If (gAppVars.bTypesLogosEnabled) Then

                ' The type image key reuses the ICAO type code text, so the stored key and the
                ' picture stay paired with the code shown on screen.
                acftdatarow.TypeImageText = Trim(txt2ICAOTypeCode.Text)


                ' The picture comes from the picture box that GenericTextBox_Validated fills. If
                ' that lookup found no image, this value can be Nothing.
                acftdatarow.TypeImagePic = pbTypeImage.Image

            End If


            ' When operator logos are turned off, both operator image fields are left as they
            ' already were in the row rather than cleared.
            If (gAppVars.bOpersLogosEnabled) Then

                acftdatarow.OperatorImageText = Trim(txt2OperatorFlagCode.Text)

                acftdatarow.OperatorImagePic = pbOperImage.Image

            End If


            acftdatarow.Country = Trim(txt2Country.Text)

            acftdatarow.Status = Trim(txt2Status.Text)

            acftdatarow.PreviousID = Trim(txt2PreviousID.Text)

            acftdatarow.CurrentRegDate = Trim(txt2CurrentRegDate.Text)

            acftdatarow.FirstRegDate = Trim(txt2FirstRegDate.Text)

            acftdatarow.DeRegDate = Trim(txt2DeRegDate.Text)

            acftdatarow.PopularName = Trim(txt2PopularName.Text)

            acftdatarow.GenericName = Trim(txt2GenericName.Text)

            acftdatarow.AircraftClass = Trim(txt2AircraftClass.Text)

            acftdatarow.Engines = Trim(txt2Engines.Text)

            acftdatarow.OwnershipStatus = Trim(txt2OwnershipStatus.Text)

            acftdatarow.MTOW = Trim(txt2MTOW.Text)

            acftdatarow.CofACategory = Trim(txt2CofACategory.Text)

            acftdatarow.CofAExpiry = Trim(txt2CofAExpiry.Text)

            acftdatarow.TotalHours = Trim(txt2TotalHours.Text)

            acftdatarow.YearBuilt = Trim(txt2YearBuilt.Text)

            acftdatarow.InfoURL = Trim(txt3InfoURL.Text)

            acftdatarow.PictureURL1 = Trim(txt3PictureURL1.Text)

            acftdatarow.PictureURL2 = Trim(txt3PictureURL2.Text)

            acftdatarow.PictureURL3 = Trim(txt3PictureURL3.Text)
            ' *********** ADDITIONAL 3 ******************

            acftdatarow.UserInt1 = fnToNullableInteger(txt3UserInt1.Text)

            acftdatarow.UserInt2 = fnToNullableInteger(txt3UserInt2.Text)

            acftdatarow.UserInt3 = fnToNullableInteger(txt3UserInt3.Text)

            acftdatarow.UserInt4 = fnToNullableInteger(txt3UserInt4.Text)

            acftdatarow.UserInt5 = fnToNullableInteger(txt3UserInt5.Text)

            acftdatarow.UserString1 = Trim(txt3UserString1.Text)

            acftdatarow.UserString2 = Trim(txt3UserString2.Text)

            acftdatarow.UserString3 = Trim(txt3UserString3.Text)

            acftdatarow.UserString4 = Trim(txt3UserString4.Text)

            acftdatarow.UserString5 = Trim(txt3UserString5.Text)

            acftdatarow.UserBool1 = chk3UserBool1.CheckState

            acftdatarow.UserBool2 = chk3UserBool2.CheckState

            acftdatarow.UserBool3 = chk3UserBool3.CheckState

            acftdatarow.UserBool4 = chk3UserBool4.CheckState

            acftdatarow.UserBool5 = chk3UserBool5.CheckState


        Catch ex As Exception
            ' Any exception, including one from a control or a property setter, ends the copy at
            ' that point. Fields after the failing one keep their earlier values, and the caller
            ' gets False with the message.
            bAns = False
            sfnError = "Error " & ex.Message & " in fnRowFromScreenUpdates"
        Finally
            ' Setting the function result in Finally means both the normal path and the Catch path
            ' return bAns.
            fnRowFromScreenUpdates = bAns
        End Try
    End Function

    ''' <summary>
    ''' Builds one SQL statement from acftdatarow and runs it on the BaseStation connection. If the
    ''' Mode S already exists, it issues an Update keyed on Mode S; otherwise it issues an Insert
    ''' with a fixed column list.
    ''' </summary>
    Private Function fnDatabaseUpdate(ByVal bBaseStationUpdate As Boolean, ByRef acftdatarow As clsAircraftAllColsRow, ByRef sfnError As String) As Boolean

        ' Updates the database Aircraft table with the values in acftdatarow
        ' Returns True if successful, False otherwise

        Dim bAns As Boolean = True              ' Our return value
        Dim nAns As Integer                     ' SQL return
        Dim sModeS As String = ""               ' aircraft ModeS
        Dim bPrevious As Boolean = False        ' True if previously entered into BaseStation Aircraft Table
        Dim sSQLstart As String = ""            ' the first bit of the SQL
        Dim sSQLend As String = ""              ' last bit of the sql
        Dim sSQLall As String = ""         ' all the SQL

        Dim bFirstCreated As Boolean
        Dim bLastModified As Boolean

        ' Only OperatorFlagCode is passed this True flag. Every other column gets bNoNull, which
        ' is False.
        Dim bNullsAllowed As Boolean = True     ' nulls allowed on bsportal for insert
        Dim bNoNull As Boolean = False           ' we do permit nulls for FirstCreated when updating this data


        Try
            sfnError = ""

            sModeS = acftdatarow.ModeS

            ' Stays True for every column. Passing it to ColumnSelect is the only place it is
            ' used.
            bLastModified = True

            ' The existence check runs only for a BaseStation update. Otherwise bPrevious stays
            ' False and the Insert form is chosen.
            If bBaseStationUpdate Then
                bPrevious = ModesBSexists(sModeS)

            End If

            If bPrevious Then                                                       ' This aircraft has been entered before, so do an update
                ' In this method bFirstCreated means "this is an update". It decides whether Mode
                ' S goes into the column list and is passed to every ColumnSelect call.
                bFirstCreated = True                                                ' Always initial update
                sSQLstart = "Update Aircraft Set "
            Else                                                                    ' This aircraft has not been entered before, so do an insert
                bFirstCreated = False                                               '
                ' The order of names here must match the order of the ColumnSelect calls below,
                ' from FirstCreated through OperatorFlagCode. Otherwise the Values list will not
                ' line up with its columns.
                sSQLstart = "Insert Into Aircraft (firstcreated, lastmodified, modes, modescountry, country, registration," _
                    & " currentregdate, previousid, firstregdate, status, deregdate, manufacturer, icaotypecode, type, serialno," _
                    & " popularname, genericname, aircraftclass, engines, ownershipstatus, registeredowners, mtow," _
                    & " totalhours, yearbuilt, cofacategory, cofaexpiry, usernotes, interested, usertag," _
                    & " infourl, pictureurl1, pictureurl2, pictureurl3," _
                    & " userbool1, userbool2, userbool3, userbool4, userbool5, userstring1, userstring2, userstring3, userstring4, userstring5," _
                    & " userint1, userint2, userint3, userint4, userint5, operatorflagcode )" _
                    & " Values ( "

            End If


            ' sTemp collects the column part of the statement. It is filled only by the
            ' ColumnSelect calls and is later placed between sSQLstart and sSQLend.
            Dim sTemp As String = ""                                              ' temp use
            ' ColumnSelect receives the delimiter and the "=" text together with sTemp, so the
            ' first column written has no leading comma.
            Dim sDelim As String = ""                                              ' delimiter - null if start of line
            Dim sEqual As String = ""                                               ' shows as "=" in update, "" in insert


            ' Both timestamps are always written. fnRowFromScreenUpdates ensures neither is
            ' Nothing before this point.
            ColumnSelect("FirstCreated", "Aircraft", acftdatarow.FirstCreated, bFirstCreated, bLastModified, gAppVars.mcDate, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("LastModified", "Aircraft", acftdatarow.LastModified, bFirstCreated, bLastModified, gAppVars.mcDate, bNoNull, sDelim, sTemp, sEqual)
            ' Mode S is written only for an insert. For an update it is the Where key instead, so
            ' the key column itself is never rewritten.
            If Not bFirstCreated Then ColumnSelect("ModeS", "Aircraft", acftdatarow.ModeS, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("ModeSCountry", "Aircraft", acftdatarow.ModeSCountry, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("Country", "Aircraft", acftdatarow.Country, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("Registration", "Aircraft", acftdatarow.Registration, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("CurrentRegDate", "Aircraft", acftdatarow.CurrentRegDate, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("PreviousID", "Aircraft", acftdatarow.PreviousID, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("FirstRegDate", "Aircraft", acftdatarow.FirstRegDate, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("Status", "Aircraft", acftdatarow.Status, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("DeRegDate", "Aircraft", acftdatarow.DeRegDate, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("Manufacturer", "Aircraft", acftdatarow.Manufacturer, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("ICAOTypeCode", "Aircraft", acftdatarow.ICAOTypeCode, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("Type", "Aircraft", acftdatarow.acType, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("SerialNo", "Aircraft", acftdatarow.SerialNo, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("PopularName", "Aircraft", acftdatarow.PopularName, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("GenericName", "Aircraft", acftdatarow.GenericName, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("AircraftClass", "Aircraft", acftdatarow.AircraftClass, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("Engines", "Aircraft", acftdatarow.Engines, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("OwnershipStatus", "Aircraft", acftdatarow.OwnershipStatus, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("RegisteredOwners", "Aircraft", acftdatarow.RegisteredOwners, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("MTOW", "Aircraft", acftdatarow.MTOW, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("TotalHours", "Aircraft", acftdatarow.TotalHours, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("YearBuilt", "Aircraft", acftdatarow.YearBuilt, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("CofACategory", "Aircraft", acftdatarow.CofACategory, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("CofAExpiry", "Aircraft", acftdatarow.CofAExpiry, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserNotes", "Aircraft", acftdatarow.UserNotes, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ' Interested and the five user flags use the Boolean column kind, the user integers
            ' use the Integer kind, and the remaining text fields use the String kind.
            ColumnSelect("Interested", "Aircraft", acftdatarow.Interested, bFirstCreated, bLastModified, gAppVars.mcBoolean, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserTag", "Aircraft", acftdatarow.UserTag, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("InfoURL", "Aircraft", acftdatarow.InfoURL, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("PictureURL1", "Aircraft", acftdatarow.PictureURL1, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("PictureURL2", "Aircraft", acftdatarow.PictureURL2, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("PictureURL3", "Aircraft", acftdatarow.PictureURL3, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserBool1", "Aircraft", acftdatarow.UserBool1, bFirstCreated, bLastModified, gAppVars.mcBoolean, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserBool2", "Aircraft", acftdatarow.UserBool2, bFirstCreated, bLastModified, gAppVars.mcBoolean, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserBool3", "Aircraft", acftdatarow.UserBool3, bFirstCreated, bLastModified, gAppVars.mcBoolean, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserBool4", "Aircraft", acftdatarow.UserBool4, bFirstCreated, bLastModified, gAppVars.mcBoolean, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserBool5", "Aircraft", acftdatarow.UserBool5, bFirstCreated, bLastModified, gAppVars.mcBoolean, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserString1", "Aircraft", acftdatarow.UserString1, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserString2", "Aircraft", acftdatarow.UserString2, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserString3", "Aircraft", acftdatarow.UserString3, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserString4", "Aircraft", acftdatarow.UserString4, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserString5", "Aircraft", acftdatarow.UserString5, bFirstCreated, bLastModified, gAppVars.mcString, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserInt1", "Aircraft", acftdatarow.UserInt1, bFirstCreated, bLastModified, gAppVars.mcInteger, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserInt2", "Aircraft", acftdatarow.UserInt2, bFirstCreated, bLastModified, gAppVars.mcInteger, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserInt3", "Aircraft", acftdatarow.UserInt3, bFirstCreated, bLastModified, gAppVars.mcInteger, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserInt4", "Aircraft", acftdatarow.UserInt4, bFirstCreated, bLastModified, gAppVars.mcInteger, bNoNull, sDelim, sTemp, sEqual)
            ColumnSelect("UserInt5", "Aircraft", acftdatarow.UserInt5, bFirstCreated, bLastModified, gAppVars.mcInteger, bNoNull, sDelim, sTemp, sEqual)

            ' This is the last column, so it must stay in step with the final name,
            ' operatorflagcode, in the Insert list.
            ColumnSelect("OperatorFlagCode", "Aircraft", acftdatarow.OperatorFlagCode, bFirstCreated, bLastModified, gAppVars.mcString, bNullsAllowed, sDelim, sTemp, sEqual)

            If bPrevious Then
                ' Single quotes are doubled before the value goes into the Where clause. For
                ' example, a Mode S of AB'C becomes 'AB''C'.
                sSQLend = " Where ModeS = '" & Replace(sModeS, "'", "''") & "' "
            Else
                ' This closes the Values list opened by the Insert prefix.
                sSQLend = " )"
            End If

            sSQLall = sSQLstart & sTemp & sSQLend

            ' The statement runs only for a BaseStation update. Otherwise nAns keeps its default
            ' of 0.
            If bBaseStationUpdate Then nAns = SqlBScommonAction(sSQLall)

            ' Success means exactly one affected row. A result of 0, or any other count, returns
            ' False with the generic message.
            If nAns = 1 Then
                bAns = True
            Else
                bAns = False
                sfnError = "Unexpected error during BaseStation update in fnDatabaseUpdate!"
            End If

        Catch ex As Exception
            bAns = False
            ' Exceptions from ColumnSelect or from running the SQL are turned into a False result
            ' and a message, as in fnRowFromScreenUpdates.
            sfnError = "Error " & ex.Message & " in fnDatabaseUpdate"
        Finally
            fnDatabaseUpdate = bAns
        End Try
    End Function


    ''' <summary>
    ''' Deletes the aircraft with this Mode S from the Aircraft table. Returns True when a row was
    ''' deleted; otherwise sfnError says why.
    ''' </summary>
    Private Function fnDatabaseDelete(ByVal sModeS As String, ByRef sfnError As String) As Boolean
        ' Starts as False, so every early exit and every Catch path reports failure unless a row
        ' is actually deleted.
        fnDatabaseDelete = False
        Try
            ' The connection check reports problems through sfnError. Any non-empty message stops
            ' the delete before a command is built.
            subBScheckConnection(sfnError)
            If sfnError <> "" Then Exit Function
            ' The Mode S is passed as a parameter rather than joined into the SQL text, so no
            ' quote doubling is needed here. Using disposes the command on both normal and error
            ' exits.
            Using cmd As New System.Data.SQLite.SQLiteCommand("Delete From Aircraft Where ModeS = @ModeS", gAppVars.cnnSBSconn)
                cmd.Parameters.AddWithValue("@ModeS", sModeS)
                ' ExecuteNonQuery returns the number of deleted rows. Any positive count counts as
                ' success, and zero gives the not-found message.
                If cmd.ExecuteNonQuery() > 0 Then
                    fnDatabaseDelete = True
                Else
                    sfnError = "ModeS """ & sModeS & """ was not found in the BaseStation ""Aircraft"" table."
                End If
            End Using
        Catch ex As Exception
            sfnError = "Error " & ex.Message & " in fnDatabaseDelete"
        End Try
    End Function


    ''' <summary>
    ''' Checks the registration box before a lookup. It returns True only for trimmed text of three
    ''' or more characters that is not NOT FOUND, and otherwise puts the reason in sErrorMessage.
    ''' </summary>
    Private Function ValidateScreenReg(ByRef sErrorMessage As String) As Boolean

        ValidateScreenReg = False
        Try
            sErrorMessage = ""
            ' The checks run in order: empty, then too short, then NOT FOUND. For example, "  AB "
            ' trims to AB, which has length 2 and gets the length message.
            If Trim(txt2Registration.Text) = "" Then
                sErrorMessage = "No Registration entered!"
            ElseIf Len(Trim(txt2Registration.Text)) < 3 Then
                sErrorMessage = "Registration must be at least 3 characters!"
            Else
                ' Uppercases the box's own text in place without trimming, so the user sees the
                ' uppercase value even if a later check fails.
                txt2Registration.Text = UCase(txt2Registration.Text)
                If UCase(Trim(txt2Registration.Text)) = "NOT FOUND" Then
                    sErrorMessage = "Registration ""NOT FOUND"" cannot be looked up!"
                Else
                    ValidateScreenReg = True
                End If
            End If

        Catch ex As Exception
            ValidateScreenReg = False
            sErrorMessage = "Error " & ex.Message & " in ValidateScreenReg"
        End Try
    End Function

    ''' <summary>
    ''' Runs for both the type code box and the operator code box. The control's TAG decides which
    ''' image table is checked, and the tag is read late-bound through Object.
    ''' </summary>
    Private Sub GenericTextBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txt2ICAOTypeCode.Validating, txt2OperatorFlagCode.Validating

        Dim sKey As String

        If gAppVars.bOpersLogosEnabled Then
            If sender.TAG = "OPERATORFLAGCODE" Then
                sKey = UCase(Trim(sender.Text))
                ' An empty code is accepted without a prompt. Only a non-empty code with no stored
                ' image asks the user to confirm.
                If sKey <> "" Then
                    If Not dtImageGridOper.fn_DT_ImageExists(sKey) Then
                        If Windows.Forms.MessageBox.Show("Operator Flag Code """ & sKey & """ has no image, confirm OK ?", "Confirm",
                                                      MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                            ' Setting Cancel keeps focus in the box, and in WinForms the Validated
                            ' handler then does not run, so the picture is not changed for a
                            ' rejected code.
                            e.Cancel = True
                        End If
                    End If
                End If
            End If
        End If

        If gAppVars.bTypesLogosEnabled Then
            ' The type check is separate from the operator check, so each box is matched only by
            ' its own tag and logo flag.
            If sender.TAG = "ICAOTYPECODE" Then
                sKey = UCase(Trim(sender.Text))
                If sKey <> "" Then
                    If Not dtImageGridType.fn_DT_ImageExists(sKey) Then
                        If Windows.Forms.MessageBox.Show("Type Code """ & sKey & """ has no image, confirm OK ?", "Confirm",
                                                             MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                            e.Cancel = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a code box passes validation, it looks up the image for the uppercased, trimmed code
    ''' and shows it. fnRowFromScreenUpdates later copies that shown picture into the row.
    ''' </summary>
    Private Sub GenericTextBox_Validated(sender As Object, e As System.EventArgs) Handles txt2ICAOTypeCode.Validated, txt2OperatorFlagCode.Validated
        Dim sKey As String
        Dim thisImage As Image

        If gAppVars.bOpersLogosEnabled Then
            If sender.TAG = "OPERATORFLAGCODE" Then
                sKey = UCase(Trim(sender.Text))
                If sender.TAG = "OPERATORFLAGCODE" Then
                    ' A code with no image gives Nothing, which clears the picture box. An empty
                    ' code is looked up the same way.
                    thisImage = dtImageGridOper.fn_DT_ImageFromKey(sKey)              ' can return nothing
                    pbOperImage.Image = thisImage
                End If
            End If
        End If

        If gAppVars.bTypesLogosEnabled Then
            If sender.tag = "ICAOTYPECODE" Then
                sKey = UCase(Trim(sender.Text))
                If sender.TAG = "ICAOTYPECODE" Then
                    thisImage = dtImageGridType.fn_DT_ImageFromKey(sKey)              ' can return nothing
                    ' The type picture is updated the same way, and it is what
                    ' fnRowFromScreenUpdates saves as TypeImagePic.
                    pbTypeImage.Image = thisImage
                End If
            End If
        End If
    End Sub


End Class
