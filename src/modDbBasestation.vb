Imports System.Data.SQLite

Module modDbBasestation

    ''' <summary>
    ''' Any matching row gives True, so duplicate codes still count as existing. Connection and
    ''' query failures are rethrown rather than returned as False.
    ''' </summary>
    Public Function ModesBSexists(ModeSToCheck As String) As Boolean
        'Returns true if ModeSToCheck exists in the Aircraft table, false if it doesn't

        Dim bReturn As Boolean = False
        Dim sCheckSQL As String
        Dim sBScheckErr As String = ""


        Try
            bReturn = True

            sCheckSQL = "Select AircraftID From Aircraft Where ModeS = @ModeS"

            subBScheckConnection(sBScheckErr)
            If sBScheckErr <> "" Then
                bReturn = False
                Throw New Exception(sBScheckErr)
            End If

            Using SelCmd As New System.Data.SQLite.SQLiteCommand
                SelCmd.Connection = gAppVars.cnnSBSconn
                SelCmd.CommandText = sCheckSQL
                SelCmd.Parameters.AddWithValue("@ModeS", ModeSToCheck)
                ' ExecuteScalar gives Nothing when no row matches.
                Dim selobj As Object = SelCmd.ExecuteScalar
                If selobj IsNot Nothing Then
                    bReturn = True
                Else
                    bReturn = False
                End If
            End Using

        Catch ex As Exception
            bReturn = False
            Throw ex
        Finally
            ModesBSexists = bReturn
        End Try


    End Function


    ''' <summary>
    ''' The connection is held in gAppVars and reused, not opened per call. If the connection string
    ''' cannot be built, sPassbackError is set and the connection is not touched.
    ''' </summary>
    Sub subBScheckConnection(ByRef sPassbackError As String)
        'Checks that there is an open connection to the Basestation DB.
        'creates one if it is needed.

        sPassbackError = ""

        If IsNothing(gAppVars.cnnSBSconn) Then
            If fn_cnnStringsUpdateBaseStation(sPassbackError) Then
                gAppVars.cnnSBSconn = New System.Data.SQLite.SQLiteConnection(gAppVars.cnnSBSrw)
            End If
        End If

        If sPassbackError = "" Then
            If gAppVars.cnnSBSconn.State <> ConnectionState.Open Then
                ' Close first so a connection left in a non-open state is reset before Open.
                gAppVars.cnnSBSconn.Close()
                gAppVars.cnnSBSconn.Open()
            End If
        End If

    End Sub

    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining Or Runtime.CompilerServices.MethodImplOptions.NoOptimization)>
    Public Function fn_cnnStringsUpdateBaseStation(ByRef sfnError As String) As Boolean
        'Passed back string indicates any error condition found
        'Function reads the BaseStation database location from gAppVars
        'bfnError returns true if it has successfully built the connection string
        'the connection string is passed back in the gAppVars string

        Dim cnnString As String
        Dim bfnError As Boolean


        Try

            bfnError = False

            sfnError = ""

            'check gAppVars populated
            If IsNothing(gAppVars) Then
                sfnError = "gAppVars application globals don't exist in fn_cnnStringsUpdateBaseStation."
                GoTo ExitPoint
            End If

            'Check the file folder location has been set up
            If gAppVars.sBaseStationDb = "" Then
                sfnError = "BaseStation.sqb file location is blank" & vbCr & vbCr & "In fn_cnnStringsUpdateBaseStation." & vbCr & vbCr & "Use ""Settings / Reference Files & Folders"" "
                GoTo ExitPoint
            End If

            'Check DB file exists
            If Dir(gAppVars.sBaseStationDb) = "" Then
                sfnError = "BaseStation.sqb file not found!" & vbCr & vbCr & gAppVars.sBaseStationDb & vbCr & vbCr & "In fn_cnnStringsUpdateBaseStation."
                GoTo ExitPoint
            End If

            'clear the database connection if it exists already
            Try

                ' Any existing connection is closed and dropped so the next subBScheckConnection
                ' opens a new one from the new string; errors while closing are ignored.
                If IsNothing(gAppVars.cnnSBSconn) = False Then
                    gAppVars.cnnSBSconn.Close()
                    gAppVars.cnnSBSconn.Dispose()
                End If

            Catch ex As Exception
            Finally
                gAppVars.cnnSBSconn = Nothing  'new connection is held in app global to prevent constant reconnection
            End Try

            bfnError = True
            cnnString = "Data Source=" & gAppVars.sBaseStationDb & "; Version=3;"

            gAppVars.cnnSBSrw = cnnString

