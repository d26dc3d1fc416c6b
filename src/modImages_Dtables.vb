''' <summary>
''' Looks up country, operator and aircraft-type pictures in three image grids and in the
''' colCountries lookup, each lookup gated by its own gAppVars enable flag. Keys are cleaned before
''' lookup by removing ".BMP" and, for operator and type keys, upper-casing. fn_DT_ImagesAircraft
''' runs the country, operator and type lookups in turn and writes the pictures into a lookup row,
''' and also into an all-columns row when asked. fn_DT_ImageCountriesDat reads colCountries, which
''' fnLoadCountries builds, so loading countries comes first. Exceptions are logged through
''' subLogError and turned into False or Nothing, not rethrown.
''' </summary>
Module modImages_Dtables
    'Country functions
    Public Function fn_DT_LogoExistsType(ByVal sIcaoType As String) As Boolean
        Try
            ' A disabled feature answers False without touching the grid, so no lookup cost is
            ' paid.
            If gAppVars.bTypesLogosEnabled = False Then Return False
            ' Upper-casing before Replace matters because Replace matches case exactly by default;
            ' "a320.bmp" becomes "A320.BMP" and then the key "A320".
            Dim sType As String = UCase(sIcaoType)
            ' Every ".BMP" in the text is removed, not only a trailing one.
            sType = Replace(sType, ".BMP", "")
            Return dtImageGridType.fn_DT_ImageExists(sType)
        Catch ex As Exception
            ' Assigning the function name sets the value returned once the Catch block ends.
            fn_DT_LogoExistsType = False
            subLogError("Error " & ex.Message & " in fnLogoExistsType", True, True)
        End Try
    End Function

    Public Function fn_DT_LogoExistsOper(ByVal sOperator As String) As Boolean
        Try
            If gAppVars.bOpersLogosEnabled = False Then Return False
            Dim sOperatorImage As String = UCase(sOperator)
            sOperatorImage = Replace(sOperatorImage, ".BMP", "")
            Return dtImageGridOper.fn_DT_ImageExists(sOperatorImage)
        Catch ex As Exception
            fn_DT_LogoExistsOper = False
            subLogError("Error " & ex.Message & " in fn_DT_LogoExistsOper", True, True)
        End Try
    End Function

    Public Function fn_DT_LogoExistsCountry(ByVal sCountry As String, ByRef iFoundImage As Image) As Boolean
        ' The result is held in fn_result and assigned to the function name in Finally, so every
        ' path, including the Catch, returns the last value set.
        Dim fn_result As Boolean = False
        Try
            fn_result = False
            iFoundImage = Nothing
            If gAppVars.bCountryLogosEnabled = False Then
                fn_result = False
                iFoundImage = Nothing
            Else
                ' Country keys are trimmed but not upper-cased here, so only an upper-case ".BMP"
                ' is removed on this first pass.
                Dim sCountryImage As String = sCountry.Trim()
                sCountryImage = Replace(sCountryImage, ".BMP", "")
                If sCountryImage = "" Then
                    fn_result = False
                    iFoundImage = Nothing
                Else
                    ' The first attempt uses the key as given; the grid returns the image through
                    ' iFoundImage when it finds it.
                    fn_result = dtImageGridCountry.fn_DT_ImageKeyCheckAndGet(sCountryImage, iFoundImage)
                    If fn_result = False Then
                        ' InStr is 1-based, so "> 1" cuts at the first underscore only when at
                        ' least one character precedes it; "United States_Old" becomes "United
                        ' States", while "_X" is left whole.
                        If InStr(sCountryImage, "_") > 1 Then
                            sCountryImage = Left(sCountryImage, InStr(sCountryImage, "_") - 1)
                        End If
                        ' The second attempt normalises to upper case with underscores, so "United
                        ' States" is retried as "UNITED_STATES".
                        sCountryImage = UCase(Replace(sCountryImage, " ", "_"))
                        fn_result = dtImageGridCountry.fn_DT_ImageKeyCheckAndGet(sCountryImage, iFoundImage)
                    End If
                End If
            End If
        Catch ex As Exception
            fn_result = False
            iFoundImage = Nothing
            subLogError("Error " & ex.Message & " in fn_DT_LogoExistsCountry", True, True)
        Finally
            fn_DT_LogoExistsCountry = fn_result
        End Try
    End Function

    Public Function fn_DT_ImagesAircraft(ByRef acftdatarow As clsLookupRow, Optional ByVal bAll As Boolean = False,
                              Optional ByRef acftdatarowall As clsAircraftAllColsRow = Nothing) As Boolean
        Dim fn_result As Boolean = False
        Dim imgImageFromTable As Image = Nothing
        Dim bImageFound As Boolean = False
        Dim sCountriesDatName As String = ""

        Try
            ' IIf is an ordinary function that evaluates both branches, so acftdatarowall.ModeS is
            ' read even when bAll is False; creating a blank row here stops that read from
            ' throwing, and because the parameter is ByRef the caller's Nothing variable receives
            ' the new row.
            If acftdatarowall Is Nothing Then acftdatarowall = New clsAircraftAllColsRow

            ' Check for a country Image from Countries.dat
            imgImageFromTable = fn_DT_ImageCountriesDat(IIf(
                bAll = True, acftdatarowall.ModeS, acftdatarow.ModeS), sCountriesDatName, bImageFound)
            ' The same image fills both CountriesDatPic and CountryImagePic, so the two picture
            ' fields agree after this call.
            acftdatarow.CountriesDatCountry = sCountriesDatName
            acftdatarow.CountriesDatPic = imgImageFromTable
            acftdatarow.CountryImagePic = imgImageFromTable

            ' Operator image from the OperatorImageText
            imgImageFromTable = fn_DT_ImageOperator(IIf(bAll = True,
                                                        acftdatarowall.OperatorImageText,
                                                        acftdatarow.OperatorImageText), "", "")
            ' The operator lookup is given empty callsign and registration arguments; only the
            ' image text decides the result.
            acftdatarow.OperatorImagePic = imgImageFromTable

            ' Aircraft Type image from the TypeImageText
            imgImageFromTable = fn_DT_ImageType(IIf(bAll = True,
                                                    acftdatarowall.TypeImageText,
                                                    acftdatarow.TypeImageText))
            acftdatarow.TypeImagePic = imgImageFromTable

            ' When bAll is set the results were computed from the all-columns row's keys but
            ' stored in acftdatarow, so they are copied back to keep both rows showing the same
            ' pictures.
            If bAll = True Then
                acftdatarowall.CountriesDatCountry = acftdatarow.CountriesDatCountry
                acftdatarowall.CountriesDatPic = acftdatarow.CountriesDatPic
                acftdatarowall.CountryImagePic = acftdatarow.CountryImagePic
                acftdatarowall.OperatorImagePic = acftdatarow.OperatorImagePic
                acftdatarowall.TypeImagePic = acftdatarow.TypeImagePic
            End If

            ' True only means no exception occurred; any of the pictures may still be Nothing.
            fn_result = True

        Catch ex As Exception
            fn_result = False
            subLogError("Error " & ex.Message & " in fn_DT_ImagesAircraft", True, True)
        Finally
            fn_DT_ImagesAircraft = fn_result
        End Try
    End Function

    Public Function fn_DT_ImageCountriesDat(ByVal sModesHex As String,
    ByRef sCountriesDatName As String, ByRef bImageFound As Boolean) As Image
        Dim fn_result As Image = Nothing
        Dim sGetFullname As String = ""
        Dim lPicId As Long = 0
        Dim sNickname As String = ""

        Try
            ' Outputs are cleared first, so a disabled feature returns an empty name, bImageFound
            ' False and a Nothing image.
            sCountriesDatName = ""
            bImageFound = False

            ' Check if Countries feature available/enabled
            If gAppVars.bCountryLogosEnabled = True Then
                ' An empty Mode S code skips the lookup, leaving the name empty and the image
                ' Nothing, which the check below turns into the NOT_ALLOCATED image.
                If sModesHex <> "" Then
                    ' The lookup fills name, full name, picture id, nickname and image by
                    ' reference; only the name and image are used here.
                    colCountries.CountryDatNameFileAndPic(sModesHex,
                                                          sCountriesDatName, sGetFullname, lPicId, sNickname, fn_result)
                End If
                ' Double Check if Countries feature available/enabled
                If gAppVars.bCountryLogosEnabled = True Then
                    ' A missing name or a missing image both fall back to the NOT_ALLOCATED grid
                    ' image, so an enabled feature normally yields some picture.
                    If sCountriesDatName = "" OrElse fn_result Is Nothing Then
                        bImageFound = False
                        fn_result = dtImageGridCountry.fn_DT_ImageFromKey("NOT_ALLOCATED")
                    End If
                Else
                    bImageFound = False
                    fn_result = Nothing
                End If
            End If
        Catch ex As Exception
            bImageFound = False
            ' Errors also yield the NOT_ALLOCATED image rather than Nothing.
            fn_result = dtImageGridCountry.fn_DT_ImageFromKey("NOT_ALLOCATED")
            subLogError("Error " & ex.Message & " in fn_DT_ImageCountriesDat", True, True)
        Finally
            fn_DT_ImageCountriesDat = fn_result
        End Try
    End Function

    Public Function fn_DT_ImageCountryOnly(ByVal sCountry As String, ByRef bImageFound As Boolean) As Image
        Dim fn_result As Image = Nothing

        Try
            bImageFound = False
            ' Check if Countries feature available/enabled
            If gAppVars.bCountryLogosEnabled = False Then
                bImageFound = False
                fn_result = Nothing
            Else
                Dim sCountryImage As String = sCountry.Trim()
                sCountryImage = Replace(sCountryImage, ".BMP", "")
                ' An empty key returns the QuestionMark resource, while a disabled feature returns
                ' Nothing, so callers can tell the two cases apart.
                If sCountryImage = "" Then
                    bImageFound = False
                    fn_result = My.Resources.QuestionMark
                Else
                    ' bImageFound comes straight from the grid lookup, which also fills fn_result
                    ' by reference.
                    bImageFound = dtImageGridCountry.fn_DT_ImageKeyCheckAndGet(sCountryImage, fn_result)
                    If bImageFound = False Then
                        fn_result = My.Resources.QuestionMark
                    End If
                End If
            End If
        Catch ex As Exception
            bImageFound = False
            fn_result = Nothing
            subLogError("Error " & ex.Message & " in fn_DT_ImageCountryOnly", True, True)
        Finally
            fn_DT_ImageCountryOnly = fn_result
        End Try
    End Function

    Public Function fn_DT_ImageCountryAll(ByVal sCountry As String, ByRef bImageFound As Boolean) As Image
        Dim fn_result As Image = Nothing

        Try
            bImageFound = False
            ' Check if Countries feature available/enabled
            If gAppVars.bCountryLogosEnabled = True Then
                Dim sCountryImage As String = sCountry.Trim()
                sCountryImage = Replace(sCountryImage, ".BMP", "")
                If sCountryImage = "" Then
                    bImageFound = False
                    fn_result = My.Resources.QuestionMark
                Else
                    ' Same lookup as fn_DT_ImageCountryOnly, with the enabled check written the
                    ' other way round; a miss likewise gives the QuestionMark image.
                    bImageFound = dtImageGridCountry.fn_DT_ImageKeyCheckAndGet(sCountryImage, fn_result)
                    If bImageFound = False Then
                        fn_result = My.Resources.QuestionMark
                    End If
                End If
            Else
                bImageFound = False
                fn_result = Nothing
            End If
        Catch ex As Exception
            bImageFound = False
            fn_result = Nothing
            subLogError("Error " & ex.Message & " in fn_DT_ImageCountryAll", True, True)
        Finally
            fn_DT_ImageCountryAll = fn_result
        End Try
    End Function

    Public Function fn_DT_ImageOperator(ByVal sOperatorImageText As String, ByVal sCallsign As String, ByVal sReggie As String) As Image
        Dim fn_result As Image = Nothing
        Dim sOperatorImage As String = ""

        Try
            If gAppVars.bOpersLogosEnabled = True Then
                ' Only the operator image text is used to build the key; sCallsign and sReggie
                ' take no part in the lookup.
                sOperatorImage = UCase(sOperatorImageText)
                sOperatorImage = Replace(sOperatorImage, ".BMP", "")
                ' An empty key gives Nothing; otherwise the grid fills fn_result by reference and
                ' its Boolean answer is not acted on, so a miss returns whatever the lookup left
                ' in fn_result.
                If sOperatorImage = "" Then
                    fn_result = Nothing
                ElseIf dtImageGridOper.fn_DT_ImageKeyCheckAndGet(sOperatorImage, fn_result) = True Then
                End If
            Else
                fn_result = Nothing
            End If
        Catch ex As Exception
            fn_result = Nothing
            subLogError("Error " & ex.Message & " in fn_DT_ImageOperator", True, True)
        Finally
            fn_DT_ImageOperator = fn_result
        End Try
    End Function

    Public Function fn_DT_ImageType(ByVal sTypeImageText As String) As Image
        Dim fn_result As Image = Nothing

        Try
            If gAppVars.bTypesLogosEnabled = True Then
                Dim sTypeImage As String = UCase(sTypeImageText)
                sTypeImage = Replace(sTypeImage, ".BMP", "")
                ' Same rule as the operator lookup: empty key gives Nothing, and there is no
                ' fallback picture for a type that is not in the grid.
                If sTypeImage = "" Then
                    fn_result = Nothing
                ElseIf dtImageGridType.fn_DT_ImageKeyCheckAndGet(sTypeImage, fn_result) = True Then
                End If
            Else
                fn_result = Nothing
            End If
        Catch ex As Exception
            fn_result = Nothing
            subLogError("Error " & ex.Message & " in fn_DT_ImageType", True, True)
        Finally
            fn_DT_ImageType = fn_result
        End Try
    End Function

    Public Function fnLoadCountries(ByRef sfnError As String) As Boolean
        Dim fnReturn As Boolean = False

        Try
            ' The wait cursor is shown during loading; the Finally block restores the default on
            ' every exit path.
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            fnReturn = True

            sfnError = ""

            Dim sFailReason As String = ""
            ' bfnError starts True so that only the path where the file setting exists and the
            ' file is present clears it.
            Dim bfnError As Boolean = True

            If gAppVars.sCountriesFile = "" Then
                sfnError = "Countries.dat file setting is missing !"
            ElseIf IO.File.Exists(gAppVars.sCountriesFile) = False Then
                sfnError = "Countries.dat file """ & gAppVars.sCountriesFile & """ cannot be found !"
            Else
                bfnError = False
            End If

            If bfnError = True Then
                fnReturn = False
                ' The specific reason is kept and a general failure line is appended after a blank
                ' line.
                sfnError = sfnError & vbCr & vbCr & "Extract of Countries from text file Failed !"

                Windows.Forms.Cursor.Current = Cursors.Default

                ' Returning inside Try still runs Finally, which resets the cursor again and
                ' returns fnReturn, already False.
                Return False
            End If

            If Not IsNothing(colCountries) Then
                colCountries = Nothing
            End If
            ' colCountries is replaced before loading, so the previous country data is dropped
            ' even if LoadFile then fails.
            colCountries = New clsCountry
            If colCountries.LoadFile(gAppVars.sCountriesFile, sFailReason) = False Then
                fnReturn = False
                ' On a load failure the loader's own reason replaces sfnError, which was left
                ' empty by the earlier checks.
                sfnError = sFailReason
            End If

        Catch ex As Exception
            fnReturn = False
            Windows.Forms.Cursor.Current = Cursors.Default
            ' Exception text is reported through sfnError with the method name appended, and the
            ' function returns False.
            sfnError = ex.Message & " in fnLoadCountries"
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
            fnLoadCountries = fnReturn
        End Try
    End Function

End Module
