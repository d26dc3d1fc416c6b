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
    Private WithEvents txtCountriesDat As System.Windows.Forms.TextBox

    Private mModeSasSupplied As String = ""
    Private mAcftRowDataIGNORE As New clsLookupRow
    Private mAcftRowAllCols As New clsAircraftAllColsRow
    Private mbAddNew As Boolean = False
    Private rModeS As Integer = 148
    Private rCtryD As Integer = 145

    Public Sub New(ByVal saModeS As String, ByVal bAddNew As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            'store for later use
            mbAddNew = bAddNew

            ' Delete is hidden when adding a record.
            If mbAddNew Then
                btnDelete.Visible = False
            Else
                btnDelete.Visible = True
            End If

            ' Set base station filename into form
            Me.txtBSdisplay.Text = gAppVars.sBaseStationDb

            pbCountryImageDat.Visible = gAppVars.bCountryLogosEnabled
            pbTypeImage.Visible = gAppVars.bTypesLogosEnabled
            pbOperImage.Visible = gAppVars.bOpersLogosEnabled

            ' An empty ModeS skips NewModes.
            If saModeS = "" Then
            Else
                NewModes(saModeS) 'do common startup functions for manual add and from-BaseStation cases
            End If
        Catch Exc As Exception
            ' Startup errors are shown, and the form is still created.
            MessageBox.Show(Exc.Message, gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Checks the entries, warns about a missing or duplicate registration and a missing type code,
    ''' asks for confirmation, then writes the row.
    ''' </summary>
    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        'If user is OK, apply changes to database
        Dim bSuccess As Boolean = True
        Dim bEnded As Boolean = False 'true if had to cancel
        Dim sErr As String = ""
        Dim bWarned As Boolean = False

        Dim yesNoDefault As MessageBoxDefaultButton
        ' 256 and 0 are the values of MessageBoxDefaultButton.Button2 and Button1; in a Yes/No box
        ' Button2 is No, so these select which answer Enter picks.
        Dim MsgBoxNo As Integer = 256
        Dim MsgBoxYes As Integer = 0

        Try
            ' Check values entered
            If fnValidate(sErr) = False Then
                MessageBox.Show(sErr, gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Exit Try still runs Finally; bEnded keeps it from reporting a failure for an
                ' entry that was rejected.
                bEnded = True
                Exit Try
            End If

            ' Extra check on values ok in DB eg reg already there.
            If Trim(txt2Registration.Text) = "" Then
                ' Warnings never stop the update; they only change the default answer of the
                ' confirm box.
                bWarned = True
                MessageBox.Show("Warning no Registration entered", gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Dim iRowcount As Integer = Nothing
                Dim sSQL As String

                ' Rows with the same ModeS are excluded so an edited aircraft does not clash with
                ' its own registration. Quotes are doubled for the SQL literal, e.g. O'NEIL
                ' becomes O''NEIL.
                sSQL = "Select count(*) from Aircraft where " & _
                  "ModeS <> '" & Replace(txtModeS.Text, "'", "''") & "' and " & _
                  "Registration = '" & Replace(Trim(txt2Registration.Text), "'", "''") & "'"

                If fnBSgetDataValue(sSQL, iRowcount) = False Then
                    MessageBox.Show("Db error checking entered Registration", gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' bEnded is set so the Finally block adds no second "update failed" message
                    ' after this one.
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
                ' Any warning makes No the default answer, so pressing Enter on the confirm box
                ' cancels instead of saving a doubtful record.
                yesNoDefault = MsgBoxNo
            Else
                yesNoDefault = MsgBoxYes
            End If

            If MessageBox.Show("Confirm update this aircraft in the BaseStation.sqb ?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, yesNoDefault) = Windows.Forms.DialogResult.No Then
                ' Answering No is a cancel, not a failure, so no failure message follows.
                bEnded = True
                Exit Try
            End If

            ' The screen values are copied into the row first; if that fails, the database is not
            ' written.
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
            ' An exception shows its own message, and Finally then adds the general failure
            ' message.
            bSuccess = False
            MessageBox.Show("Error " & Exc.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' bSuccess starts True, so the failure message appears only after an exception or a
            ' failed copy or write.
            If Not bEnded Then 'Not had a cancel from dialog plus happy with updates
                If Not bSuccess Then
                    MessageBox.Show("BaseStation db update failed!", gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End Try
    End Sub

End Class