ExitPoint:

        Catch ex As Exception
            bfnError = False
            sfnError = ex.Message & " In fn_cnnStringsUpdate"
        Finally

            If bfnError = False Then
                gAppVars.cnnSBSrw = ""

            End If

            fn_cnnStringsUpdateBaseStation = bfnError

        End Try

    End Function

    ''' <summary>
    ''' Each call appends one column. Call it once per column in the same order for every list so
    ''' names and values stay aligned, with bLastColumn True only on the final call.
    ''' </summary>
    Sub ColumnSelect(ByVal sColName As String, _
                     ByVal sTabPrefix As String, _
                     ByVal vColValue As Object, _
                     ByVal bUpdate As Boolean, _
                     ByVal bValues As Boolean, _
                     ByVal sDataType As String, _
                     ByVal bLastColumn As Boolean, _
                     ByRef sCSelColumns As String, _
                     ByRef sCSelValues As String, _
                     ByRef sCSelSelect As String)
        'Formats SQLite select statement information into three components, each terminated with a comma and space

        '**************************************************************
        'N.B. bValues IS USED FOR INSERT query ...as there are no values in a subbquery UPDATE
        '**************************************************************

        ' sCName = Column name
        ' sTabPrefix = Table prefix, " Table." in subquery and " " in main SQL
        ' vColValue = Column value sets must be in exact sequence to match columns
        ' bUpdate = UPDATE if true add the " = " char after the column name
        ' bValues = Adds value onto sCSelValues string if true

        ' sCSelColumns = Column list this can be updated to build a string of columns
        ' sCSelValues = Values in SQL statement format using , to separate b
        ' sCSelSelect = Value entries for Insert or Update or blank for Update subquery

        ' *** NOTE Case statement brackets make them fail ! Don't include them ***

        sCSelColumns = sCSelColumns & sColName & ", "

        ' For UPDATE the values list becomes pairs, for example "Registration = 'G-ABCD', ".
        If bUpdate Then
            sCSelValues = sCSelValues & sColName & " = "
        End If

        ' An sDataType matching none of the constants adds only the column name, plus "col = " for
        ' UPDATE, with no value.
        If sDataType = gAppVars.mcString Then

            sCSelSelect = sCSelSelect & "IfNull(" & sTabPrefix & "." & sColName & ",'') AS " & sColName & ", "

            If bValues Then

                If fnIsNull(vColValue) Then
                    sCSelValues = sCSelValues & "Null, "
                Else
                    ' Single quotes are doubled, so it's becomes 'it''s'.
                    sCSelValues = sCSelValues & "'" & fnQuotes(vColValue) & "', "
                End If
            End If

        ElseIf sDataType = gAppVars.mcInteger Then

            sCSelSelect = sCSelSelect & "IfNull(" & sTabPrefix & "." & sColName & ",'') AS " & sColName & ", "

            If bValues Then

                If fnIsNull(vColValue) Then
                    sCSelValues = sCSelValues & "Null, "
                Else
                    ' Integer and numeric values go in unquoted as their own text, so vColValue
                    ' must already be valid numeric text; blank or whitespace becomes Null.
                    sCSelValues = sCSelValues & vColValue & ", "
                End If
            End If

        ElseIf sDataType = gAppVars.mcNumeric Then

            sCSelSelect = sCSelSelect & "IfNull(" & sTabPrefix & "." & sColName & ",'') AS " & sColName & ", "

            If bValues Then

                If fnIsNull(vColValue) Then
                    sCSelValues = sCSelValues & "Null, "
                Else
                    sCSelValues = sCSelValues & vColValue & ", "
                End If
            End If

        ElseIf sDataType = gAppVars.mcBoolean Then

            ' abs turns a stored -1 true into 1, and IfNull turns NULL into 0.
            sCSelSelect = sCSelSelect & "abs(IfNull(" & sTabPrefix & "." & sColName & ",0)) AS " & sColName & ", "

            If bValues Then

                If fnIsNull(vColValue) Then
                    sCSelValues = sCSelValues & "Null, "
                Else
                    ' A value equal to True writes 1; anything else writes 0.
                    sCSelValues = sCSelValues & IIf(vColValue = True, "1", "0") & ", "
                End If
            End If


        ElseIf sDataType = gAppVars.mcDate Then

            ' Dates are read back as dd/mm/YYYY text but written in the yyyy-MM-dd form from
            ' fnSQLiteTime2.
            sCSelSelect = sCSelSelect & "IfNull(strftime('%d/%m/%Y %H:%M:%f'," & sTabPrefix & "." & sColName & "),'') AS " & sColName & ", "

            If bValues Then

                If fnIsNull(vColValue) Then
                    sCSelValues = sCSelValues & "Null, "
                Else
                    sCSelValues = sCSelValues & "'" & fnSQLiteTime2(vColValue) & "', "
                End If
            End If

        End If

        ' The trailing ", " becomes one space on the last column. Math.Max keeps Substring valid
        ' when a list is shorter than two characters, such as an empty values list when bValues is
        ' False.
        If bLastColumn Then
            'remove the last comma and add a single space instead
            If sCSelValues.Substring(Math.Max(0, sCSelValues.Length - 2)) = ", " Then
                sCSelValues = sCSelValues.Substring(0, sCSelValues.Length - 2) & " "
            End If

            If sCSelColumns.Substring(Math.Max(0, sCSelColumns.Length - 2)) = ", " Then
                sCSelColumns = sCSelColumns.Substring(0, sCSelColumns.Length - 2) & " "
            End If

            If sCSelSelect.Substring(Math.Max(0, sCSelSelect.Length - 2)) = ", " Then
                sCSelSelect = sCSelSelect.Substring(0, sCSelSelect.Length - 2) & " "
            End If
        End If


    End Sub


    ''' <summary>
    ''' The query ends with a space after FROM Aircraft so callers can append a WHERE clause
    ''' directly, as getSBSaircraftRow does. On failure the global is emptied and False returned.
    ''' </summary>
    Function setAircraftAllColsSql() As Boolean
        'This stores a basic select * from aircraft query as sSBSaircraftAllColsSql global string
        'so that it can be used to populate datatables quickly

        'N.B. A select * FROM Aircraft query is too large for sqlite to process at one go.


        Dim bReturn As Boolean = False
        Dim sAircraftAllColsSql As String


        Try

            bReturn = True

            sAircraftAllColsSql = "Select "
            ' Null text columns come back as ''. Flag columns come back as '' when null, otherwise
            ' as abs of the value. The userint columns are cast to TEXT so '' and numbers share
            ' one type. Column type is read as actype.
            sAircraftAllColsSql = sAircraftAllColsSql & " aircraftid, firstcreated, lastmodified, modes, ifnull(modescountry,'') as modescountry, ifnull(country,'') as country, ifnull(registration,'') as registration, ifnull(currentregdate,'') as currentregdate, ifnull(previousid,'') as previousid, ifnull(firstregdate,'') as firstregdate, ifnull(status,'') as status, ifnull(deregdate,'') as deregdate, ifnull(manufacturer,'') as manufacturer, ifnull(icaotypecode,'') as icaotypecode, ifnull(type,'') as actype, ifnull(SerialNo,'') as serialno, ifnull(popularname,'') as popularname, ifnull(genericname,'') as genericname, ifnull(aircraftclass,'') as aircraftclass, ifnull(engines,'') as engines, ifnull(ownershipstatus,'') as ownershipstatus, ifnull(registeredowners,'') as registeredowners, ifnull(mtow,'') as mtow, ifnull(totalhours,'') as totalhours, ifnull(yearbuilt,'') as yearbuilt, ifnull(cofacategory,'') as cofacategory, ifnull(cofaexpiry,'') as cofaexpiry, ifnull(usernotes,'') as usernotes, case when interested Is Null then '' else abs(interested) end as interested, ifnull(usertag,'') as usertag, ifnull(infourl,'') as infourl, ifnull(pictureurl1,'') as pictureurl1, ifnull(pictureurl2,'') as pictureurl2, ifnull(pictureurl3,'') as pictureurl3, case when userbool1 Is Null then '' else abs(userbool1) end as userbool1, case when userbool2 Is Null then '' else abs(userbool2) end as userbool2, case when userbool3 Is Null then '' else abs(userbool3) end as userbool3, case when userbool4 Is Null then '' else abs(userbool4) end as userbool4, case when userbool5 Is Null then '' else abs(userbool5) end as userbool5, ifnull(userstring1,'') as userstring1, ifnull(userstring2,'') as userstring2, ifnull(userstring3,'') as userstring3, ifnull(userstring4,'') as userstring4, ifnull(userstring5,'') as userstring5, cast(ifnull(userint1,'') as TEXT) as userint1, cast(ifnull(userint2,'') as TEXT) as userint2, cast(ifnull(userint3,'') as TEXT) as userint3, cast(ifnull(userint4,'') as TEXT) as userint4, cast(ifnull(userint5,'') as TEXT) as userint5, ifnull(operatorflagcode,'') as operatorflagcode"
            ' The three image-text columns repeat source columns under their own names, and
            ' countriesdatcountry is always ''.
            sAircraftAllColsSql = sAircraftAllColsSql & ", ifnull(ModeSCountry,'') as countryimagetext, ifnull(operatorflagcode,'') as operatorimagetext, ifnull(icaotypecode,'') as typeimagetext"
            sAircraftAllColsSql = sAircraftAllColsSql & ", '' as countriesdatcountry"
            sAircraftAllColsSql = sAircraftAllColsSql & "  FROM Aircraft "

            gAppVars.sSBSaircraftAllColsSql = sAircraftAllColsSql


        Catch ex As Exception
            bReturn = False
        Finally

            If bReturn = False Then
                gAppVars.sSBSaircraftAllColsSql = ""
            End If
            setAircraftAllColsSql = bReturn
        End Try

    End Function


    ''' <summary>
    ''' -99 covers both a connection failure and any exception, which is not rethrown; otherwise the
    ''' ExecuteNonQuery count is returned.
    ''' </summary>
    Function SqlBScommonAction(ByVal sqlToRun As String) As Integer
        'This Subroutine is used to carry out all insert, delete, update and DDL functions for SQLite
        ' It returns the ExecuteNonQuery result or -99 if it fails
        'Function ExecuteNonQuery used for insert, delete, update and DDL

        Dim intReturn As Integer = 0        'returns the execute n_q result
        Dim sfnError As String = ""
        ' Set intReturn to -99 at catch TRY / CATCH events

        Try

            subBScheckConnection(sfnError)
            If sfnError = "" Then
                Using cmd As New System.Data.SQLite.SQLiteCommand
                    cmd.Connection = gAppVars.cnnSBSconn
                    cmd.CommandText = sqlToRun
                    intReturn = cmd.ExecuteNonQuery        ' use execute non-query or dataReader -dataReader for select querys
                End Using
            Else
                intReturn = -99
            End If

        Catch ex As Exception
            intReturn = -99
        Finally
            SqlBScommonAction = intReturn
        End Try

    End Function

    Function fnBSgetDataValue(ByVal sSQL As String, ByRef sSQLresultVal As String) As Boolean
        'Generic function to get a single value as a string

        Dim bfnReturn As Boolean

        Dim sfnError As String = ""

        Try

            bfnReturn = True

            subBScheckConnection(sfnError)

            Using command As SQLiteCommand = New SQLiteCommand(sSQL, gAppVars.cnnSBSconn)

                ' SingleRow reads at most one row. With no row, sSQLresultVal keeps the caller's value
                ' and the function still returns True.
                Using reader As SQLiteDataReader = command.ExecuteReader(CommandBehavior.SingleRow)

                    While reader.Read
                        ' A NULL value cannot convert to String, so it ends in the Catch with "" and
                        ' False, after the reader and command are closed.
                        sSQLresultVal = reader.Item(0)
                    End While

                End Using
            End Using

        Catch ex As Exception
            sSQLresultVal = ""
            bfnReturn = False
        Finally
            fnBSgetDataValue = bfnReturn

        End Try

    End Function

    Public Function BStableColumnExists(sCheckTable As String, sCheckColumn As String) As Boolean
        'Function checks row by row to see if the sCheckColumn exists
        'returns result as bollean

        Dim sPragmaTableInfoSQL As String

        Dim bReturn As Boolean = False

        Dim sCheckTabFn As String
        Dim sCheckColFn As String

        Dim sfnErr As String = ""


        Try

            sCheckTabFn = Trim(sCheckTable)
            If Trim(sCheckTabFn) = "" Then
                'Table check is blank
                bReturn = False
                GoTo ExitPoint
            End If

            ' Both sides are upper-cased so the column match ignores case.
            sCheckColFn = UCase(Trim(sCheckColumn))
            If Trim(sCheckColFn) = "" Then
                'Column check is blank
                bReturn = False
                GoTo ExitPoint
            End If

            ' The table name is quoted as an identifier with inner double quotes doubled, so
            ' my"tab becomes "my""tab". An unknown table returns no rows and so False.
            sPragmaTableInfoSQL = "pragma table_info(""" & Replace(sCheckTabFn, """", """""") & """)"

            subBScheckConnection(sfnErr)
            If sfnErr <> "" Then
                bReturn = False
                GoTo ExitPoint
            End If

            Dim command As SQLiteCommand = New SQLiteCommand(sPragmaTableInfoSQL, gAppVars.cnnSBSconn)

            Dim reader As SQLiteDataReader = command.ExecuteReader()

            While reader.Read
                If UCase(reader.Item("name").ToString) = sCheckColFn Then
                    bReturn = True
                    Exit While
                End If
            End While

            reader.Close()

