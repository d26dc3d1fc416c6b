''' <summary>
''' The main window's list, filters, grid, column chooser and menus, on a fresh copy of the
''' stand-in database, with frmMain started as the program starts it.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Holds the form built by Start so Dispose can release it. It stays Nothing in tests that
    ''' never call Start, such as GridSettingIsWidthVisibleAndIndex, and the IsNot Nothing check
    ''' covers that case.
    ''' </summary>
    Private mMain As frmMain

    Public Sub Dispose() Implements IDisposable.Dispose
        If mMain IsNot Nothing Then mMain.Dispose()
    End Sub

    ''' <summary>
    ''' sGeneral and sMore are passed to StartMain by name. Tests put loose settings elements such
    ''' as SelectTopAircraftRows in sGeneral and a whole DataGridX block in sMore. The form is kept
    ''' in mMain before it is returned so that Dispose can reach it.
    ''' </summary>
    Private Function Start(Optional ByVal sGeneral As String = "", Optional ByVal sMore As String = "") As frmMain
        mMain = StartMain(NewStandIn(), sGeneral:=sGeneral, sMore:=sMore)
        Return mMain
    End Function

    ''' <summary>
    ''' The List button, answering its boxes; returns their texts.
    ''' </summary>
    Private Function List(ByVal frm As frmMain) As List(Of String)
        ' The BoxAnswers scope covers only the click, so Texts holds just the boxes raised while
        ' listing. It is read before the Using block ends; an empty result means listing raised no
        ' box.
        Using boxes As New BoxAnswers()
            ' btnSQLrun_Click is private, so CallPrivate invokes it by name, passing the form as
            ' sender.
            CallPrivate(frm, "btnSQLrun_Click", frm, EventArgs.Empty)
            Return boxes.Texts
        End Using
    End Function

    Private Function ListedModeS(ByVal frm As frmMain) As String
        ' Column 3 holds the Mode-S code. Cells are joined in the grid's current row order, so
        ' callers sort first when order matters; an empty grid gives "".
        Return String.Join(",", frm.DataGridX.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(3).Value)))
    End Function

    ''' <summary>
    ''' Each row gives the filter inputs, the WHERE text expected in txtFilterDisplay and the sorted
    ''' Mode-S codes expected. With Like, "*" becomes "%", and "3" alone still becomes '3%'. Is Null
    ''' uses no value. radRegAnd picks AND or OR: with OR, "3" Like plus G-EUUA lists
    ''' 3946E1,3C6444,4007F1.
    ''' </summary>
    <Theory>
    <InlineData("4007F1", "=", "", "=", True, "", "", "=", " Where Modes = '4007F1' ", "4007F1")>
    <InlineData("4*", "Like", "", "=", True, "", "", "=", " Where Modes Like '4%' ", "4007F1,484161,4CA2D1")>
    <InlineData("", "=", "", "Is Null", True, "", "", "=", " Where Registration Is Null ", "7C1234")>
    <InlineData("3", "Like", "", "Is Not Null", True, "", "", "=", " Where Modes Like '3%'  AND Registration Is Not Null ", "3946E1,3C6444")>
    <InlineData("3", "Like", "G-EUUA", "=", False, "", "", "=", " Where Modes Like '3%'  OR Registration = 'G-EUUA' ", "3946E1,3C6444,4007F1")>
    <InlineData("", "=", "", "=", True, "Country", "France", "=", " Where Country = 'France' ", "3946E1")>
    <InlineData("", "=", "P*", "Like", True, "UserInt1", "40", ">", " Where Registration Like 'P%'  AND UserInt1 > '40' ", "484161")>
    Public Sub ListBuildsTheWhereClauseFromTheFilters(ByVal sModeS As String, ByVal sModeSTest As String,
                                                       ByVal sReg As String, ByVal sRegTest As String, ByVal bRegAnd As Boolean,
                                                       ByVal sOtherCol As String, ByVal sOther As String, ByVal sOtherTest As String,
                                                       ByVal sWhere As String, ByVal sListed As String)
        ' ALL lifts the row cap, so every matching row is listed.
        Dim frm As frmMain = Start("<SelectTopAircraftRows>ALL</SelectTopAircraftRows>")
        frm.txtModeSFilter.Text = sModeS
        frm.cboModesTest.Text = sModeSTest
        frm.txtRegistrationFilter.Text = sReg
        frm.cboRegTest.Text = sRegTest
        frm.radRegAnd.Checked = bRegAnd
        frm.radRegOr.Checked = Not bRegAnd
        ' When no column is named, cboOtherColName keeps the value it had at start.
        If sOtherCol <> "" Then frm.cboOtherColName.Text = sOtherCol
        frm.txtOtherCol.Text = sOther
        frm.cboOtherTest.Text = sOtherTest

        Assert.Empty(List(frm))

        Assert.Equal(sWhere, frm.txtFilterDisplay.Text)
        ' Sorting column 3 ascending makes the compared order independent of the order the query
        ' returned.
        frm.DataGridX.Sort(frm.DataGridX.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
        Assert.Equal(sListed, ListedModeS(frm))
    End Sub

    <Fact>
    Public Sub ListMessagesForNoFilterTooManyNoRowsAndNoDatabase()
        ' Here the cap is 3 and unfiltered listing is not allowed. The first List with empty
        ' filters is refused, the display shows the no-filter marker and the grid stays empty.
        Dim frm As frmMain = Start("<SelectTopAircraftRows>3</SelectTopAircraftRows>")

        Assert.Equal({"Listing Aircraft without a filter is currently Disabled"}, List(frm))
        Assert.Equal("NO FILTERING CREATED!", frm.txtFilterDisplay.Text)
        Assert.Equal(0, frm.DataGridX.RowCount)

        ' Setting the global directly allows unfiltered listing without going through the menu.
        ' The cap then trims the 8 matching rows to 3, and the first row ends up selected.
        gAppVars.bAllowNonFilteredSql = True
        Assert.Equal({"The Query will return the First 3 of the 8 rows found"}, List(frm))
        Assert.Equal(3, frm.DataGridX.RowCount)
        Assert.True(frm.DataGridX.Rows(0).Selected)

        ' No row has this Mode-S code under the default "=" test, so only the no-rows box appears.
        frm.txtModeSFilter.Text = "FFFFFF"
        Assert.Equal({"No rows were returned by this query."}, List(frm))

        ' With no database path, exactly one box is raised; Single fails on any other count.
        gAppVars.sBaseStationDb = ""
        Assert.StartsWith("You must select a BaseStation.sqb", List(frm).Single())
    End Sub

    <Fact>
    Public Sub GridPaintsImageColumnsWithoutImages()
        ' Reading FormattedValue for every cell and drawing the whole grid must not throw. The
        ' test passes by reaching the row-count check.
        Dim frm As frmMain = Start("<AllowNonFilteredSql>YES</AllowNonFilteredSql>")
        List(frm)

        For Each row As DataGridViewRow In frm.DataGridX.Rows
            For Each cell As DataGridViewCell In row.Cells
                Dim formatted As Object = cell.FormattedValue
            Next
        Next
        Using bmp As New Drawing.Bitmap(frm.DataGridX.Width, frm.DataGridX.Height)
            frm.DataGridX.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, bmp.Width, bmp.Height))
        End Using
        Assert.Equal(8, frm.DataGridX.RowCount)
    End Sub

    <Fact>
    Public Sub HeaderClickSortsReversesAndIsSaved()
        Dim frm As frmMain = Start("<AllowNonFilteredSql>YES</AllowNonFilteredSql><SelectTopAircraftRows>2</SelectTopAircraftRows>")
        ' Row index -1 marks the header row. Column 3 is clicked once with the left button.
        Dim click As New DataGridViewCellMouseEventArgs(3, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))

        ' The first click sorts column 3 ascending and saves SortCol and SortAscending at once.
        ' With a cap of 2, the rows listed next are the first two in that order, so the sort
        ' shapes which rows the capped query returns.
        CallPrivate(frm, "DataGridX_ColumnHeaderMouseClick", frm.DataGridX, click)
        List(frm)
        Assert.Equal("3946E1,3C6444", ListedModeS(frm))
        Assert.Contains("<SortCol>3</SortCol>", File.ReadAllText(SettingsFile))
        Assert.Contains("<SortAscending>YES</SortAscending>", File.ReadAllText(SettingsFile))

        ' A second click on the same column reverses the order to descending, and the capped list
        ' becomes the last two codes.
        CallPrivate(frm, "DataGridX_ColumnHeaderMouseClick", frm.DataGridX, click)
        List(frm)
        Assert.Equal("E48BCE,A0B1C2", ListedModeS(frm))
        Assert.Contains("<SortAscending>NO</SortAscending>", File.ReadAllText(SettingsFile))
    End Sub

    <Fact>
    Public Sub NextStartRestoresSortAndColumns()
        ' Col5 "77,0,5" restores column 5 with width 77, hidden, at index 5. SortCol 6 is restored
        ' into iGridXSortCol, and listing sorts by it: the empty value comes first and "United
        ' States" last of the 8 rows.
        Dim frm As frmMain = Start("<AllowNonFilteredSql>YES</AllowNonFilteredSql>",
                                   "<DataGridX><SortCol>6</SortCol><SortAscending>YES</SortAscending><Col5>77,0,5</Col5></DataGridX>")

        Assert.Equal(6, gAppVars.iGridXSortCol)
        Assert.False(frm.DataGridX.Columns(5).Visible)
        ' The context-menu item at the same index mirrors the column's visibility.
        Assert.False(CType(frm.ctx_mnuGX.Items(5), ToolStripMenuItem).Checked)
        Assert.Equal(77, frm.DataGridX.Columns(5).Width)
        Assert.Empty(List(frm))
        Assert.Equal("", CStr(frm.DataGridX.Rows(0).Cells(6).Value))
        Assert.Equal("United States", CStr(frm.DataGridX.Rows(7).Cells(6).Value))
    End Sub

    <Fact>
    Public Sub ColumnChooserStaysOpenThenSavesOrCancels()
        Dim frm As frmMain = Start()
        ' A right click on the grid opens ctx_mnuGX.
        CallPrivate(frm, "DataGridX_MouseClick", frm.DataGridX, New MouseEventArgs(MouseButtons.Right, 1, 20, 20, 0))
        Assert.True(frm.ctx_mnuGX.Visible)

        ' After _ctxGX_97, a Close call still leaves the menu open. Only _ctxGX_99 closes it,
        ' leaving column 3 alone visible, and it saves each column as width,visible,index.
        CallPrivate(frm, "ctxGX_Click", frm._ctxGX_97, EventArgs.Empty)
        frm.ctx_mnuGX.Close()
        Assert.True(frm.ctx_mnuGX.Visible)
        CallPrivate(frm, "ctxGX_Click", frm._ctxGX_99, EventArgs.Empty)
        Assert.False(frm.ctx_mnuGX.Visible)
        Assert.Equal({3}, frm.DataGridX.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Select(Function(c) c.Index))
        Dim xml As String = File.ReadAllText(SettingsFile)
        Assert.Contains("<Col3>100,1,3</Col3>", xml)
        Assert.Contains("<Col4>100,0,4</Col4>", xml)

        ' _ctxGX_98 checks _ctxGX_0. _ctxGX_100 then sets the checks back to the grid's state, so
        ' column 0 stays hidden and only _ctxGX_3 is checked.
        CallPrivate(frm, "ctxGX_Click", frm._ctxGX_98, EventArgs.Empty)
        Assert.True(frm._ctxGX_0.Checked)
        CallPrivate(frm, "ctxGX_Click", frm._ctxGX_100, EventArgs.Empty)
        Assert.False(frm._ctxGX_0.Checked)
        Assert.True(frm._ctxGX_3.Checked)
        Assert.False(frm.DataGridX.Columns(0).Visible)

        ' Resizing a column writes the new width to the settings file straight away, without any
        ' menu action.
        frm.DataGridX.Columns(3).Width = 150
        Assert.Contains("<Col3>150,1,3</Col3>", File.ReadAllText(SettingsFile))
    End Sub

    ''' <summary>
    ''' A setting is read as width,visible,index. "80" fills the missing parts with 1 and 9,
    ''' "wide,2,x" falls back to 100,1,9, and a missing entry gives 100,1,9.
    ''' </summary>
    <Theory>
    <InlineData("150,0,3", 150, 0, 3)>
    <InlineData("80", 80, 1, 9)>
    <InlineData("wide,2,x", 100, 1, 9)>
    <InlineData(Nothing, 100, 1, 9)>
    Public Sub GridSettingIsWidthVisibleAndIndex(ByVal sSetting As String, ByVal lWidth As Long, ByVal iVisible As Integer, ByVal iIndex As Integer)
        ' Globals are reset and gAppVars replaced before the read, so nothing from an earlier test
        ' reaches XMLGridSettings.
        WriteSettings("/data", sMore:=If(sSetting Is Nothing, "", "<DataGridX><Col9>" & sSetting & "</Col9></DataGridX>"))
        ResetGlobals()
        gAppVars = New clsAppSetting
        Dim lColWidth As Long, iColShow As Integer, iColIndex As Integer

        Assert.True(XMLGridSettings("DataGridX", 9, lColWidth, iColShow, iColIndex))
        Assert.Equal({lWidth, iVisible, iIndex}, {lColWidth, iColShow, iColIndex})
        ' A stored entry is left as written, even "wide,2,x". Only a missing entry has its default
        ' written to the file.
        Assert.Contains("<Col9>" & If(sSetting, "100,1,9") & "</Col9>", File.ReadAllText(SettingsFile))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFiltersAndOnRightClickTheGrid()
        Dim frm As frmMain = Start("<AllowNonFilteredSql>YES</AllowNonFilteredSql>")
        List(frm)
        frm.txtModeSFilter.Text = "4*"
        frm.txtRegistrationFilter.Text = "G*"
        frm.cboRegTest.Text = "Like"
        frm.radRegOr.Checked = True

        ' A left click clears the filters and the filter display, resets the registration test to
        ' "=" and AND, and relists; since unfiltered listing is on, all 8 rows come back. A right
        ' click empties the grid instead.
        CallPrivate(frm, "lblClearAll_Click", frm.lblClearAll, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal("", frm.txtModeSFilter.Text & frm.txtRegistrationFilter.Text & frm.txtFilterDisplay.Text)
        Assert.Equal("=", frm.cboRegTest.Text)
        Assert.True(frm.radRegAnd.Checked)
        Assert.Equal(8, frm.DataGridX.RowCount)

        CallPrivate(frm, "lblClearAll_Click", frm.lblClearAll, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
        Assert.Equal(0, frm.DataGridX.RowCount)

        ' Each small label clears one box: lblModeSx the Mode-S filter, lblRegistrationX the
        ' registration filter, and Label1 the other-column value.
        frm.txtModeSFilter.Text = "1" : frm.txtRegistrationFilter.Text = "2" : frm.txtOtherCol.Text = "3"
        CallPrivate(frm, "lblModeSx_Click", frm, EventArgs.Empty)
        Assert.Equal({"", "2", "3"}, {frm.txtModeSFilter.Text, frm.txtRegistrationFilter.Text, frm.txtOtherCol.Text})
        CallPrivate(frm, "lblRegistrationX_Click", frm, EventArgs.Empty)
        CallPrivate(frm, "Label1_Click", frm, EventArgs.Empty)
        Assert.Equal("", frm.txtRegistrationFilter.Text & frm.txtOtherCol.Text)
    End Sub

    <Fact>
    Public Sub SettingsMenuTogglesAndSaves()
        Dim frm As frmMain = Start()
        Using boxes As New BoxAnswers()
            ' mnuS_Click is public, so it is called directly. Each toggle reports that it was
            ' turned On, checks its item and saves YES.
            frm.mnuS_Click(frm._mnuS_1, EventArgs.Empty)
            frm.mnuS_Click(frm._mnuS_2, EventArgs.Empty)
            Assert.Equal({"Default to Reg search in Aircraft list screen, turned On", "Allow Non Filtered Aircraft Listing, turned On"}, boxes.Texts)
        End Using
        Assert.True(frm._mnuS_1.Checked AndAlso frm._mnuS_2.Checked)
        Dim xml As String = File.ReadAllText(SettingsFile)
        Assert.Contains("<DefaultRegSearchAcft>YES</DefaultRegSearchAcft>", xml)
        Assert.Contains("<AllowNonFilteredSql>YES</AllowNonFilteredSql>", xml)
    End Sub

    <Fact>
    Public Sub MaximumRowsTakesOnlyAWholeNumber()
        Dim frm As frmMain = Start()
        ' One text and DialogResult pair answers each prompt. Over five clicks, "" and "many" are
        ' rejected as non-numeric, "1.5" for its decimal point and "-3" as negative, and 25000 is
        ' accepted. The expected menu text uses N0, so it follows the current culture's digit
        ' grouping.
        Using boxes As New BoxAnswers("", DialogResult.OK, "many", DialogResult.OK, "1.5", DialogResult.OK, "-3", DialogResult.OK, "25000", DialogResult.OK)
            For i As Integer = 1 To 5
                frm.mnuS_Click(frm._mnuS_3, EventArgs.Empty)
            Next
            Assert.Equal({"Max number of Aircraft rows was not entered or was not numeric !",
                          "Max number of Aircraft rows was not entered or was not numeric !",
                          "Max number of Aircraft rows must not contain a decimal point !" & vbCr & vbCr & "It can only be an integer value",
                          "Max number of Aircraft rows cannot be negative !",
                          "Max number of Aircraft Rows reset to 25000"}, boxes.Texts)
        End Using
        Assert.Equal(25000L, gAppVars.lSelectTopAircraftRows)
        Assert.Equal("Maximum No of Aircraft Rows is " & 25000.ToString("N0"), frm._mnuS_3.Text)
        Assert.Contains("<SelectTopAircraftRows>25000</SelectTopAircraftRows>", File.ReadAllText(SettingsFile))

        ' Entering 0 makes the cap unlimited, which is saved as ALL.
        Using boxes As New BoxAnswers("0", DialogResult.OK)
            frm.mnuS_Click(frm._mnuS_3, EventArgs.Empty)
        End Using
        Assert.Equal("Maximum No of Aircraft Rows is unlimited", frm._mnuS_3.Text)
        Assert.Contains("<SelectTopAircraftRows>ALL</SelectTopAircraftRows>", File.ReadAllText(SettingsFile))
    End Sub

    <Fact>
    Public Sub HelpMenuShowsAboutAndTheUserGuide()
        Dim frm As frmMain = Start()
        Dim sFolder As String = Path.GetDirectoryName(SettingsFile)
        Dim sGuide As String = Path.Combine(sFolder, "userguide.pdf")
        ' The guide is deleted first, so the first user-guide click reports it missing, while the
        ' About box shows the title set in the constructor.
        File.Delete(sGuide)
        Using boxes As New BoxAnswers()
            frm.mnuH_Click(frm._mnuH_2, EventArgs.Empty)
            frm.mnuH_Click(frm._mnuH_1, EventArgs.Empty)
            Assert.StartsWith("Mode-S Tweaker (v", boxes.Texts(0))
            Assert.Equal("User Guide pdf document is missing!", boxes.Texts(1))
        End Using

        ' With the file present, the click writes Batch.bat in the current folder holding the
        ' quoted guide path, then tries to start it. A Win32Exception from that start is caught so
        ' the file's contents can still be checked; both files are deleted afterwards.
        File.WriteAllText(sGuide, "%PDF-1.4")
        Try
            frm.mnuH_Click(frm._mnuH_1, EventArgs.Empty)
        Catch ex As ComponentModel.Win32Exception
            ' No shell here opens the batch file.
        End Try
        Assert.Equal("""" & sFolder & "\userguide.pdf""", File.ReadAllText("Batch.bat").Trim())
        File.Delete(sGuide)
        File.Delete("Batch.bat")
    End Sub

End Class
