Imports System.Data.SQLite

''' <summary>
''' Holds aircraft records as a DataTable with a fixed column schema, filled from a SQLite query.
''' Next to several data columns it keeps an image column (a flag, tick or cross, or logo) that is
''' set from that column's value as each row is loaded.
''' </summary>
Public Class clsAircraftDtable
    Inherits DataTable

    ''' <summary>
    ''' Clearing and then building the schema means every new instance is ready to load, with
    ''' columns, primary key and default sort already in place.
    ''' </summary>
    Public Sub New()
        Me.Clear()
        fnCreateAircraftTable()
    End Sub    '  Sub New

    ''' <summary>
    ''' Returns True unless adding a column or setting the key throws. In that case it shows a
    ''' message box and returns False, and the schema may be left half built. Reset first drops all
    ''' columns, rows and constraints, so calling this again rebuilds the schema without
    ''' duplicate-column errors.
    ''' </summary>
    Public Function fnCreateAircraftTable() As Boolean
        fnCreateAircraftTable = True

        Try
            ' first remove any vars or cols or rows if they exist
            Me.Reset()
            ' AircraftID is the primary key (set below), so each loaded row needs a distinct,
            ' non-null value here.
            Me.Columns.Add("AircraftID", GetType(System.Int64))
            Me.Columns.Add("FirstCreated", GetType(System.DateTime))
            Me.Columns.Add("LastModified", GetType(System.DateTime))
            ' Columns added without a type default to String, so ModeS, Registration, dates and
            ' similar fields are held as text.
            Me.Columns.Add("ModeS")
            ' Image columns hold System.Drawing.Image objects for display. They are filled during
            ' loading only when the matching logo option is enabled, and stay DBNull otherwise.
            Me.Columns.Add("ModeSFlagImage", GetType(System.Drawing.Image))
            Me.Columns.Add("ModeSCountry")
            Me.Columns.Add("Country")
            Me.Columns.Add("Registration")
            Me.Columns.Add("CurrentRegDate")
            Me.Columns.Add("PreviousID")
            Me.Columns.Add("FirstRegDate")
            Me.Columns.Add("Status")
            Me.Columns.Add("DeRegDate")
            Me.Columns.Add("Manufacturer")
            Me.Columns.Add("ICAOTypeCode")
            Me.Columns.Add("ICAOTypeImage", GetType(System.Drawing.Image))
            Me.Columns.Add("acType")
            Me.Columns.Add("SerialNo")
            Me.Columns.Add("PopularName")
            Me.Columns.Add("GenericName")
            Me.Columns.Add("AircraftClass")
            Me.Columns.Add("Engines")
            Me.Columns.Add("OwnershipStatus")
            Me.Columns.Add("RegisteredOwners")
            Me.Columns.Add("MTOW")
            Me.Columns.Add("TotalHours")
            Me.Columns.Add("YearBuilt")
            Me.Columns.Add("CofACategory")
            Me.Columns.Add("CofAExpiry")
            Me.Columns.Add("UserNotes")
            ' Interested and the UserBool columns are nullable Booleans. Each one is paired with
            ' an image column that is set only when the value is not null.
            Me.Columns.Add("Interested", GetType(System.Boolean))
            Me.Columns.Add("InterestedImage", GetType(System.Drawing.Image))
            Me.Columns.Add("UserTag")
            Me.Columns.Add("InfoURL")
            Me.Columns.Add("PictureURL1")
            Me.Columns.Add("PictureURL2")
            Me.Columns.Add("PictureURL3")
            Me.Columns.Add("UserBool1", GetType(System.Boolean))
            Me.Columns.Add("UserBool1image", GetType(System.Drawing.Image))
            Me.Columns.Add("UserBool2", GetType(System.Boolean))
            Me.Columns.Add("UserBool2image", GetType(System.Drawing.Image))
            Me.Columns.Add("UserBool3", GetType(System.Boolean))
            Me.Columns.Add("UserBool3image", GetType(System.Drawing.Image))
            Me.Columns.Add("UserBool4", GetType(System.Boolean))
            Me.Columns.Add("UserBool4image", GetType(System.Drawing.Image))
            Me.Columns.Add("UserBool5", GetType(System.Boolean))
            Me.Columns.Add("UserBool5image", GetType(System.Drawing.Image))
            Me.Columns.Add("UserString1")
            Me.Columns.Add("UserString2")
            Me.Columns.Add("UserString3")
            Me.Columns.Add("UserString4")
            Me.Columns.Add("UserString5")
            Me.Columns.Add("UserInt1", GetType(System.Int64))
            Me.Columns.Add("UserInt2", GetType(System.Int64))
            Me.Columns.Add("UserInt3", GetType(System.Int64))
            Me.Columns.Add("UserInt4", GetType(System.Int64))
            Me.Columns.Add("UserInt5", GetType(System.Int64))
            Me.Columns.Add("OperatorFlagCode")
            Me.Columns.Add("OperatorImage", GetType(System.Drawing.Image))

            ' With this key, Rows.Add rejects a row whose AircraftID is null or already present.
            ' In fnLoadAircraftTable that exception ends the load through its Catch.
            Me.PrimaryKey = New DataColumn() {Me.Columns("AircraftID")}
            ' The default view sorts by ModeS whatever order the SQL returned, so anything bound
            ' to DefaultView sees rows in ascending ModeS order.
            Me.DefaultView.Sort = "ModeS ASC"        ' no lookup seems to be faster than lookup concats

        Catch ex As Exception
            fnCreateAircraftTable = False
            MessageBox.Show("Error " & ex.Message & " in fnCreateAircraftTable", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function
    ''' <summary>
    ''' Runs the aircraft query, fills a temporary table, then copies each row into this table while
    ''' converting values and attaching images. Returns True on success. On failure it returns False
    ''' and sfnError holds the message; an empty sfnError means success.
    ''' </summary>
    Public Function fnLoadAircraftTable(ByRef sfnError As String, sSQLWhere As String, sSortCol As String, sSortOrder As String) As Boolean
        fnLoadAircraftTable = True
        Dim cmnd As SQLiteCommand = Nothing
        Dim dTable As DataTable
        Dim oRow As DataRow
        Dim newRow As DataRow
        Dim sCmdSQL As String = ""
        Dim sImageFileName As String = ""
        ' The wait cursor is restored in Finally, which also runs when the code leaves through
        ' Exit Try.
        Cursor.Current = Cursors.WaitCursor

        Try
            sfnError = ""
            ' The connection check reports problems only through sfnError. Any non-empty text
            ' stops the load before a query is built.
            subBScheckConnection(sfnError)
            If sfnError <> "" Then fnLoadAircraftTable = False : Exit Try

            ' this column list must match the col list in fnMapModeS
            sCmdSQL = gAppVars.sSBSaircraftAllColsSql
            ' The where text is appended exactly as given, with no space or keyword added, so the
            ' caller must supply both.
            If sSQLWhere <> "" Then sCmdSQL += sSQLWhere
            ' ORDER BY and LIMIT are added only when the row cap is positive. For example, a cap
            ' of 500 with "ModeS" and "DESC" appends " ORDER BY ModeS DESC LIMIT 500". With a cap
            ' of 0, sSortCol and sSortOrder are ignored.
            If gAppVars.lSelectTopAircraftRows > 0 Then sCmdSQL = sCmdSQL & " ORDER BY " & sSortCol & " " & sSortOrder & " LIMIT " & gAppVars.lSelectTopAircraftRows
            cmnd = New SQLiteCommand(sCmdSQL, gAppVars.cnnSBSconn)

            ' The query is filled into an untyped table first, so that each value can be
            ' converted, trimmed or turned into an image as it is copied across.
            dTable = New DataTable
            Using sqlda As New SQLiteDataAdapter(cmnd)
                sqlda.Fill(dTable)
            End Using

            ' Earlier rows are removed only after the query has succeeded. If a later row fails,
            ' the table keeps the rows copied before that point.
            Me.Clear()
            For Each oRow In dTable.Rows
                newRow = Me.NewRow()
                newRow("AircraftID") = oRow("aircraftid")
                newRow("FirstCreated") = oRow("firstcreated")
                newRow("LastModified") = oRow("lastmodified")
                newRow("ModeS") = oRow("ModeS")
                ' MODESFLAG and Country Image
                If gAppVars.bCountryLogosEnabled = True Then
                    ' The flag key is derived from the ModeS value through colCountries, and then
                    ' the image is looked up under that key.
                    sImageFileName = colCountries.CountryFile_UC_NO_EXTENSION(CType(newRow("ModeS"), String))
                    newRow("ModeSFlagImage") = dtImageGridCountry.fn_DT_ImageFromKey(sImageFileName)
                End If
                newRow("ModeSCountry") = oRow("modescountry")
                newRow("Country") = oRow("country")
                newRow("Registration") = oRow("registration")
                If newRow("Registration") <> "" Then newRow("Registration") = Trim(newRow("Registration"))
                newRow("CurrentRegDate") = oRow("currentregdate")
                newRow("PreviousID") = oRow("previousid")
                newRow("FirstRegDate") = oRow("firstregdate")
                newRow("Status") = oRow("status")
                newRow("DeRegDate") = oRow("deregdate")
                newRow("Manufacturer") = oRow("manufacturer")
                newRow("ICAOTypeCode") = oRow("icaotypecode")
                ' ICAO TYPE IMAGE
                If oRow("icaotypecode").ToString <> "" AndAlso gAppVars.bTypesLogosEnabled Then
                    newRow("ICAOTypeImage") = dtImageGridType.fn_DT_ImageFromKey(CType(oRow("icaotypecode"), String))
                End If
                newRow("acType") = oRow("actype")
                newRow("SerialNo") = oRow("serialno")
                newRow("PopularName") = oRow("popularname")
                newRow("GenericName") = oRow("genericname")
                newRow("AircraftClass") = oRow("aircraftclass")
                newRow("Engines") = oRow("engines")
                newRow("OwnershipStatus") = oRow("ownershipstatus")
                newRow("RegisteredOwners") = oRow("registeredowners")
                newRow("MTOW") = oRow("mtow")
                newRow("TotalHours") = oRow("totalhours")
                newRow("YearBuilt") = oRow("yearbuilt")
                newRow("CofACategory") = oRow("cofacategory")
                newRow("CofAExpiry") = oRow("cofaexpiry")
                newRow("UserNotes") = oRow("usernotes")
                ' The empty ToString test covers both DBNull and empty text; either case stores
                ' DBNull and leaves InterestedImage unset. Any other text must convert to Boolean,
                ' otherwise the cast throws and the whole load ends in the Catch.
                If oRow("interested").ToString = "" Then
                    newRow("Interested") = DBNull.Value
                Else
                    newRow("Interested") = CType(oRow("interested"), Boolean)
                    ' The value just stored picks the image: True gives TickGreen and False gives
                    ' CrossRed. Column lookup ignores case here, so "interested" finds
                    ' "Interested".
                    If newRow("interested") = True Then
                        newRow("InterestedImage") = My.Resources.TickGreen
                    Else
                        newRow("InterestedImage") = My.Resources.CrossRed
                    End If
                End If

                newRow("UserTag") = oRow("usertag")
                newRow("InfoURL") = oRow("infourl")
                newRow("PictureURL1") = oRow("pictureurl1")
                newRow("PictureURL2") = oRow("pictureurl2")
                newRow("PictureURL3") = oRow("pictureurl3")
                ' The same null / convert / image pattern is repeated for each of the five
                ' UserBool columns.
                If oRow("userbool1").ToString = "" Then
                    newRow("UserBool1") = DBNull.Value
                Else
                    newRow("UserBool1") = CType(oRow("userbool1"), Boolean)
                    If newRow("UserBool1") = True Then
                        newRow("UserBool1image") = My.Resources.TickGreen
                    Else
                        newRow("UserBool1image") = My.Resources.CrossRed
                    End If
                End If
                If oRow("userbool2").ToString = "" Then
                    newRow("UserBool2") = DBNull.Value
                Else
                    newRow("UserBool2") = CType(oRow("userbool2"), Boolean)
                    If newRow("UserBool2") = True Then
                        newRow("UserBool2image") = My.Resources.TickGreen
                    Else
                        newRow("UserBool2image") = My.Resources.CrossRed
                    End If
                End If
                If oRow("userbool3").ToString = "" Then
                    newRow("UserBool3") = DBNull.Value
                Else
                    newRow("UserBool3") = CType(oRow("userbool3"), Boolean)
                    If newRow("UserBool3") = True Then
                        newRow("UserBool3image") = My.Resources.TickGreen
                    Else
                        newRow("UserBool3image") = My.Resources.CrossRed
                    End If
                End If
                If oRow("userbool4").ToString = "" Then
                    newRow("UserBool4") = DBNull.Value
                Else
                    newRow("UserBool4") = CType(oRow("userbool4"), Boolean)
                    If newRow("UserBool4") = True Then
                        newRow("UserBool4image") = My.Resources.TickGreen
                    Else
                        newRow("UserBool4image") = My.Resources.CrossRed
                    End If
                End If
                If oRow("userbool5").ToString = "" Then
                    newRow("UserBool5") = DBNull.Value
                Else
                    newRow("UserBool5") = CType(oRow("userbool5"), Boolean)
                    If newRow("UserBool5") = True Then
                        newRow("UserBool5image") = My.Resources.TickGreen
                    Else
                        newRow("UserBool5image") = My.Resources.CrossRed
                    End If
                End If
                newRow("UserString1") = oRow("userstring1")
                newRow("UserString2") = oRow("userstring2")
                newRow("UserString3") = oRow("userstring3")
                newRow("UserString4") = oRow("userstring4")
                newRow("UserString5") = oRow("userstring5")

                ' use a pesky try convert here because user fields get so polluted with garbage values
                Dim sChkInt As String = oRow("userint1").ToString
                Dim iChkInt As Long = 0
                If Int64.TryParse(sChkInt, iChkInt) = True Then
                    newRow("UserInt1") = CLng(oRow("userint1").ToString)
                End If
                ' The same screening applies to UserInt2 through UserInt5. Each failed parse
                ' leaves only that column null.
                Dim sChkInt2 As String = oRow("userint2").ToString
                Dim iChkInt2 As Long = 0
                If Int64.TryParse(sChkInt2, iChkInt2) = True Then
                    newRow("UserInt2") = CLng(oRow("userint2").ToString)
                End If
                Dim sChkInt3 As String = oRow("userint3").ToString
                Dim iChkInt3 As Long = 0
                If Int64.TryParse(sChkInt3, iChkInt3) = True Then
                    newRow("UserInt3") = CLng(oRow("userint3").ToString)
                End If
                Dim sChkInt4 As String = oRow("userint4").ToString
                Dim iChkInt4 As Long = 0
                If Int64.TryParse(sChkInt4, iChkInt4) = True Then
                    newRow("UserInt4") = CLng(oRow("userint4").ToString)
                End If
                Dim sChkInt5 As String = oRow("userint5").ToString
                Dim iChkInt5 As Long = 0
                If Int64.TryParse(sChkInt5, iChkInt5) = True Then
                    newRow("UserInt5") = CLng(oRow("userint5").ToString)
                End If

                ' ToString turns DBNull into "", so OperatorFlagCode holds an empty string rather
                ' than DBNull when the source has no code.
                newRow("OperatorFlagCode") = oRow("operatorflagcode").ToString
                ' The operator image is cleared first, so it stays empty when the code is blank or
                ' operator logos are disabled.
                newRow("OperatorImage") = Nothing
                If oRow("operatorflagcode").ToString <> "" AndAlso gAppVars.bOpersLogosEnabled = True Then
                    newRow("OperatorImage") = dtImageGridOper.fn_DT_ImageFromKey(CStr(oRow("operatorflagcode")))
                End If
                ' Adding the row enforces the AircraftID primary key, so a duplicate id throws
                ' here and ends the loop.
                Me.Rows.Add(newRow)
            Next
        Catch ex As Exception
            ' The exception text is returned through sfnError rather than shown, unlike the schema
            ' builder, which displays a message box.
            fnLoadAircraftTable = False
            sfnError = ex.Message & " in fnLoadAircraftTable"
        Finally
            ' The adapter is disposed by its Using block, but the command is created outside it,
            ' so it is disposed here, even after an early exit.
            If cmnd IsNot Nothing Then cmnd.Dispose()
            Cursor.Current = Cursors.Default
        End Try

    End Function  'Function fnLoadAircraftTable()

    ''' <summary>
    ''' Removes only the rows. Columns, primary key and DefaultView sort stay in place, unlike the
    ''' Reset in fnCreateAircraftTable, so a later load can run without rebuilding the schema.
    ''' </summary>
    Public Sub subRemoveAllrows()
        Me.Rows.Clear()
    End Sub      ' SubremoveAllRows

End Class    '  Class clsAircraftDtable
