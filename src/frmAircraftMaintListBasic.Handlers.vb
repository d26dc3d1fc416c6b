' Edits one aircraft row of the BaseStation database, keyed by its Mode S code. The constructor
' sets up the form and calls NewModes, which loads the row into mAcftRowAllCols and copies it onto
' both tabs. Update_Click validates and warns, asks for confirmation, copies the screen back into
' that same row and writes it. Delete removes the row named by the Mode S box. The two "now"
' checkboxes fall back to the dates held in the loaded row, so they need NewModes to have run
' first.
Partial Public Class frmAircraftMaintListBasic
    Inherits System.Windows.Forms.Form

    Public WithEvents txt3UserString3 As System.Windows.Forms.TextBox
    Public WithEvents txt3UserString5 As System.Windows.Forms.TextBox
    Public WithEvents txt3UserString4 As System.Windows.Forms.TextBox
    Public WithEvents txt3UserString2 As System.Windows.Forms.TextBox
    Public WithEvents txt3UserString1 As System.Windows.Forms.TextBox
    Public WithEvents txt3UserInt5 As System.Windows.Forms.TextBox
    Public WithEvents txt3UserInt4 As System.Windows.Forms.TextBox
    Public WithEvents txt3UserInt3 As System.Windows.Forms.TextBox
    Public WithEvents txt3UserInt2 As System.Windows.Forms.TextBox
    Public WithEvents txt3UserInt1 As System.Windows.Forms.TextBox
    Public WithEvents txt3PictureURL3 As System.Windows.Forms.TextBox
    Public WithEvents txt3PictureURL2 As System.Windows.Forms.TextBox
    Public WithEvents txt3PictureURL1 As System.Windows.Forms.TextBox
    Public WithEvents txt3InfoURL As System.Windows.Forms.TextBox
    Public WithEvents txtModeS As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the country found in Countries.dat by NewModes; cmdCountrieToCountry copies it into
    ''' the editable Country box.
    ''' </summary>
    Private WithEvents txtCountriesDat As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Keeps the Mode S code exactly as it was passed to NewModes, apart from any later edit of
    ''' txtModeS.
    ''' </summary>
    Private mModeSasSupplied As String = ""
    Private mAcftRowDataIGNORE As New clsLookupRow
    ''' <summary>
    ''' The row loaded by NewModes. Update writes the screen values into it before saving, and the
    ''' "now" checkbox handlers restore its stored dates from it.
    ''' </summary>
    Private mAcftRowAllCols As New clsAircraftAllColsRow
    ''' <summary>
    ''' True when the form was opened to add an aircraft, which hides the Delete button.
    ''' </summary>
    Private mbAddNew As Boolean = False
    Private rModeS As Integer = 148
    Private rCtryD As Integer = 145

    ''' <summary>
    ''' An empty saModeS leaves every box blank. Any exception is shown as a message rather than
    ''' thrown, so the form is still created.
    ''' </summary>
    Public Sub New(ByVal saModeS As String, ByVal bAddNew As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            'store for later use
            mbAddNew = bAddNew

            ' A new entry has no stored row yet, so there is nothing for Delete to remove.
            If mbAddNew Then
                btnDelete.Visible = False
            Else
                btnDelete.Visible = True
            End If

            ' Set base station filename into form
            Me.txtBSdisplay.Text = gAppVars.sBaseStationDb

            ' Each logo picture box is shown only when that kind of logo is enabled in the
            ' application settings.
            pbCountryImageDat.Visible = gAppVars.bCountryLogosEnabled
            pbTypeImage.Visible = gAppVars.bTypesLogosEnabled
            pbOperImage.Visible = gAppVars.bOpersLogosEnabled

            If saModeS = "" Then
            Else
                NewModes(saModeS) 'do common startup functions for manual add and from-BaseStation cases
            End If
        Catch Exc As Exception
            MessageBox.Show(Exc.Message, gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' bEnded marks a deliberate stop, such as a validation failure, a cancel or a database error
    ''' that has already been reported. bSuccess marks the outcome of the save. The Finally block
    ''' uses both to decide whether to add a final failure message.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        'If user is OK, apply changes to database
        Dim bSuccess As Boolean = True
        Dim bEnded As Boolean = False 'true if had to cancel
        Dim sErr As String = ""
        Dim bWarned As Boolean = False

        Dim yesNoDefault As MessageBoxDefaultButton

        Try
            ' Check values entered
            If fnValidate(sErr) = False Then
                MessageBox.Show(sErr, gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                bEnded = True
                Exit Try
            End If

            ' Extra check on values ok in DB eg reg already there.
            If Trim(txt2Registration.Text) = "" Then
                bWarned = True
                MessageBox.Show("Warning no Registration entered", gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Dim iRowcount As Integer = Nothing
                Dim sSQL As String

                ' Counts other aircraft (those with a different Mode S) that already use the
                ' trimmed registration. Single quotes are doubled, so a registration typed as
                ' G-AB'C is sent as 'G-AB''C'.
                sSQL = "Select count(*) from Aircraft where " & _
                  "ModeS <> '" & Replace(txtModeS.Text, "'", "''") & "' and " & _
                  "Registration = '" & Replace(Trim(txt2Registration.Text), "'", "''") & "'"

                ' A failed count query stops the update with bEnded set, so no second "update
                ' failed" message appears.
                If fnBSgetDataValue(sSQL, iRowcount) = False Then
                    MessageBox.Show("Db error checking entered Registration", gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    bEnded = True
                    Exit Try
                ElseIf iRowcount > 0 Then
                    bWarned = True
                    MessageBox.Show("Warning entered Registration already exists", gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

            If Trim(txt2ICAOTypeCode.Text) = "" Then
                bWarned = True
                MessageBox.Show("Warning no ICAO Type code entered", gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            ' Check for warning and set corresponding no choice
            If bWarned = True Then
                yesNoDefault = MessageBoxDefaultButton.Button2
            Else
                yesNoDefault = MessageBoxDefaultButton.Button1
            End If

            If MessageBox.Show("Confirm update this aircraft in the BaseStation.sqb ?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, yesNoDefault) = Windows.Forms.DialogResult.No Then
                bEnded = True
                Exit Try
            End If

            ' The screen values must be copied into the row first. If that copy fails, the
            ' database write is skipped.
            If fnRowFromScreenUpdates(mAcftRowAllCols, sErr) = False Then
                bSuccess = False
                MessageBox.Show(sErr, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf fnDatabaseUpdate(True, mAcftRowAllCols, sErr) = False Then
                bSuccess = False
                MessageBox.Show(sErr, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                bSuccess = True
                MessageBox.Show("BaseStation successfully updated", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch Exc As Exception
            bSuccess = False
            MessageBox.Show("Error " & Exc.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' Validation failure, a No answer or a database error during the count sets bEnded, so
            ' only that earlier message is shown. A failed copy or write leaves bEnded False and
            ' bSuccess False, so the error text is followed by "BaseStation db update failed!".
            If Not bEnded Then 'Not had a cancel from dialog plus happy with updates
                If Not bSuccess Then
                    MessageBox.Show("BaseStation db update failed!", gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Shows saModeS and its aircraft: a code not yet in the table gives a row holding only that code.
    ''' Every value that fnRowFromScreenUpdates reads back is put on the screen, with the Countries.dat
    ''' country, flag and logos from the image tables.
    ''' </summary>
    Private Sub NewModes(ByVal saModeS As String)
        Dim sErr As String = ""

        mModeSasSupplied = saModeS
        txtModeS.Text = saModeS

        ' If the lookup fails, the error is shown but the boxes below are still filled from
        ' whatever mAcftRowAllCols holds.
        If getSBSaircraftRow(mAcftRowAllCols, saModeS, sErr) = False Then
            MessageBox.Show(sErr, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        With mAcftRowAllCols
            ' A date or UserInt with no value shows as an empty box.
            txt2FirstCreated.Text = .FirstCreated.ToString
            txt2LastModified.Text = .LastModified.ToString
            txt2ModeSCountry.Text = .ModeSCountry
            txt2Country.Text = .Country
            txt2Registration.Text = .Registration
            txt2CurrentRegDate.Text = .CurrentRegDate
            txt2PreviousID.Text = .PreviousID
            txt2FirstRegDate.Text = .FirstRegDate
            txt2Status.Text = .Status
            txt2DeRegDate.Text = .DeRegDate
            txt2Manufacturer.Text = .Manufacturer
            txt2ICAOTypeCode.Text = .ICAOTypeCode
            txt2Type.Text = .acType
            txt2SerialNo.Text = .SerialNo
            txt2PopularName.Text = .PopularName
            txt2GenericName.Text = .GenericName
            txt2AircraftClass.Text = .AircraftClass
            txt2Engines.Text = .Engines
            txt2OwnershipStatus.Text = .OwnershipStatus
            txt2RegisteredOwners.Text = .RegisteredOwners
            txt2MTOW.Text = .MTOW
            txt2TotalHours.Text = .TotalHours
            txt2YearBuilt.Text = .YearBuilt
            txt2CofACategory.Text = .CofACategory
            txt2CofAExpiry.Text = .CofAExpiry
            txt2UserNotes.Text = .UserNotes
            chk2Interested.Checked = .Interested
            txt2UserTag.Text = .UserTag
            txt2OperatorFlagCode.Text = .OperatorFlagCode
            txt3InfoURL.Text = .InfoURL
            txt3PictureURL1.Text = .PictureURL1
            txt3PictureURL2.Text = .PictureURL2
            txt3PictureURL3.Text = .PictureURL3
            chk3UserBool1.Checked = .UserBool1
            chk3UserBool2.Checked = .UserBool2
            chk3UserBool3.Checked = .UserBool3
            chk3UserBool4.Checked = .UserBool4
            chk3UserBool5.Checked = .UserBool5
            txt3UserString1.Text = .UserString1
            txt3UserString2.Text = .UserString2
            txt3UserString3.Text = .UserString3
            txt3UserString4.Text = .UserString4
            txt3UserString5.Text = .UserString5
            txt3UserInt1.Text = .UserInt1.ToString
            txt3UserInt2.Text = .UserInt2.ToString
            txt3UserInt3.Text = .UserInt3.ToString
            txt3UserInt4.Text = .UserInt4.ToString
            txt3UserInt5.Text = .UserInt5.ToString

            ' Each image function returns Nothing while its kind of image is disabled.
            fn_DT_ImagesAircraft(mAcftRowDataIGNORE, True, mAcftRowAllCols)
            ' These Countries.dat and picture fields are read from the row after the image call
            ' above.
            txtCountriesDat.Text = .CountriesDatCountry
            pbCountryImageDat.Image = .CountriesDatPic
            pbTypeImage.Image = .TypeImagePic
            pbOperImage.Image = .OperatorImagePic
        End With
    End Sub

    ''' <summary>
    ''' False with sErr set when the entries cannot be written: the Mode S code is the row's key.
    ''' </summary>
    Private Function fnValidate(ByRef sErr As String) As Boolean
        ' Validation covers only the Mode S code. Registration and type are checked as warnings in
        ' Update_Click.
        fnValidate = fnValidateModeS(txtModeS.Text, sErr)
    End Function

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim sErr As String = ""

        ' No is the default button, so pressing Enter keeps the aircraft. The delete uses the
        ' current text of the Mode S box, not mModeSasSupplied.
        If MessageBox.Show("Confirm delete ModeS """ & txtModeS.Text & """ from the BaseStation.sqb ?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        If fnDatabaseDelete(txtModeS.Text, sErr) = False Then
            MessageBox.Show(sErr, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Aircraft deleted from the BaseStation", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only after a successful delete. On failure it stays open with the
            ' data still shown.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' While ticked, the box shows the time that Update will write; unticked, the stored value.
    ''' </summary>
    Private Sub chkFCnow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFCnow.Click
        ' IIf evaluates both arguments, so the stored date is formatted even when the box is
        ' ticked; only the chosen text is shown.
        txt2FirstCreated.Text = IIf(chkFCnow.Checked, Now.ToString, mAcftRowAllCols.FirstCreated.ToString)
    End Sub

    Private Sub chkLMnow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLMnow.Click
        txt2LastModified.Text = IIf(chkLMnow.Checked, Now.ToString, mAcftRowAllCols.LastModified.ToString)
    End Sub

    ''' <summary>
    ''' Empties every editable box and flag on both tabs; the read-only dates and the Mode S stay.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ' Only the direct children of each tab page are visited, so controls nested inside panels
        ' or group boxes are not cleared.
        For Each tp As TabPage In TabControl1.TabPages
            For Each ctl As Control In tp.Controls
                ' Read-only boxes are skipped, which keeps the stored dates and the Mode S shown.
                If TypeOf ctl Is TextBox AndAlso Not CType(ctl, TextBox).ReadOnly Then ctl.Text = ""
                ' The pattern matches names starting "chk2" or "chk3", such as chk2Interested and
                ' chk3UserBool1, but not chkFCnow or chkLMnow. The cast relies on each matching
                ' control being a CheckBox.
                If ctl.Name Like "chk[23]*" Then CType(ctl, CheckBox).Checked = False
            Next
        Next
    End Sub

    Private Sub cmdCountrieToCountry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCountrieToCountry.Click
        ' The value is only copied onto the screen; it reaches the database when Update is
        ' pressed.
        txt2Country.Text = txtCountriesDat.Text
    End Sub

    Private Sub cmdBSrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBSrefresh.Click
        ' The window helper is created on first use and then reused. A return of -1 is reported as
        ' no BaseStation window found.
        If bsWindow Is Nothing Then bsWindow = New clsWindoze
        If bsWindow.BaseStation_Refresh() = -1 Then
            MessageBox.Show("No BaseStation window was found to refresh", gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
