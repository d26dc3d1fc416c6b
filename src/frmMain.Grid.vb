' Drives the aircraft list grid on the main form. It checks the startup settings and the
' BaseStation database path, restores the saved window and column layout from XML settings, builds
' a SQL WHERE clause from three filter inputs, loads the matching Aircraft rows into a data table
' bound to DataGridX, and saves the user's changes to column width, order, visibility and sort.
' Column visibility is edited through ctx_mnuGX, whose items are indexed by grid column.
' ctx_mnuGX_Mirror holds the last saved tick state so Cancel can revert to it. The flags
' bctxGXclose and bctxGXselchange let the click handler and the Closing handler keep the menu open
' while columns are ticked, and close it only on Save or Cancel.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports ModesTweaker.modDbBasestation
Imports ModesTweaker.modControls
Imports ModesTweaker.modCore

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks for problems in a fixed order and stops at the first one found: settings file
    ''' missing, invalid XML, missing DeadStopTest node, a pending msLoadMessage, a blank database
    ''' path, then a database file not on disk. It shows one message box and returns True; it
    ''' returns False only when none of these apply.
    ''' </summary>
    Public Function fnLoadMessage() As Boolean

        If gAppVars.bSettingsXMLError Then
            fnLoadMessage = True
            MessageBox.Show("""MT_Settings.xml"" application controls file not found!" & vbCr & _
                            vbCr & _
                            "Do NOT continue, close app and fix this problem.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf gAppVars.bSettingsXMLbad Then
            fnLoadMessage = True
            MessageBox.Show("""MT_Settings.xml"" application controls file contains invalid XML!" & vbCr & _
                            vbCr & _
                            "Do NOT continue, close app and fix this problem.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf gAppVars.bSettingsXMLdeadStop Then
            fnLoadMessage = True
            MessageBox.Show("Application controls XML DeadStopTest node missing!" & vbCr & _
                            vbCr & My.Application.Info.DirectoryPath & "\MT_Settings.xml " & vbCr & _
                            vbCr & _
                            "Do NOT continue, close app and fix this problem.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf msLoadMessage <> "" Then
            fnLoadMessage = True
            MessageBox.Show(msLoadMessage & vbCr & vbCr & _
                            "Do NOT continue, fix this problem.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        ' ############################################# BaseStation Data file ####################################

        ElseIf gAppVars.sBaseStationDb = "" Then
            fnLoadMessage = True
            MessageBox.Show("BaseStation.sqb file location is blank." & vbCr & vbCr & _
                            "Select a BaseStation.sqb via ""Settings / Reference Files & Folders"" ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf Dir(gAppVars.sBaseStationDb) = "" Then
            fnLoadMessage = True
            MessageBox.Show("BaseStation Db """ & gAppVars.sBaseStationDb & """ cannot be found." & _
                            vbCr & vbCr & "Select BaseStation.sqb via ""Settings / Reference Files & Folders"" ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            fnLoadMessage = False
        End If

        ' Focus is returned to the form whatever the outcome, since a message box may have taken
        ' it.
        Me.Focus()
    End Function

    ''' <summary>
    ''' Restores the form size and position, then the grid layout, then the saved sort column and
    ''' direction into gAppVars, where subSQLlist and the header click handler read them. Any
    ''' exception is reported through Messagebox_SplashSafe instead of being raised.
    ''' </summary>
    Private Sub subWindowRestore()

        Dim lTop As Long
        Dim lleft As Long
        Dim lHeight As Long
        Dim lWidth As Long
        Dim bFound As Boolean

        Try

            ' The default 0 stands for "not saved", so a pair is applied only when both values are
            ' non-zero. A saved top or left of exactly 0 leaves the position unchanged.
            lHeight = GetXMLsetting("frmMain", "SizeH", 0, bFound)
            lWidth = GetXMLsetting("frmMain", "SizeW", 0, bFound)
            lTop = GetXMLsetting("frmMain", "WindowT", 0, bFound)
            lleft = GetXMLsetting("frmMain", "WindowL", 0, bFound)

            ' A minimized window is left alone, so restored bounds are not applied to an iconised
            ' form.
            If Me.WindowState <> FormWindowState.Minimized Then
                If lHeight <> 0 And lWidth <> 0 Then
                    Me.Height = lHeight
                    Me.Width = lWidth
                End If
                If lTop <> 0 And lleft <> 0 Then
                    Me.Top = lTop
                    Me.Left = lleft
                End If
            End If

            subWindowRestoreFlexGrid(Me.DataGridX)

            gAppVars.iGridXSortCol = GetXMLsetting("DataGridX", "SortCol", 0, bFound)

            ' The setting holds YES or NO text. Anything other than exactly "YES", including a
            ' missing setting, gives Descending.
            If GetXMLsetting("DataGridX", "SortAscending", "NO", bFound) = "YES" Then
                gAppVars.GridXSortOrder = System.ComponentModel.ListSortDirection.Ascending
            Else
                gAppVars.GridXSortOrder = System.ComponentModel.ListSortDirection.Descending
            End If

        Catch ex As Exception
            gAppVars.Messagebox_SplashSafe("Error " & ex.Message & " in subWindowRestore")
        End Try
    End Sub

    ''' <summary>
    ''' For each column, reads the saved width, visibility and display position through
    ''' XMLGridSettings, copies the visibility into both context menus, then applies the display
    ''' positions in ascending order.
    ''' </summary>
    Private Sub subWindowRestoreFlexGrid(ByVal flxGrid As DataGridView)

        Dim iCol As Integer
        Dim lColWidth As Long
        Dim iColVisible As Integer
        Dim iColOrder As Integer
        Dim sortedList As New SortedList(Of Integer, Integer)

        With flxGrid
            'Set the row height for all rows including empty unused ones
            .RowTemplate.MinimumHeight = gAppVars.lGridY
            ' Existing rows are sized here, and RowTemplate covers rows added later.
            For Each row As DataGridViewRow In .Rows
                row.Height = gAppVars.lGridY
            Next

            'Set the column Width and Visible
            For iCol = 0 To .Columns.Count - 1

                ' XMLGridSettings fills lColWidth, iColVisible and iColOrder for column iCol
                ' through its ByRef arguments.
                XMLGridSettings(flxGrid.Name, iCol, lColWidth, iColVisible, iColOrder)
                .Columns(iCol).Width = lColWidth

                ' An exception from reading the menu item at this index is ignored, so width,
                ' visibility and order are still restored for every column.
                Try
                    Dim colMenuItem As ToolStripMenuItem = ctx_mnuGX.Items(iCol)
                    Dim colMenuItemMirror As ToolStripMenuItem = ctx_mnuGX_Mirror.Items(iCol)
                    If iColVisible = 0 Then
                        colMenuItem.Checked = False
                        colMenuItemMirror.Checked = False
                    Else
                        colMenuItem.Checked = True
                        colMenuItemMirror.Checked = True
                    End If
                Catch ex As Exception
                End Try

                ' Visibility is only ever switched off here. A column already hidden in the
                ' designer stays hidden even if its setting says 1.
                If iColVisible = 0 Then
                    .Columns(iCol).Visible = False
                End If

                ' Keyed by saved display position, so enumeration runs from the lowest target
                ' position up. Two columns saved with the same position make Add throw, and
                ' subWindowRestore's handler catches it.
                sortedList.Add(iColOrder, iCol)

            Next

            'Additional code is required to allow for the situation that occurs
            'if a column NOT at the end is moved first to the end and then somewhere else
            For Each kvp As KeyValuePair(Of Integer, Integer) In sortedList
                ' Setting DisplayIndex shifts the other columns, so positions are assigned lowest
                ' first to keep earlier placements intact. For example, saved orders col0=2,
                ' col1=0, col2=1 are applied as col1→0, col2→1, col0→2.
                .Columns(kvp.Value).DisplayIndex = kvp.Key
            Next

        End With
    End Sub

    ''' <summary>
    ''' Forwards the flag to xDoubleBuffered for DataGridX only.
    ''' </summary>
    Public Sub DoubleBufferedX(bTrueFalse As Boolean)

        xDoubleBuffered(DataGridX, bTrueFalse)

    End Sub

    Private Sub DataGridX_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGridX.MouseClick
        Try
            ' A right click opens the column menu at the click point, relative to the grid that
            ' raised the event.
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                ctx_mnuGX.Show(CType(sender, Control), e.Location)
            Else
                'Stop in a mouse click event, wait 0.4s each row (no need to do much until any mouse move
                'has stopped and user has settled on a row. 
                System.Threading.Thread.Sleep(400)
                ' Only clicks that land on a cell update the selection state. Header or blank-area
                ' clicks leave UserSelectedAircraftID as it was.
                If DataGridX.HitTest(e.X, e.Y).Type = DataGridViewHitTestType.Cell Then
                    If DataGridX.SelectedRows.Count > 0 Then
                        bGridUserClick = True
                        ' The first cell of the first selected row is taken as the aircraft ID.
                        ' With Option Strict Off it is converted implicitly, and any exception is
                        ' swallowed by the empty Catch.
                        UserSelectedAircraftID = DataGridX.SelectedRows(0).Cells(0).Value
                    Else
                        bGridUserClick = False
                        UserSelectedAircraftID = 0
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves every column item plus four command items: _ctxGX_97 NONE, _ctxGX_98 ALL,
    ''' _ctxGX_99 SAVE and _ctxGX_100 CANCEL. They are told apart by item Name.
    ''' </summary>
    Private Sub ctxGX_Click(sender As Object, e As System.EventArgs) Handles _
        _ctxGX_0.Click, _
    _ctxGX_1.Click, _
    _ctxGX_2.Click, _
    _ctxGX_3.Click, _
    _ctxGX_5.Click, _
    _ctxGX_4.Click, _
    _ctxGX_6.Click, _
    _ctxGX_7.Click, _
    _ctxGX_8.Click, _
    _ctxGX_9.Click, _
    _ctxGX_10.Click, _
    _ctxGX_11.Click, _
    _ctxGX_12.Click, _
    _ctxGX_13.Click, _
    _ctxGX_14.Click, _
    _ctxGX_15.Click, _
    _ctxGX_16.Click, _
    _ctxGX_17.Click, _
    _ctxGX_18.Click, _
    _ctxGX_19.Click, _
    _ctxGX_20.Click, _
    _ctxGX_21.Click, _
    _ctxGX_22.Click, _
    _ctxGX_23.Click, _
    _ctxGX_24.Click, _
    _ctxGX_25.Click, _
    _ctxGX_26.Click, _
        _ctxGX_27.Click, _
            _ctxGX_28.Click, _
                _ctxGX_29.Click, _
                    _ctxGX_30.Click, _
                        _ctxGX_31.Click, _
                            _ctxGX_99.Click, _
                                _ctxGX_100.Click, _
        _ctxGX_32.Click, _
    _ctxGX_33.Click, _
    _ctxGX_34.Click, _
    _ctxGX_35.Click, _
    _ctxGX_36.Click, _
    _ctxGX_37.Click, _
    _ctxGX_38.Click, _
    _ctxGX_39.Click, _
    _ctxGX_40.Click, _
    _ctxGX_41.Click, _
    _ctxGX_42.Click, _
    _ctxGX_43.Click, _
    _ctxGX_44.Click, _
    _ctxGX_45.Click, _
    _ctxGX_46.Click, _
    _ctxGX_47.Click, _
    _ctxGX_48.Click, _
    _ctxGX_49.Click, _
    _ctxGX_50.Click, _
    _ctxGX_51.Click, _
    _ctxGX_52.Click, _
        _ctxGX_97.Click, _
            _ctxGX_98.Click

        Dim menuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        If menuItem.Name = "_ctxGX_97" Then             ' NONE
            ' With bctxGXclose False, the Closing handler cancels the close caused by this click,
            ' so the menu stays open for further ticking.
            bctxGXselchange = True
            bctxGXclose = False
            mnuCTX_ColumnSelection_NONE()
            Exit Sub
        ElseIf menuItem.Name = "_ctxGX_98" Then         ' ALL
            bctxGXselchange = True
            bctxGXclose = False
            mnuCTX_ColumnSelection_ALL()
            Exit Sub
        ElseIf menuItem.Name = "_ctxGX_99" Then         ' SAVE
            ' The flag must be set before Close, otherwise ctx_mnuGX_Closing would cancel the
            ' close.
            bctxGXclose = True
            ctx_mnuGX.Close()
            mnuCTX_ColumnSelection_Save()
            Exit Sub
        ElseIf menuItem.Name = "_ctxGX_100" Then        ' CANCEL
            bctxGXclose = True
            ctx_mnuGX.Close()
            mnuCTX_ColumnSelection_Cancel()
            Exit Sub
        End If

        ' A column item only marks a pending change and keeps the menu open. Grid visibility is
        ' not touched until Save.
        bctxGXselchange = True
        bctxGXclose = False

    End Sub


    ''' <summary>
    ''' Applies the ticked state of ctx_mnuGX to the grid columns, copies it to the mirror menu, and
    ''' writes each column's layout as "width,visible,displayIndex". For example, a visible column
    ''' 120 wide at display position 4 is stored as "120,1,4".
    ''' </summary>
    Private Sub mnuCTX_ColumnSelection_Save()

        Dim iCol As Integer
        Dim iColMenuVisibleCount As Integer
        Dim colMenuItem As ToolStripMenuItem
        Dim colMenuItemMirror As ToolStripMenuItem

        ' Make sure at least one column is visible
        iColMenuVisibleCount = 0
        ' Menu items 0 to Columns.Count-1 are assumed to map one-to-one onto grid columns. Any
        ' extra command items sit beyond that range and are not counted.
        For iCol = 0 To DataGridX.Columns.Count - 1
            colMenuItem = ctx_mnuGX.Items(iCol)
            If colMenuItem.CheckState = CheckState.Checked Then
                iColMenuVisibleCount = iColMenuVisibleCount + 1
            End If
        Next

        For iCol = 0 To DataGridX.Columns.Count - 1
            colMenuItem = ctx_mnuGX.Items(iCol)
            colMenuItemMirror = ctx_mnuGX_Mirror.Items(iCol)

            ' Column 3 is re-ticked only when the count from the first loop is zero, so Save never
            ' leaves the grid with every column hidden.
            If iCol = 3 Then
                If iColMenuVisibleCount = 0 Then
                    colMenuItem.Checked = True      ' force column 3 back to being visible
                End If
            End If
            If colMenuItem.CheckState = CheckState.Checked Then
                DataGridX.Columns(iCol).Visible = True
            Else
                DataGridX.Columns(iCol).Visible = False
            End If
            ' The mirror now records the saved state, which is what Cancel restores to.
            colMenuItemMirror.Checked = colMenuItem.Checked

            ' The third field is read back as the display order by subWindowRestoreFlexGrid on the
            ' next start.
            SaveXMLsetting("DataGridX", "Col" & CStr(iCol), _
                            DataGridX.Columns(iCol).Width & "," & IIf(DataGridX.Columns(iCol).Visible = True, "1", "0") & "," & DataGridX.Columns(iCol).DisplayIndex, True)

        Next

        'set changes made flag to false 
        bctxGXselchange = False
    End Sub

    ''' <summary>
    ''' Reverts only the tick marks to the last saved state held in the mirror. The grid columns
    ''' need no change because only Save alters their visibility.
    ''' </summary>
    Private Sub mnuCTX_ColumnSelection_Cancel()

        Dim iCol As Integer
        Dim colMenuItem As ToolStripMenuItem
        Dim colMenuItemMirror As ToolStripMenuItem

        For iCol = 0 To DataGridX.Columns.Count - 1
            colMenuItem = ctx_mnuGX.Items(iCol)
            colMenuItemMirror = ctx_mnuGX_Mirror.Items(iCol)

            colMenuItem.Checked = colMenuItemMirror.Checked
        Next

    End Sub

    ''' <summary>
    ''' Only clears the ticks. If Save follows, it forces column 3 back on.
    ''' </summary>
    Private Sub mnuCTX_ColumnSelection_NONE()
        Dim iCol As Integer

        For iCol = 0 To DataGridX.Columns.Count - 1
            Dim colMenuItem As ToolStripMenuItem = ctx_mnuGX.Items(iCol)
            colMenuItem.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Only sets the ticks. Visibility is applied by Save.
    ''' </summary>
    Private Sub mnuCTX_ColumnSelection_ALL()
        Dim iCol As Integer

        For iCol = 0 To DataGridX.Columns.Count - 1
            Dim colMenuItem As ToolStripMenuItem = ctx_mnuGX.Items(iCol)
            colMenuItem.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Every close request is cancelled unless bctxGXclose was set, including clicks outside the
    ''' menu and Escape. The flag is reset afterwards, so each allowed close needs a fresh Save or
    ''' Cancel.
    ''' </summary>
    Private Sub ctx_mnuGX_Closing(sender As System.Object, e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles ctx_mnuGX.Closing

        e.Cancel = Not bctxGXclose

        If bctxGXclose Then
            ' A permitted close means Save or Cancel has already dealt with the pending selection,
            ' so the change flag is cleared.
            bctxGXselchange = False
        End If
        bctxGXclose = False
    End Sub

    ''' <summary>
    ''' Clicking a filter label clears its text box and puts the caret there, ready for a new filter
    ''' value.
    ''' </summary>
    Private Sub lblModeSx_Click(sender As Object, e As EventArgs) Handles lblModeSxFilter.Click
        txtModeSFilter.Text = ""
        txtModeSFilter.Focus()
    End Sub

    Private Sub lblRegistrationX_Click(sender As Object, e As EventArgs) Handles lblRegistrationXfilter.Click
        txtRegistrationFilter.Text = ""
        txtRegistrationFilter.Focus()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        txtOtherCol.Text = ""
        txtOtherCol.Focus()
    End Sub

    ''' <summary>
    ''' A blank database path is refused before any SQL is built, because the list query reads the
    ''' BaseStation Aircraft table.
    ''' </summary>
    Private Sub btnSQLrun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSQLrun.Click
        If gAppVars.sBaseStationDb = "" Then
            MessageBox.Show("You must select a BaseStation.sqb before you can list Aircraft." & vbCr & vbCr & _
                "Use ""Settings / Reference Files & Folders"" ", "Info", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        subSQLlist()
    End Sub


    ''' <summary>
    ''' Turns the three filter inputs into one WHERE clause and checks the row count first. It then
    ''' loads the Aircraft rows through clsAircraftDtable, sorted on the saved column, and binds
    ''' them to DataGridX with the first row selected. Errors at any stage are shown in a message
    ''' box.
    ''' </summary>
    Private Sub subSQLlist()
        'Operator input can be * and % type wildcards
        Dim sModeSfilter As String
        Dim sRegistrationFilter As String
        Dim sOtherFilter As String

        Dim sOtherColumnName As String

        Dim bNoFilterUsed As Boolean = False
        Dim bQueryOK As Boolean = False
        Dim sErrText As String = ""

        Dim sWhere As String = ""
        Dim bWhereModeSused As Boolean = False
        Dim bWhereRegistrationUsed As Boolean = False
        Dim bWhereOtherUsed As Boolean = False
        Dim sRowCount As String = ""
        Dim sWhereOperativeCount As String = ""
        Dim bAllowSql As Boolean = True
        Dim bDoSql As Boolean = False

        Dim sSortColumn As String = ""
        Dim sSortAscending As String = ""

        Try
            sModeSfilter = Trim(txtModeSFilter.Text)
            ' The user's * wildcard is turned into SQL's %, so "G-*" becomes "G-%".
            sModeSfilter = Replace(sModeSfilter, "*", "%")

            sRegistrationFilter = Trim(txtRegistrationFilter.Text)
            sRegistrationFilter = Replace(sRegistrationFilter, "*", "%")

            sOtherFilter = Trim(txtOtherCol.Text)
            sOtherFilter = Replace(sOtherFilter, "*", "%")
            ' The combo's placeholder word is removed wherever it appears, so an unchosen column
            ' gives an empty name and the Other filter is off.
            sOtherColumnName = Replace(Trim(cboOtherColName.Text), "Select", "")

            ' Does the user want to filter with data from this control or not?
            If sModeSfilter = "" Then
                bWhereModeSused = False
            Else
                bWhereModeSused = True
            End If

            ' Is Null and Is Not Null need no value, so they count as used even with an empty text
            ' box.
            If cboRegTest.Text = "Is Null" OrElse cboRegTest.Text = "Is Not Null" Then
                bWhereRegistrationUsed = True
            Else
                If sRegistrationFilter = "" Then
                    bWhereRegistrationUsed = False
                Else
                    bWhereRegistrationUsed = True
                End If
            End If

            ' The Other filter needs a column name first. Without one, its test and text are
            ' ignored.
            If sOtherColumnName = "" Then
                bWhereOtherUsed = False
            Else
                If cboOtherTest.Text = "Is Null" OrElse cboOtherTest.Text = "Is Not Null" Then
                    bWhereOtherUsed = True
                Else
                    If sOtherFilter = "" Then
                        bWhereOtherUsed = False
                    Else
                        bWhereOtherUsed = True
                    End If
                End If
            End If

            ' If User does Like, but no % has been entered then enter a % at the end of the filter string
            If bWhereModeSused = True Then
                If cboModesTest.Text = "Like" Or cboModesTest.Text = "Not Like" Then
                    ' VB's Like pattern "*%*" matches any text containing %. For example, "G-AB"
                    ' with Like becomes "G-AB%", a prefix match, while "%AB" is left as typed.
                    If Not sModeSfilter Like "*%*" Then
                        sModeSfilter = sModeSfilter & "%"
                    End If
                End If
            End If
            If bWhereRegistrationUsed = True Then
                If cboRegTest.Text = "Like" Or cboRegTest.Text = "Not Like" Then
                    If Not sRegistrationFilter Like "*%*" Then
                        sRegistrationFilter = sRegistrationFilter & "%"
                    End If
                End If
            End If
            If bWhereOtherUsed = True Then
                If cboOtherTest.Text = "Like" Or cboOtherTest.Text = "Not Like" Then
                    If Not sOtherFilter Like "*%*" Then
                        sOtherFilter = sOtherFilter & "%"
                    End If
                End If
            End If

            If bWhereModeSused = False AndAlso bWhereRegistrationUsed = False AndAlso bWhereOtherUsed = False Then
                bNoFilterUsed = True
            Else
                bNoFilterUsed = False
            End If

            ' DoEvents lets pending UI messages be processed before the short pause and the
            ' database queries.
            Application.DoEvents()
            System.Threading.Thread.Sleep(100)

            If bNoFilterUsed = False Then

                If bWhereModeSused = True Then
                    ' The result looks like "Modes Like 'A%' ". Each later part is joined with AND
                    ' or OR, as chosen by its own radio button, to everything before it.
                    sWhere = "Modes " & cboModesTest.Text & " '" & fnQuotes(sModeSfilter) & "' "
                End If
                If bWhereRegistrationUsed = True Then
                    If sWhere <> "" Then
                        If radRegAnd.Checked Then
                            sWhere = sWhere & " AND "
                        Else
                            sWhere = sWhere & " OR "
                        End If
                    End If
                    ' No parentheses are added, so under SQL precedence AND binds tighter than OR.
                    ' "Modes Like 'A%' OR Registration Is Null AND Type = 'X'" groups the last two
                    ' terms.
                    sWhere = sWhere & "Registration " & cboRegTest.Text & " "
                    If cboRegTest.Text = "Is Null" OrElse cboRegTest.Text = "Is Not Null" Then
                    Else
                        sWhere = sWhere & "'" & fnQuotes(sRegistrationFilter) & "' "
                    End If
                End If
                If bWhereOtherUsed = True Then
                    If sWhere <> "" Then
                        If radOtherAnd.Checked Then
                            sWhere = sWhere & " AND "
                        Else
                            sWhere = sWhere & " OR "
                        End If
                    End If
                    sWhere = sWhere & sOtherColumnName & " " & cboOtherTest.Text & " "
                    If cboOtherTest.Text = "Is Null" OrElse cboOtherTest.Text = "Is Not Null" Then
                    Else
                        sWhere = sWhere & "'" & fnQuotes(sOtherFilter) & "' "
                    End If
                End If

            End If

            ' Get the number of records that the SQL will return
            sWhereOperativeCount = "Select Count(*) From Aircraft "
            ' " Where " is prefixed only when a filter exists, so below sWhere is empty exactly
            ' when no filter is in use.
            If bNoFilterUsed = False Then
                sWhere = " Where " & sWhere
                sWhereOperativeCount = sWhereOperativeCount & sWhere
            End If

            'We have a WHERE string built up from the filtering parameters specified
            'If a filter parameter has been created then we get a value for number of Aircraft that will be returned
            'If no filtering is used then we need to check if we are permitted to do unfiltered queries.
            If sWhere = "" Then
                'still has no filtering specified
                txtFilterDisplay.Text = "NO FILTERING CREATED!"
                ' Unfiltered listing depends on the bAllowNonFilteredSql setting. When it is
                ' disallowed, bAllowSql is cleared so that no second error box follows the
                ' information message.
                If gAppVars.bAllowNonFilteredSql Then
                    'Unfiltered Query is allowed so don't issue messages on this attempt.
                    bDoSql = True
                Else
                    'Messagebox instead of just refusing to do a full SQLselect.
                    MessageBox.Show("Listing Aircraft without a filter is currently Disabled", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bAllowSql = False
                    bDoSql = False
                End If
            Else
                txtFilterDisplay.Text = sWhere
                bDoSql = True
            End If

            If bDoSql Then
                ' fnBSgetDataValue runs the count query, returns success, and puts the count text
                ' into sRowCount.
                If Not fnBSgetDataValue(sWhereOperativeCount, sRowCount) Then
                    bQueryOK = False
                    sErrText = "Error with the created filtering"
                Else
                    'Warn if the Query will return more rows than gAppVars.lSelectTopAircraftRows
                    If gAppVars.lSelectTopAircraftRows > 0 Then
                        ' A limit of 0 or less turns the warning off. For example, a limit of 5000
                        ' and a count of 12345 shows "First 5,000 of the 12,345 rows".
                        If CInt(sRowCount) > gAppVars.lSelectTopAircraftRows Then
                            MessageBox.Show("The Query will return the First " & gAppVars.lSelectTopAircraftRows.ToString("N0") & " of the " & CInt(sRowCount).ToString("N0") & " rows found", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                    bQueryOK = True
                End If
            Else
                bQueryOK = False
            End If

            If Not bQueryOK Then
                ' When the query was refused by the unfiltered-listing setting, sErrText is still
                ' empty and the user has already been told, so no error box is shown.
                If bAllowSql Then
                    MessageBox.Show(sErrText, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else

                'Set Sort Parameters
                sSortColumn = DataGridX.Columns.Item(gAppVars.iGridXSortCol).DataPropertyName
                ' Image columns display pictures, so sorting uses the underlying database field
                ' behind each picture.
                If sSortColumn = "ModeSFlagImage" Then
                    sSortColumn = "ModeS"
                ElseIf sSortColumn = "ICAOTypeImage" Then
                    sSortColumn = "ICAOTypeCode"
                ElseIf sSortColumn = "InterestedImage" Then
                    sSortColumn = "Interested"
                ElseIf sSortColumn = "UserBool1image" Then
                    sSortColumn = "UserBool1"
                ElseIf sSortColumn = "UserBool2image" Then
                    sSortColumn = "UserBool2"
                ElseIf sSortColumn = "UserBool3image" Then
                    sSortColumn = "UserBool3"
                ElseIf sSortColumn = "UserBool4image" Then
                    sSortColumn = "UserBool4"
                ElseIf sSortColumn = "UserBool5image" Then
                    sSortColumn = "UserBool5"
                ElseIf sSortColumn = "OperatorImage" Then
                    sSortColumn = "OperatorFlagCode"
                End If

                If gAppVars.GridXSortOrder = System.ComponentModel.ListSortDirection.Ascending Then
                    sSortAscending = "ASC"
                Else
                    sSortAscending = "DESC"
                End If

                ' Create the module data table once and load the AircraftList into it
                If dtAircraftList Is Nothing Then
                    dtAircraftList = New clsAircraftDtable
                End If
                bQueryOK = dtAircraftList.fnLoadAircraftTable(sErrText, sWhere, sSortColumn, sSortAscending)
                If Not bQueryOK Then
                    MessageBox.Show(sErrText, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Exit Try skips the rebinding, so the grid keeps whatever rows it showed
                    ' before.
                    Exit Try
                End If

                ' The databound Datagrid view grid & sort
                ' The following seem necessary to stop the "NO longer visible" errors
                ' and also to stop Datacolumn .sort from crashing out with an error
                With DataGridX
                    .SuspendLayout()
                    ' With AutoGenerateColumns off, the designer's columns bind by
                    ' DataPropertyName instead of the grid creating one column per table field.
                    .AutoGenerateColumns = False
                    BindingSource1.DataSource = dtAircraftList
                    .DataSource = BindingSource1
                    BindingNavigator1.BindingSource = BindingSource1

                    For Each column As DataGridViewColumn In .Columns
                        ' Automatic sort mode lets a header click sort the bound rows itself.
                        ' DataGridX_ColumnHeaderMouseClick only records the choice.
                        column.SortMode = DataGridViewColumnSortMode.Automatic
                    Next column

                    'Get the grid to show it is sorted on the selected column
                    'Use the module level Sort column and Sort order variables
                    .Sort(.Columns(gAppVars.iGridXSortCol), gAppVars.GridXSortOrder)

                    'grid select the aircraft
                    If .RowCount > 0 Then
                        .ClearSelection()
                        .Rows(0).Selected = True        ' Always select the first row
                        ' Moving the BindingSource position to 0 keeps the navigator's current
                        ' record in step with the selected first row.
                        BindingSource1.Position = 0
                    End If
                    .ResumeLayout()

                    If .RowCount < 1 Then
                        MessageBox.Show("No rows were returned by this query.", gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End With

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, gAppVars.AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the grid's automatic sort: a click on the current sort column flips the direction,
    ''' and a click on any other column makes it the sort column, ascending. The choice is saved so
    ''' the next load and the next start use it.
    ''' </summary>
    Private Sub DataGridX_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridX.ColumnHeaderMouseClick

        Try
            Dim iColumnIndex As Integer
            Dim sSortAsc As String = "YES"

            iColumnIndex = e.ColumnIndex
            If iColumnIndex = gAppVars.iGridXSortCol Then
                'clicked again on the sorted column toggle 
                If gAppVars.GridXSortOrder = System.ComponentModel.ListSortDirection.Ascending Then
                    gAppVars.GridXSortOrder = System.ComponentModel.ListSortDirection.Descending
                    sSortAsc = "NO"
                ElseIf gAppVars.GridXSortOrder = System.ComponentModel.ListSortDirection.Descending Then
                    gAppVars.GridXSortOrder = System.ComponentModel.ListSortDirection.Ascending
                    sSortAsc = "YES"
                Else
                    gAppVars.GridXSortOrder = System.ComponentModel.ListSortDirection.Ascending
                    sSortAsc = "YES"
                End If
            Else
                gAppVars.iGridXSortCol = iColumnIndex
                gAppVars.GridXSortOrder = System.ComponentModel.ListSortDirection.Ascending
                sSortAsc = "YES"
            End If

            'Save settings
            SaveXMLsetting("DataGridX", "SortCol", CStr(iColumnIndex), True)
            SaveXMLsetting("DataGridX", "SortAscending", sSortAsc, True)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub DataGridX_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridX.CellFormatting

        ' An image column with no image holds DBNull, which cannot be painted as an Image, so the
        ' cell gets Nothing and stays blank.
        If TypeOf e.Value Is DBNull AndAlso TypeOf DataGridX.Columns(e.ColumnIndex) Is DataGridViewImageColumn Then
            e.Value = Nothing
            e.FormattingApplied = True
        End If

    End Sub

    ''' <summary>
    ''' While bFormNew is True nothing is written. Otherwise the column's layout is saved at once in
    ''' the same "width,visible,displayIndex" form used by the menu Save.
    ''' </summary>
    Private Sub DataGridX_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridX.ColumnWidthChanged

        Try
            If Not bFormNew Then
                SaveXMLsetting("DataGridX", "Col" & CStr(e.Column.Index), _
                      e.Column.Width & "," & IIf(e.Column.Visible = True, "1", "0") & "," & e.Column.DisplayIndex, True)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Dragging a column to a new position saves its layout in the same form, so the display order
    ''' survives a restart.
    ''' </summary>
    Private Sub DataGridX_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles DataGridX.ColumnDisplayIndexChanged

        Try
            If Not bFormNew Then
                SaveXMLsetting("DataGridX", "Col" & CStr(e.Column.Index), _
                      e.Column.Width & "," & IIf(e.Column.Visible = True, "1", "0") & "," & e.Column.DisplayIndex, True)
            End If
        Catch ex As Exception
        End Try

    End Sub

End Class
