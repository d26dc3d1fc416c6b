' Handles the main form's user actions: confirming shutdown and tidying up, opening the aircraft
' detail screen from the grid or for a newly typed ModeS, the settings and help menus, and
' resetting the filter controls. Each settings menu item updates a gAppVars field, its menu text
' or check mark, and the XML settings store together, so all three describe the same value. Child
' screens (frmAM, frmRFS) are created, shown modally and disposed within the handler that opens
' them. On close, window geometry is saved with SaveXMLsetting before XMLcontrols.SaveAndClose is
' called.
Imports System.ComponentModel
Imports System.IO
Imports System.Data.SQLite

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Dim iForm As Integer

        ' When the settings XML failed to load or was bad, End stops the process at once, with no
        ' confirmation prompt, so none of the settings saves below run.
        If gAppVars.bSettingsXMLError OrElse gAppVars.bSettingsXMLbad Then End

        ' Button2 (No) is the default, so pressing Enter keeps the program running; setting
        ' e.Cancel stops the form from closing.
        If MessageBox.Show("Do you really want to shut Mode-S Tweaker down ?", _
                "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
            Exit Sub
        End If

        If gAppVars.cnnSBSconn IsNot Nothing Then
            'close BaseStation database connection
            gAppVars.cnnSBSconn.Close()
        End If

        ' A minimized window reports a position of about -32000 and a tiny size, so saving it then
        ' would restore the form off screen next time.
        If Me.WindowState <> FormWindowState.Minimized Then
            'Save form window current state
            SaveXMLsetting("frmMain", "SizeH", CStr(Me.Height()), True)
            SaveXMLsetting("frmMain", "SizeW", CStr(Me.Width()), True)
            SaveXMLsetting("frmMain", "WindowT", CStr(Me.Top()), True)
            SaveXMLsetting("frmMain", "WindowL", CStr(Me.Left()), True)
        End If

        ' All geometry saves are issued before this call.
        XMLcontrols.SaveAndClose()

        'release objects
        If colCountries IsNot Nothing Then colCountries = Nothing
        If dtImageGridCountry IsNot Nothing Then dtImageGridCountry = Nothing
        If dtImageGridOper IsNot Nothing Then dtImageGridOper = Nothing
        If dtImageGridType IsNot Nothing Then dtImageGridType = Nothing
        If dtAircraftList IsNot Nothing Then dtAircraftList = Nothing

        'close any other unclosed forms
        For iForm = My.Application.OpenForms.Count - 1 To 0 Step -1
            If My.Application.OpenForms(iForm) IsNot Me Then
                My.Application.OpenForms(iForm).Close()
            End If
        Next

    End Sub

    Private Sub DataGridX_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridX.MouseDoubleClick
        Dim sModeS As String = ""

        'ony process when double clicked over row
        If DataGridX.HitTest(e.X, e.Y).Type <> DataGridViewHitTestType.Cell Then Exit Sub

        'only process if there are rows to select
        If DataGridX.SelectedRows.Count = 0 Then Exit Sub

        'get modeS of selected row
        sModeS = DataGridX.SelectedRows.Item(0).Cells(3).Value

        'Open Aircraft detail in Maint screen
        frmAM = New frmAircraftMaintListBasic(sModeS, False)
        ' ShowDialog blocks until the detail screen closes, and a modal form is not disposed
        ' automatically, so it is disposed here.
        frmAM.ShowDialog(Me)

        'release form
        If frmAM IsNot Nothing Then frmAM.Dispose()

    End Sub

    'Select Menu item click event
    Public Sub mnuS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _mnuS_1.Click, _mnuS_5.Click, _mnuS_2.Click, _mnuS_3.Click
        ' One handler serves several menu items and dispatches on the control Name, so renaming an
        ' item in the designer sends it to Case Else.
        Dim menuItem As ToolStripDropDownItem = DirectCast(eventSender, ToolStripDropDownItem)
        Dim sAnswer As String

        Select Case menuItem.Name

            Case "_mnuS_1"
                'toggle aircraft reg first search
                _mnuS_1.Checked = Not _mnuS_1.Checked
                gAppVars.bDefaultRegSearchAcft = Not gAppVars.bDefaultRegSearchAcft
                ' Booleans are stored as "YES" or "NO".
                SaveXMLsetting("General", "DefaultRegSearchAcft", IIf(gAppVars.bDefaultRegSearchAcft, "YES", "NO"), True)
                ' Focus moves to whichever filter box is now the default search.
                If gAppVars.bDefaultRegSearchAcft Then
                    txtRegistrationFilter.Select()
                Else
                    txtModeSFilter.Select()
                End If
                MessageBox.Show("Default to Reg search in Aircraft list screen, turned " & _
                                IIf(gAppVars.bDefaultRegSearchAcft, "On", "Off"), _
                                gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Case "_mnuS_2"
                'toggle allow non filtered sql to run
                _mnuS_2.Checked = Not _mnuS_2.Checked
                gAppVars.bAllowNonFilteredSql = Not gAppVars.bAllowNonFilteredSql
                SaveXMLsetting("General", "AllowNonFilteredSql", IIf(gAppVars.bAllowNonFilteredSql, "YES", "NO"), True)
                MessageBox.Show("Allow Non Filtered Aircraft Listing, turned " & _
                                IIf(gAppVars.bAllowNonFilteredSql, "On", "Off"), _
                                gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Case "_mnuS_3"
                'get new max aircraft row no select
                sAnswer = Trim(InputBox("Max number of Aircraft rows to Select (0 = All) ?", gAppVars.AppTitle))
                If sAnswer = "" OrElse Not IsNumeric(sAnswer) Then
                    MessageBox.Show("Max number of Aircraft rows was not entered or was not numeric !", "Error", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                If sAnswer Like "*.*" Then
                    MessageBox.Show("Max number of Aircraft rows must not contain a decimal point !" & vbCr & vbCr & _
                                "It can only be an integer value", "Error", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                If CLng(sAnswer) < 0 Then
                    MessageBox.Show("Max number of Aircraft rows cannot be negative !", "Error", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                gAppVars.lSelectTopAircraftRows = CLng(sAnswer)
                If gAppVars.lSelectTopAircraftRows = 0 Then
                    ' Zero means no row limit.
                    mtForms.frmMain._mnuS_3.Text = "Maximum No of Aircraft Rows is unlimited"
                Else
                    mtForms.frmMain._mnuS_3.Text = "Maximum No of Aircraft Rows is " & gAppVars.lSelectTopAircraftRows.ToString("N0")
                End If
                ' Zero is stored as "ALL"; any other value is stored as the number.
                SaveXMLsetting("General", "SelectTopAircraftRows", IIf(gAppVars.lSelectTopAircraftRows = 0, "ALL", gAppVars.lSelectTopAircraftRows), True)
                MessageBox.Show("Max number of Aircraft Rows reset to " & _
                    IIf(gAppVars.lSelectTopAircraftRows = 0, _
                        "unlimited (All)", _
                        CStr(gAppVars.lSelectTopAircraftRows)), gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Case "_mnuS_5"
                'open file references screen
                frmRFS = New frmReferences
                frmRFS.ShowDialog(Me)
                If frmRFS IsNot Nothing Then frmRFS.Dispose()
                ' The text box is refreshed from gAppVars after the references dialog closes, so
                ' it shows whatever database path gAppVars now holds.
                txtBaseStationDb.Text = gAppVars.sBaseStationDb

            ' Reached only by an item that is wired to this handler but has no Case.
            Case Else
                MessageBox.Show("Selected menu item has not been coded!", gAppVars.AppTitle, _
                           MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Select

    End Sub

    '    Help menu item click event
    Public Sub mnuH_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _mnuH_1.Click, _mnuH_2.Click
        Dim menuItem As ToolStripDropDownItem = DirectCast(eventSender, ToolStripDropDownItem)
        Dim sPath As String

        Select Case menuItem.Name
            Case "_mnuH_1"
                'display user guide
                If File.Exists(My.Application.Info.DirectoryPath & "\userguide.pdf") Then
                    sPath = My.Application.Info.DirectoryPath & "\userguide.pdf"
                Else
                    sPath = Nothing
                End If
                If sPath IsNot Nothing Then
                    'has to be done this way instead of the normal Shell, because Filepath may have spaces in it !
                    Dim batchfile As String = "Batch.bat"
                    FileOpen(1, batchfile, OpenMode.Output)
                    PrintLine(1, """" & sPath & """")
                    FileClose(1)
                    Process.Start(New ProcessStartInfo(batchfile) With {.WindowStyle = ProcessWindowStyle.Hidden})
                Else
                    MessageBox.Show("User Guide pdf document is missing!", _
                            gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Case "_mnuH_2"
                'display about
                MessageBox.Show(My.Application.Info.ProductName & " (v" & _
                                Application.ProductVersion & ")" & vbCr & vbCr & _
                                "Program Developer " & "Jordan Vale", "About", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)

            Case Else
                MessageBox.Show("Selected menu item has not been coded!", gAppVars.AppTitle, _
                           MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Select
    End Sub

    Private Sub lblModeSxNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblModeSxNew.Click
        'reset text to add box
        txtModeSnew.Text = ""
        txtModeSnew.Focus()
    End Sub

    'add new ModeS to Basestation Aircraft table
    Private Sub btnAddNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        Dim sModeS As String
        Dim sMsg As String = ""
        Dim sReg As String = ""

        'validate ModeS
        Try
            sModeS = Trim(txtModeSnew.Text)
            ' fnValidateModeS returns False on bad input and sets sMsg to the reason, which is
            ' shown as is.
            If Not fnValidateModeS(sModeS, sMsg) Then
                txtModeSnew.Focus()
                MessageBox.Show(sMsg, "Error", _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'test ModeS is not already in Basestation
            If ModesBSexists(sModeS) Then
                fnBSgetDataValue("select registration from aircraft where modes = '" & Replace(sModeS, "'", "''") & "'", sReg)
                sMsg = "ModeS " & """" & sModeS & """" & vbCr & vbCr & _
                    "Already exists in the BaseStation ""Aircraft"" table." & vbCr & vbCr

                ' A blank or missing registration gives "With no registration"; otherwise the
                ' registration follows the text.
                If Trim(sReg) = "" Then
                    sMsg = sMsg & "With no registration"

                Else
                    sMsg = sMsg & "With registration  " & sReg

                End If
                MessageBox.Show(sMsg, "Info", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'open aircraft detail maint screen
            frmAM = New frmAircraftMaintListBasic(sModeS, True)
            frmAM.ShowDialog(Me)
            If frmAM IsNot Nothing Then frmAM.Dispose()

        Catch ex As Exception
            ' Any error from validation, the database lookup or the detail screen ends up here and
            ' is shown in a message box.
            MessageBox.Show(ex.Message, gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub lblClearAll_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblClearAll.MouseClick, lblClearAll.Click
        'first reset the filter stuff
        txtModeSFilter.Text = ""
        txtRegistrationFilter.Text = ""
        txtOtherCol.Text = ""
        ' Each test combo goes back to its first entry and each And/Or pair back to And.
        cboOtherColName.Text = "Select"
        cboModesTest.SelectedIndex = 0
        cboRegTest.SelectedIndex = 0
        cboOtherTest.SelectedIndex = 0
        radRegAnd.Checked = True
        radOtherAnd.Checked = True
        txtFilterDisplay.Text = ""
        ' Focus goes back to the default search box, as in the menu toggle.
        If gAppVars.bDefaultRegSearchAcft Then
            txtRegistrationFilter.Select()
        Else
            txtModeSFilter.Select()
        End If

        'also clear the datagridview
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' With no table yet, an empty clsAircraftDtable is created; otherwise its rows are
            ' removed while the grid's layout is suspended.
            If dtAircraftList Is Nothing Then
                dtAircraftList = New clsAircraftDtable

            Else
                With DataGridX
                    .SuspendLayout()
                    dtAircraftList.subRemoveAllrows()
                    .ResumeLayout()
                End With

            End If
        End If

    End Sub

End Class
