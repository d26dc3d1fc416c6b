' Lets the user set where the program finds the BaseStation.sqb database, the Countries.dat file
' and three image folders for country flags, type images and operator images, each image group
' switched on by its own checkbox. Load copies the gAppVars values into snapshot fields and into
' the controls, then calls each checkbox handler once while bFormNew is still True, so those calls
' only set visibility. While editing, the "BaseStation Defaults" box derives every path from the
' folder of the database file and hides the browse buttons. Update checks the enabled entries on
' the UI thread, then starts bgw_ReLoad, whose DoWork writes gAppVars and the XML settings and
' reloads the image tables and countries. RunWorkerCompleted then hides the progress display and,
' only on success, refreshes the snapshot fields.
Imports System.IO

Public Class frmReferences

    ''' <summary>
    ''' True until Load has filled every control; the checkbox handlers test it so that the calls
    ''' made during Load only set visibility, with no prompts and no rewritten paths.
    ''' </summary>
    Private bFormNew As Boolean = True
    ''' <summary>
    ''' Cleared by cmdUpdate_Click just before the worker starts, set by DoWork on any failed step
    ''' or exception, and read by RunWorkerCompleted to choose between the failure message and
    ''' refreshing the snapshot.
    ''' </summary>
    Private mbUpdateFailure As Boolean = False

    ''' <summary>
    ''' Snapshot of the gAppVars settings taken in Load and taken again after each successful
    ''' update; a failed update leaves the earlier snapshot in place.
    ''' </summary>
    Private msBaseStationDb As String
    Private mbBaseStationDefaults As Boolean

    Private mbCountriesDatEnabled As Boolean
    Private mbCountryImageEnabled As Boolean
    Private mbTypeImageEnabled As Boolean
    Private mbOperatorImageEnabled As Boolean

    Private msCountriesDatFile As String
    Private msCountryFolder As String
    Private msTypesFolder As String
    Private msOpersFolder As String

    Private mBSid As String = "MASTER"

    ''' <summary>
    ''' Declared WithEvents so that the DoWork and RunWorkerCompleted handlers below attach through
    ''' their Handles clauses.
    ''' </summary>
    Private WithEvents bgw_ReLoad As New System.ComponentModel.BackgroundWorker

    Private Sub frmReferences_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            ' Save a copy of the initial values
            msBaseStationDb = gAppVars.sBaseStationDb
            mbBaseStationDefaults = gAppVars.bBaseStationDefaults

            mbCountryImageEnabled = gAppVars.bCountryLogosEnabled
            mbTypeImageEnabled = gAppVars.bTypesLogosEnabled
            mbOperatorImageEnabled = gAppVars.bOpersLogosEnabled

            msCountriesDatFile = gAppVars.sCountriesFile
            msCountryFolder = gAppVars.sCountryFolder
            msTypesFolder = gAppVars.sTypesFolder
            msOpersFolder = gAppVars.sOpersFolder

            ' Load the data
            txtBaseStationDb.Text = gAppVars.sBaseStationDb
            chkBasestationDefaults.Checked = gAppVars.bBaseStationDefaults
            ' Setting Checked in code does not raise Click, so each handler is called directly to
            ' apply the visibility that matches the loaded state; none of the handlers reads
            ' sender or e, so Nothing is passed.
            chkBasestationDefaults_Click(Me, Nothing)

            txtCountriesFile.Text = gAppVars.sCountriesFile
            chkCountrysEnabled.Checked = gAppVars.bCountryLogosEnabled
            txtCountriesFolder.Text = gAppVars.sCountryFolder
            chkCountrysEnabled_Click(Me, Nothing)

            chkTypesEnabled.Checked = gAppVars.bTypesLogosEnabled
            txtTypesFolder.Text = gAppVars.sTypesFolder
            chkTypesEnabled_Click(Me, Nothing)

            chkOpersEnabled.Checked = gAppVars.bOpersLogosEnabled
            txtOpersFolder.Text = gAppVars.sOpersFolder
            chkOpersEnabled_Click(Me, Nothing)

            ' Only reached when every line above succeeded; after an exception bFormNew stays
            ' True, and the handlers keep taking their load-time branch that only sets visibility.
            bFormNew = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdCountriesFile_Click(sender As System.Object, e As System.EventArgs) Handles cmdCountriesFile.Click

        Try
            ' An empty result keeps the current text and only shows a notice, so the earlier path
            ' survives a cancelled search.
            Dim sFile As String = LocateFile("Where is the ""Countries.dat"" file ?", "DAT", "DAT")

            If sFile <> "" Then
                txtCountriesFile.Text = sFile
            Else
                MessageBox.Show("""Countries.dat"" file was not entered!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdFlagsFolder_Click(sender As System.Object, e As System.EventArgs) Handles cmdFlagsFolder.Click

        Try
            ' Same pattern as the Countries.dat button: only a non-empty folder replaces the text
            ' box.
            Dim sFolder As String = BrowseFolder("What Folder are the Country Flags in ?")

            If sFolder <> "" Then

                txtCountriesFolder.Text = sFolder
            Else
                MessageBox.Show("Country Flags folder was not located!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' The handler sets the box's state itself. If the box is Checked on entry, it is cleared and
    ''' the four browse buttons are shown again. If it is clear, it is set only after a database
    ''' path is present and, when any image group is enabled, the user confirms the overwrite.
    ''' </summary>
    Private Sub chkBasestationDefaults_Click(sender As System.Object, e As System.EventArgs) Handles chkBasestationDefaults.Click


        Dim SourceFolder As String = ""

        ' Ignore the initial load processing
        If bFormNew Then

            ' During Load the buttons are only hidden or shown to match the stored setting, and
            ' the path text boxes keep the values read from gAppVars.
            cmdCountriesFile.Visible = Not chkBasestationDefaults.Checked
            cmdFlagsFolder.Visible = Not chkBasestationDefaults.Checked
            cmdTypesFolder.Visible = Not chkBasestationDefaults.Checked
            cmdOpersFolder.Visible = Not chkBasestationDefaults.Checked

            Exit Sub

        End If

        If chkBasestationDefaults.Checked Then

            ' Reset it
            chkBasestationDefaults.Checked = False

            cmdCountriesFile.Visible = True
            cmdFlagsFolder.Visible = True
            cmdTypesFolder.Visible = True
            cmdOpersFolder.Visible = True

        Else

            ' Without a database path there is no folder to derive the defaults from, so the box
            ' stays clear.
            If Trim(txtBaseStationDb.Text) = "" Then

                MessageBox.Show("You can only select ""BaseStation Defaults"" when you have a selected BaseStation.sqb!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                chkBasestationDefaults.Checked = False

                Exit Sub

            End If

            ' Select it ?
            If chkCountrysEnabled.Checked OrElse chkTypesEnabled.Checked OrElse chkOpersEnabled.Checked Then

                ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter keeps
                ' the current paths.
                If MessageBox.Show("Selecting ""BaseStation Defaults"" will automatically change the existing Image files & folders" & vbCr & vbCr & "Confirm continue ?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then


                    chkBasestationDefaults.Checked = False
                    Exit Sub
                End If

            End If

            chkBasestationDefaults.Checked = True

            cmdCountriesFile.Visible = False
            cmdFlagsFolder.Visible = False
            cmdTypesFolder.Visible = False
            cmdOpersFolder.Visible = False

            ' Example: a database at D:\BS\BaseStation.sqb gives D:\BS as the folder, so the
            ' countries file becomes D:\BS\Countries.dat and the flags folder becomes
            ' D:\BS\BMPFlags.
            SourceFolder = Path.GetDirectoryName(txtBaseStationDb.Text)

            ' Only enabled groups are rewritten; a disabled group keeps whatever path its text box
            ' already holds.
            If chkCountrysEnabled.Checked Then

                txtCountriesFile.Text = Path.Combine(SourceFolder, "Countries.dat")
                txtCountriesFolder.Text = Path.Combine(SourceFolder, "BMPFlags")

            End If

            ' Both the type folder and the operator folder are derived as the same OperatorFlags
            ' subfolder; cmdBSdb_Click and cmdUpdate_Click use the same mapping.
            If chkTypesEnabled.Checked Then
                txtTypesFolder.Text = Path.Combine(SourceFolder, "OperatorFlags")
            End If

            If chkOpersEnabled.Checked Then
                txtOpersFolder.Text = Path.Combine(SourceFolder, "OperatorFlags")
            End If

        End If


    End Sub

    Private Sub chkCountrysEnabled_Click(sender As System.Object, e As System.EventArgs) Handles chkCountrysEnabled.Click

        ' set the visibility of the subpanel 1
        Panel1sub.Visible = chkCountrysEnabled.Checked

        ' Unchecking the group leaves its paths as they are. Checking it while defaults are on
        ' re-derives both paths from the database folder, the same way
        ' chkBasestationDefaults_Click does.
        If Not bFormNew Then

            If chkCountrysEnabled.Checked AndAlso chkBasestationDefaults.Checked Then

                txtCountriesFile.Text = Path.Combine(Path.GetDirectoryName(txtBaseStationDb.Text), "Countries.dat")
                txtCountriesFolder.Text = Path.Combine(Path.GetDirectoryName(txtBaseStationDb.Text), "BMPFlags")

            End If

        End If

    End Sub

    Private Sub chkTypesEnabled_Click(sender As System.Object, e As System.EventArgs) Handles chkTypesEnabled.Click

        ' set the visibility of the subpanel 2
        Panel2sub.Visible = chkTypesEnabled.Checked

        If Not bFormNew Then

            If chkTypesEnabled.Checked AndAlso chkBasestationDefaults.Checked Then

                ' Uses the same OperatorFlags subfolder as the operator group and the validation
                ' in cmdUpdate_Click.
                txtTypesFolder.Text = Path.Combine(Path.GetDirectoryName(txtBaseStationDb.Text), "OperatorFlags")

            End If

        End If

    End Sub

    Private Sub chkOpersEnabled_Click(sender As System.Object, e As System.EventArgs) Handles chkOpersEnabled.Click

        ' set the visibility of the subpanel 3
        Panel3sub.Visible = chkOpersEnabled.Checked

        If Not bFormNew Then

            If chkOpersEnabled.Checked AndAlso chkBasestationDefaults.Checked Then

                ' Must stay equal to the path that cmdUpdate_Click demands when defaults are on,
                ' or Update will refuse it.
                txtOpersFolder.Text = Path.Combine(Path.GetDirectoryName(txtBaseStationDb.Text), "OperatorFlags")

            End If

        End If

    End Sub

    Private Sub cmdTypesFolder_Click(sender As System.Object, e As System.EventArgs) Handles cmdTypesFolder.Click

        Try
            ' An empty result keeps the previous folder and shows a notice.
            Dim sFolder As String = BrowseFolder("What Folder are the Type Logos in ?")

            If sFolder <> "" Then

                txtTypesFolder.Text = sFolder
            Else
                MessageBox.Show("Type Logos folder was Not located!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdOpersFolder_Click(sender As System.Object, e As System.EventArgs) Handles cmdOpersFolder.Click

        Try
            ' An empty result keeps the previous folder and shows a notice.
            Dim sFolder As String = BrowseFolder("What Folder are the Operator's Logos in ?")

            If sFolder <> "" Then

                txtOpersFolder.Text = sFolder

            Else
                MessageBox.Show("Operator Logos folder was not located!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: the database, then the countries file and flags folder, then
    ''' the type folder, then the operator folder. The first failure focuses the matching browse
    ''' button, shows a message and returns without starting the worker, so gAppVars and the
    ''' settings stay untouched.
    ''' </summary>
    Private Sub cmdUpdate_Click(sender As System.Object, e As System.EventArgs) Handles cmdUpdate.Click

        Dim SourceFolder As String = ""

        Try

            ' Validate BaseStation.sqb
            If Trim(txtBaseStationDb.Text) = "" Then

                cmdBSdb.Focus()
                MessageBox.Show("BaseStation.sqb File is missing!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            End If

            ' Dir returns an empty string when nothing matches the path, so a typed path that does
            ' not exist stops the update here.
            If Dir(txtBaseStationDb.Text) = "" Then

                cmdBSdb.Focus()
                MessageBox.Show("""" & txtBaseStationDb.Text & """ cannot be found!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            End If

            If chkCountrysEnabled.Checked Then

                ' Countries.dat file
                If Trim(txtCountriesFile.Text) = "" Then

                    cmdCountriesFile.Focus()
                    MessageBox.Show("Countries File is missing!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub

                End If

                If Dir(txtCountriesFile.Text) = "" Then

                    cmdCountriesFile.Focus()
                    MessageBox.Show("""" & txtCountriesFile.Text & """ cannot be found!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub

                End If

                ' Flags Folder
                If Trim(txtCountriesFolder.Text) = "" Then

                    cmdFlagsFolder.Focus()
                    MessageBox.Show("Country Flags Folder is missing!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub

                End If

                ' The FileAttribute.Directory argument lets Dir match folders as well as plain
                ' files.
                If Dir(txtCountriesFolder.Text, FileAttribute.Directory) = "" Then

                    cmdFlagsFolder.Focus()
                    MessageBox.Show("""" & txtCountriesFolder.Text & """ cannot be found!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub

                End If

                ' With defaults on, the paths must equal exactly the ones derived from the
                ' database folder, so a hand-edited path is refused even if it exists.
                If chkBasestationDefaults.Checked Then

                    SourceFolder = Path.GetDirectoryName(txtBaseStationDb.Text)

                    If txtCountriesFile.Text <> Path.Combine(SourceFolder, "Countries.dat") Then

                        cmdCountriesFile.Focus()
                        MessageBox.Show("Countries File does not match the BaseStation default!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub

                    End If

                    If txtCountriesFolder.Text <> Path.Combine(SourceFolder, "BMPFlags") Then

                        cmdFlagsFolder.Focus()
                        MessageBox.Show("Country Flags Folder does not match the BaseStation default!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub

                    End If

                End If

            End If


            If chkTypesEnabled.Checked Then

                ' Validate txtTypesFolder 

                If Trim(txtTypesFolder.Text) = "" Then

                    cmdTypesFolder.Focus()
                    MessageBox.Show("Type Silhouettes Folder is missing!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub

                End If

                If Dir(txtTypesFolder.Text, FileAttribute.Directory) = "" Then

                    cmdTypesFolder.Focus()
                    MessageBox.Show("""" & txtTypesFolder.Text & """ cannot be found!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub

                End If

                ' The type folder must equal the database folder plus OperatorFlags, the same path
                ' the operator check below expects.
                If chkBasestationDefaults.Checked Then
                    SourceFolder = Path.GetDirectoryName(txtBaseStationDb.Text)

                    If txtTypesFolder.Text <> Path.Combine(SourceFolder, "OperatorFlags") Then

                        cmdTypesFolder.Focus()
                        MessageBox.Show("Type Silhouettes Folder does not match the BaseStation default!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub

                    End If

                End If

            End If

            If chkOpersEnabled.Checked Then

                ' Validate txtOpersFolder 

                If Trim(txtOpersFolder.Text) = "" Then

                    cmdOpersFolder.Focus()
                    MessageBox.Show("No Operator Logos Folder has not been set!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub

                End If

                If Dir(txtOpersFolder.Text, FileAttribute.Directory) = "" Then

                    cmdOpersFolder.Focus()
                    MessageBox.Show("""" & txtOpersFolder.Text & """ cannot be found!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub

                End If

                If chkBasestationDefaults.Checked Then
                    SourceFolder = Path.GetDirectoryName(txtBaseStationDb.Text)

                    If txtOpersFolder.Text <> Path.Combine(SourceFolder, "OperatorFlags") Then

                        cmdOpersFolder.Focus()
                        MessageBox.Show("Operator Logos Folder does not match the BaseStation default!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub

                    End If

                End If

            End If

            ' The label and progress bar shown here are hidden again in RunWorkerCompleted,
            ' whether the update succeeded or failed.
            lblProgress.Text = ""
            ProgressBar1.Visible = True
            lblProgress.Visible = True
            ' Cleared before each run so that a failure from an earlier update does not block the
            ' success path this time.
            mbUpdateFailure = False

            ' Do the reload of countries
            bgw_ReLoad.WorkerSupportsCancellation = True
            ' RunWorkerAsync throws InvalidOperationException if the worker is still busy from an
            ' earlier click; the Catch below shows that message, and the running update carries
            ' on.
            bgw_ReLoad.RunWorkerAsync()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on a worker thread. Label text goes through SetLabel_ThreadSafe, and the controls are
    ''' read through GetValue_ThreadSafe. Steps run in a fixed
    ''' order and stop at the first failure. Settings saved before that point stay saved in gAppVars
    ''' and the settings file, and later sections are left as they were.
    ''' </summary>
    Private Sub bgw_ReLoad_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgw_ReLoad.DoWork

        Dim sErrorMsg As String = ""

        Try
            SetLabel_ThreadSafe("Saving BaseStation.sqb References")
            System.Threading.Thread.Sleep(250)

            ' Do we need to update the BaseStation.sqb file location ?
            If GetValue_ThreadSafe(Function() txtBaseStationDb.Text) <> gAppVars.sBaseStationDb Then

                gAppVars.sBaseStationDb = GetValue_ThreadSafe(Function() txtBaseStationDb.Text)
                SaveXMLsetting("General", "BaseStationDb", gAppVars.sBaseStationDb, True)

                ' The function reports its problem through sErrorMsg; a False result stops all
                ' later sections, although the new database path is already in gAppVars and the
                ' settings.
                If Not fn_cnnStringsUpdateBaseStation(sErrorMsg) Then
                    mbUpdateFailure = True
                    MessageBox.Show(sErrorMsg, gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

            End If

            gAppVars.bBaseStationDefaults = GetValue_ThreadSafe(Function() chkBasestationDefaults.Checked)
            ' Booleans are stored in the settings as the strings YES and NO.
            SaveXMLsetting("References", "BaseStationDefaults", IIf(gAppVars.bBaseStationDefaults, "YES", "NO"), True)

            SetLabel_ThreadSafe("Saving Country References")
            System.Threading.Thread.Sleep(250)

            gAppVars.bCountryLogosEnabled = GetValue_ThreadSafe(Function() chkCountrysEnabled.Checked)
            SaveXMLsetting("References", "CountryLogosEnabled", IIf(gAppVars.bCountryLogosEnabled, "YES", "NO"), True)

            ' Disabling a group only saves the flag; its folder setting and the loaded image table
            ' keep their earlier values.
            If gAppVars.bCountryLogosEnabled Then

                gAppVars.sCountryFolder = GetValue_ThreadSafe(Function() txtCountriesFolder.Text)
                SaveXMLsetting("References", "CountryFolder", gAppVars.sCountryFolder, True)

                SetLabel_ThreadSafe("Loading Country Flag Images")
                System.Threading.Thread.Sleep(250)

                Dim sMsg As String = ""

                ' A fresh table replaces the previous one before loading, and any non-empty
                ' message from fn_DT_AddImagesGeneric counts as a failure that stops the remaining
                ' sections.
                dtImageGridCountry = New clsImageDtable("Country Flags")
                dtImageGridCountry.fn_DT_AddImagesGeneric(gAppVars.sCountryFolder, sMsg)

                If sMsg <> "" Then
                    mbUpdateFailure = True
                    MessageBox.Show(sMsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

            End If

            If gAppVars.bCountryLogosEnabled Then

                ' gAppVars.sCountriesFile is assigned before fnLoadCountries, which is given only
                ' the message variable.
                gAppVars.sCountriesFile = GetValue_ThreadSafe(Function() txtCountriesFile.Text)
                SaveXMLsetting("References", "CountriesFile", gAppVars.sCountriesFile, True)

                SetLabel_ThreadSafe("Loading Countries.dat File")
                System.Threading.Thread.Sleep(250)

                Dim sMsg As String = ""

                fnLoadCountries(sMsg)

                If sMsg <> "" Then
                    mbUpdateFailure = True
                    MessageBox.Show(sMsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

            End If

            SetLabel_ThreadSafe("Saving Type References")
            System.Threading.Thread.Sleep(250)

            gAppVars.bTypesLogosEnabled = GetValue_ThreadSafe(Function() chkTypesEnabled.Checked)
            SaveXMLsetting("References", "TypesLogosEnabled", IIf(gAppVars.bTypesLogosEnabled, "YES", "NO"), True)

            If gAppVars.bTypesLogosEnabled Then

                gAppVars.sTypesFolder = GetValue_ThreadSafe(Function() txtTypesFolder.Text)
                SaveXMLsetting("References", "TypesFolder", gAppVars.sTypesFolder, True)

                SetLabel_ThreadSafe("Loading Type Silhouette Images")
                System.Threading.Thread.Sleep(250)

                Dim sMsg As String = ""

                ' Load the Images to be used
                dtImageGridType = New clsImageDtable("Type Logos")
                dtImageGridType.fn_DT_AddImagesGeneric(gAppVars.sTypesFolder, sMsg)

                If sMsg <> "" Then
                    mbUpdateFailure = True
                    MessageBox.Show(sMsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

            End If

            SetLabel_ThreadSafe("Saving Operator References")
            System.Threading.Thread.Sleep(250)

            gAppVars.bOpersLogosEnabled = GetValue_ThreadSafe(Function() chkOpersEnabled.Checked)
            SaveXMLsetting("References", "OpersLogosEnabled", IIf(gAppVars.bOpersLogosEnabled, "YES", "NO"), True)

            If gAppVars.bOpersLogosEnabled Then

                gAppVars.sOpersFolder = GetValue_ThreadSafe(Function() txtOpersFolder.Text)
                SaveXMLsetting("References", "OpersFolder", gAppVars.sOpersFolder, True)

                SetLabel_ThreadSafe("Loading Operator Logos")
                System.Threading.Thread.Sleep(250)

                Dim sMsg As String = ""

                ' Load the Images to be used
                dtImageGridOper = New clsImageDtable("Operator Logos")
                ' The last step, so a failure here only sets the flag; nothing follows that needs
                ' to be skipped.
                dtImageGridOper.fn_DT_AddImagesGeneric(gAppVars.sOpersFolder, sMsg)

                If sMsg <> "" Then
                    mbUpdateFailure = True
                    MessageBox.Show(sMsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            End If

        Catch ex As Exception
            ' An exception anywhere in the steps above counts as a failure; sections that were
            ' already saved keep their new values.
            mbUpdateFailure = True
            MessageBox.Show(ex.Message & vbCr & vbCr & "In bgw_ReLoad.DoWork", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this event on the thread that called RunWorkerAsync, here the UI
    ''' thread, so the controls can be changed directly.
    ''' </summary>
    Private Sub bgw_ReLoad_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgw_ReLoad.RunWorkerCompleted

        System.Threading.Thread.Sleep(250)

        lblProgress.Visible = False
        ProgressBar1.Visible = False

        ' On failure the snapshot keeps its earlier values, even though gAppVars may already hold
        ' some of the new settings.
        If mbUpdateFailure Then
            MessageBox.Show("Setting of files & folders Failed!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Make these values current so that the correct change processing is repeated
        msBaseStationDb = gAppVars.sBaseStationDb
        mbBaseStationDefaults = gAppVars.bBaseStationDefaults

        mbCountryImageEnabled = gAppVars.bCountryLogosEnabled
        mbTypeImageEnabled = gAppVars.bTypesLogosEnabled
        mbOperatorImageEnabled = gAppVars.bOpersLogosEnabled

        msCountriesDatFile = gAppVars.sCountriesFile
        msCountryFolder = gAppVars.sCountryFolder
        msTypesFolder = gAppVars.sTypesFolder
        msOpersFolder = gAppVars.sOpersFolder

    End Sub

    Private Sub cmdBSdb_Click(sender As System.Object, e As System.EventArgs) Handles cmdBSdb.Click

        Dim sFile As String = ""
        Dim sMsg As String = ""
        Dim SourceFolder As String = ""

        Try
            ' The warning is added only when defaults are on and at least one image group is
            ' enabled, because only then will choosing a new file rewrite image paths.
            If chkBasestationDefaults.Checked AndAlso (chkCountrysEnabled.Checked Or chkTypesEnabled.Checked Or chkOpersEnabled.Checked) Then
                sMsg = vbCr & vbCr & "Warning - With ""BaseStation Defaults"" selected this will also automatically change the Image files & folders."
            End If

            ' No is the default button, so the dialog must be confirmed before the file search
            ' opens.
            If MessageBox.Show("Do you want to locate a new BaseStation.sqb ?" & sMsg, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                sFile = LocateFile("Where is the BaseStation.sqb database ?", "SQB", "SQB")

                If sFile = "" Then
                    MessageBox.Show("BaseStation.sqb was not entered!", gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else

                    txtBaseStationDb.Text = sFile

                    ' With defaults on, every enabled group follows the new database folder:
                    ' Countries.dat and BMPFlags for countries, OperatorFlags for both types and
                    ' operators.
                    If chkBasestationDefaults.Checked Then

                        SourceFolder = Path.GetDirectoryName(sFile)

                        If chkCountrysEnabled.Checked Then
                            txtCountriesFile.Text = Path.Combine(SourceFolder, "Countries.dat")
                            txtCountriesFolder.Text = Path.Combine(SourceFolder, "BMPFlags")
                        End If

                        If chkTypesEnabled.Checked Then
                            txtTypesFolder.Text = Path.Combine(SourceFolder, "OperatorFlags")
                        End If

                        If chkOpersEnabled.Checked Then
                            txtOpersFolder.Text = Path.Combine(SourceFolder, "OperatorFlags")
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' Matches SetLabel_ThreadSafe's signature so the method can pass itself to Invoke.
    ''' </summary>
    Delegate Sub SetLabel_Delegate(ByVal [text] As String)
    Public Sub SetLabel_ThreadSafe(ByVal [text] As String)
        ' From the worker thread the method re-invokes itself on the UI thread, where
        ' InvokeRequired is False and the Else branch sets the text; Invoke blocks until that has
        ' finished.
        If Me.InvokeRequired Then
            Dim d As New SetLabel_Delegate(AddressOf SetLabel_ThreadSafe)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.lblProgress.Text = [text]
        End If

        ' Runs at the end of every pass, so a call from the worker runs it once on the UI thread
        ' inside the Invoke and once more back on the worker thread.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Returns what fnRead reads from the controls, read on the UI thread.
    ''' </summary>
    Public Function GetValue_ThreadSafe(ByVal fnRead As Func(Of Object)) As Object
        ' Invoke is used even from the UI thread, where it runs the delegate directly. The result
        ' comes back as Object, so callers depend on implicit conversion to String or Boolean.
        Return Me.Invoke(fnRead)
    End Function


End Class