ExitPoint:

        Catch ex As Exception

            bReturn = False

            ' Errors here are shown in a message box rather than passed back.
            MessageBox.Show(ex.Message & " in Function BStableColumnExists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            BStableColumnExists = bReturn

        End Try

    End Function

    ''' <summary>
    ''' setAircraftAllColsSql must have run first; with an empty query string the command fails and
    ''' an empty row is returned with False.
    ''' </summary>
    Function getSBSaircraftRow(ByRef acftdatarow As clsAircraftAllColsRow, ByVal sbsModeS As String, ByRef sfnError As String) As Boolean
        'Inputs a modes code and returns an aircraft table row object for it
        'or empty row classs if the record is not found

        Dim aircmd As SQLiteCommand = Nothing     'SBS connection

        Dim aircraftSQL As String     'Aircraft select query for the selected Mode

        Dim rowTemp As New clsAircraftAllColsRow

        Dim bfnReturn As Boolean

        Try

            bfnReturn = True

            sfnError = ""

            aircraftSQL = gAppVars.sSBSaircraftAllColsSql

            aircraftSQL = aircraftSQL & "WHERE modes = @modes"

            subBScheckConnection(sfnError)
            If sfnError <> "" Then
                bfnReturn = False
                GoTo ExitPoint
            End If

            ' ModeS is set before the query, so a code with no record still returns True with a
            ' row holding only that ModeS.
            rowTemp.ModeS = sbsModeS

            aircmd = New SQLiteCommand(aircraftSQL, gAppVars.cnnSBSconn)
            aircmd.Parameters.AddWithValue("@modes", sbsModeS)

            Dim reader As SQLiteDataReader = aircmd.ExecuteReader(CommandBehavior.SingleRow)

            While reader.Read

                rowTemp.AircraftID = CLng(((reader.Item("aircraftid")).ToString))
                rowTemp.FirstCreated = CDate(((reader.Item("firstcreated")).ToString))
                rowTemp.LastModified = CDate(((reader.Item("lastmodified")).ToString))

                rowTemp.ModeSCountry = ((reader.Item("modescountry")).ToString)

                rowTemp.Country = ((reader.Item("country")).ToString)
                rowTemp.Registration = ((reader.Item("registration")).ToString)
                If rowTemp.Registration <> "" Then rowTemp.Registration = Trim(rowTemp.Registration)
                rowTemp.CurrentRegDate = ((reader.Item("currentregdate")).ToString)
                rowTemp.PreviousID = ((reader.Item("previousid")).ToString)
                rowTemp.FirstRegDate = ((reader.Item("firstregdate")).ToString)
                rowTemp.Status = ((reader.Item("status")).ToString)
                rowTemp.DeRegDate = ((reader.Item("deregdate")).ToString)
                rowTemp.Manufacturer = ((reader.Item("manufacturer")).ToString)
                rowTemp.ICAOTypeCode = ((reader.Item("icaotypecode")).ToString)
                rowTemp.acType = ((reader.Item("actype")).ToString)
                rowTemp.SerialNo = ((reader.Item("serialno")).ToString)
                rowTemp.PopularName = ((reader.Item("popularname")).ToString)
                rowTemp.GenericName = ((reader.Item("genericname")).ToString)
                rowTemp.AircraftClass = ((reader.Item("aircraftclass")).ToString)
                rowTemp.Engines = ((reader.Item("engines")).ToString)
                rowTemp.OwnershipStatus = ((reader.Item("ownershipstatus")).ToString)
                rowTemp.RegisteredOwners = ((reader.Item("registeredowners")).ToString)
                rowTemp.MTOW = ((reader.Item("mtow")).ToString)
                rowTemp.TotalHours = ((reader.Item("totalhours")).ToString)
                rowTemp.YearBuilt = ((reader.Item("yearbuilt")).ToString)
                rowTemp.CofACategory = ((reader.Item("cofacategory")).ToString)
                rowTemp.CofAExpiry = ((reader.Item("cofaexpiry")).ToString)
                rowTemp.UserNotes = ((reader.Item("usernotes")).ToString)

                ' Only the text "0" reads as False; a null flag arrives as '' and reads as True.
                rowTemp.Interested = IIf(((reader.Item("interested")).ToString) = "0", False, True)

                rowTemp.UserTag = ((reader.Item("usertag")).ToString)
                rowTemp.InfoURL = ((reader.Item("infourl")).ToString)
                rowTemp.PictureURL1 = ((reader.Item("pictureurl1")).ToString)
                rowTemp.PictureURL2 = ((reader.Item("pictureurl2")).ToString)
                rowTemp.PictureURL3 = ((reader.Item("pictureurl3")).ToString)

                rowTemp.UserBool1 = IIf(((reader.Item("userbool1")).ToString) = "0", False, True)
                rowTemp.UserBool2 = IIf(((reader.Item("userbool2")).ToString) = "0", False, True)
                rowTemp.UserBool3 = IIf(((reader.Item("userbool3")).ToString) = "0", False, True)
                rowTemp.UserBool4 = IIf(((reader.Item("userbool4")).ToString) = "0", False, True)
                rowTemp.UserBool5 = IIf(((reader.Item("userbool5")).ToString) = "0", False, True)

                rowTemp.UserString1 = ((reader.Item("userstring1")).ToString)
                rowTemp.UserString2 = ((reader.Item("userstring2")).ToString)
                rowTemp.UserString3 = ((reader.Item("userstring3")).ToString)
                rowTemp.UserString4 = ((reader.Item("userstring4")).ToString)
                rowTemp.UserString5 = ((reader.Item("userstring5")).ToString)

                Dim userint1str As String = ((reader.Item("userint1")).ToString)
                Dim userint1val As Integer = 0
                ' A null arrives as '' and fails TryParse, leaving the property Nothing; "0"
                ' parses and stays 0, distinct from null.
                If Int32.TryParse(userint1str, userint1val) = False Then
                    'data is null or something else
                    rowTemp.UserInt1 = Nothing
                Else
                    'data is an integer - but could still return as 0 so that has to be checked
                    rowTemp.UserInt1 = CInt(((reader.Item("userint1")).ToString))
                End If


                Dim userint2str As String = ((reader.Item("userint2")).ToString)
                Dim userint2val As Integer = 0
                If Int32.TryParse(userint2str, userint2val) = False Then
                    'data is null or something else
                    rowTemp.UserInt2 = Nothing
                Else
                    'data is an integer - but could still return as 0 so that has to be checked
                    rowTemp.UserInt2 = CInt(((reader.Item("userint2")).ToString))
                End If

                Dim userint3str As String = ((reader.Item("userint3")).ToString)
                Dim userint3val As Integer = 0
                If Int32.TryParse(userint3str, userint3val) = False Then
                    'data is null or something else
                    rowTemp.UserInt3 = Nothing
                Else
                    'data is an integer - but could still return as 0 so that has to be checked
                    rowTemp.UserInt3 = CInt(((reader.Item("userint3")).ToString))
                End If

                Dim userint4str As String = ((reader.Item("userint4")).ToString)
                Dim userint4val As Integer = 0
                If Int32.TryParse(userint4str, userint4val) = False Then
                    'data is null or something else
                    rowTemp.UserInt4 = Nothing
                Else
                    'data is an integer - but could still return as 0 so that has to be checked
                    rowTemp.UserInt4 = CInt(((reader.Item("userint4")).ToString))
                End If

                Dim userint5str As String = ((reader.Item("userint5")).ToString)
                Dim userint5val As Integer = 0
                If Int32.TryParse(userint5str, userint5val) = False Then
                    'data is null or something else
                    rowTemp.UserInt5 = Nothing
                Else
                    'data is an integer - but could still return as 0 so that has to be checked
                    rowTemp.UserInt5 = CInt(((reader.Item("userint5")).ToString))
                End If


                rowTemp.OperatorFlagCode = ((reader.Item("operatorflagcode")).ToString)
                rowTemp.CountryImageText = ((reader.Item("countryimagetext")).ToString)
                rowTemp.OperatorImageText = ((reader.Item("operatorimagetext")).ToString)
                rowTemp.TypeImageText = ((reader.Item("typeimagetext")).ToString)

            End While

            reader.Close()

            acftdatarow = rowTemp

ExitPoint:

        Catch ex As Exception

            bfnReturn = False
            sfnError = "Error " & ex.Message & " in function getSBSaircraftRow"

        Finally
            If aircmd IsNot Nothing Then aircmd.Dispose()

            ' On failure the caller gets a fresh empty row without the ModeS set earlier.
            If bfnReturn = False Then
                acftdatarow = New clsAircraftAllColsRow
            End If

            getSBSaircraftRow = bfnReturn

        End Try


    End Function


End Module
