' Maps a Mode-S hex address to a country rule by bit-prefix matching against rules read from a
' text file. LoadFile must run first: it parses each rule line into a clsCountryRec and stores it
' in colCountries, sorted by prefix length and then by load order. Each lookup converts the
' address to a bit string with HexToBinChart. It then walks colCountries from the end and stops at
' the first record whose first CheckLen bits equal the same bits of its BitMask. The lookups
' differ only in what they hand back: the upper-case file stem, the name with an optional picture,
' or the lower-case file name.
Option Explicit On
Option Strict On

''' <summary>
''' A new instance holds no rules, so lookups made before LoadFile match nothing and return their
''' no-match values for any valid hex input.
''' </summary>
Public Class clsCountry

    '************************************************************************
    'Usage..............: Detect Country from passed Mode-S address
    'Date...............: 17/11/2007
    '************************************************************************

    Private colCountries As New SortedList(Of Integer, clsCountryRec)

    ''' <summary>
    ''' Every hex digit becomes exactly four bits, so the result is four times as long as the input:
    ''' "4CA" gives 010011001010. A character that is not a hex digit makes Convert.ToInt32 throw,
    ''' and each caller catches that.
    ''' </summary>
    Private Function HexToBinChart(ByVal HexCode As String) As String

        '************************************************************************
        'Usage........: Converts Straigt Hex code to Binary
        'Parama.......: HexCode (Straight Mode-S Hex code)
        'Returns......: Binary
        '*************************************************************************

        Dim iCounter As Integer
        Dim ByteText As String
        Dim ByteBin As String = ""

        For iCounter = 0 To HexCode.Length - 1
            ' Convert.ToString drops leading zeros, so four zeros are prefixed and only the last
            ' four characters are kept: "3" gives "11", then "000011", then 0011.
            ByteText = "0000" & Convert.ToString(Convert.ToInt32(HexCode.Substring(iCounter, 1), 16), 2)
            ByteBin = ByteBin & ByteText.Substring(ByteText.Length - 4, 4)
        Next

        HexToBinChart = ByteBin

    End Function

    ''' <summary>
    ''' Returns the matched record's File_UCASE_NO_EXTENSION. It returns "Unknown" when no record
    ''' matches, and "Error" after any exception, which is also shown in a message box.
    ''' </summary>
    Public Function CountryFile_UC_NO_EXTENSION(ByVal sModeShex As String) As String
        '******************************************************
        'Get Country from Mode-S Hex passed as parameter 
        '******************************************************

        Dim sHexModeSbin As String = ""
        Dim sModeSCountry As String = "Unknown"
        Dim iIndex As Integer

        Try


            sHexModeSbin = HexToBinChart(UCase(sModeShex))
            ' Walking down from the highest key tries the longest CheckLen first, so a specific
            ' prefix wins over a shorter one that also matches.
            For iIndex = colCountries.Count - 1 To 0 Step -1

                Dim Rec As clsCountryRec = colCountries.Values(iIndex)

                With Rec
                    Dim TestLen As Integer = .CheckLen.Value

                    ' Substring throws if the address has fewer bits than TestLen. For example, a
                    ' two-digit address gives 8 bits, so a rule with CheckLen 12 raises an
                    ' exception and the result becomes "Error".
                    If sHexModeSbin.Substring(0, TestLen) = .BitMask.Substring(0, TestLen) Then
                        sModeSCountry = .File_UCASE_NO_EXTENSION
                        Exit For

                    End If

                End With

            Next

        Catch ex As Exception
            sModeSCountry = "Error"
            MessageBox.Show(ex.Message & " in clsCountry.CountryFile_UC_NO_EXTENSION", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            CountryFile_UC_NO_EXTENSION = sModeSCountry
        End Try

    End Function

    ''' <summary>
    ''' Only sdatName and idatPic are ever filled. sdatFile, ldatIndex and sdatRec always come back
    ''' at their cleared values. The result is True whenever no exception occurs, even when nothing
    ''' matches, so callers must test sdatName to detect a match.
    ''' </summary>
    Public Function CountryDatNameFileAndPic(ByVal sModeShex As String, ByRef sdatName As String, _
                                            ByRef sdatFile As String, ByRef ldatIndex As Long, _
                                            ByRef sdatRec As String, ByRef idatPic As Image) As Boolean

        '******************************************************
        'Get Country from Mode-S Hex passed as parameter 
        '******************************************************

        Dim sHexModeSbin As String

        sdatName = ""
        sdatFile = ""
        ldatIndex = 0
        sdatRec = ""
        idatPic = Nothing
        CountryDatNameFileAndPic = True
        Try

            ' A blank address returns True with every output cleared.
            If sModeShex.Trim = "" Then Exit Function

            sHexModeSbin = HexToBinChart(UCase(sModeShex))

            For iIndex As Integer = colCountries.Count - 1 To 0 Step -1

                Dim Rec As clsCountryRec = colCountries.Values(iIndex)

                With Rec

                    Dim TestLen As Integer = .CheckLen.Value

                    If sHexModeSbin.Substring(0, TestLen) = .BitMask.Substring(0, TestLen) Then

                        sdatName = .Name

                        If gAppVars.bCountryLogosEnabled = True Then

                            ' The key is in the ImageKey form that clsImageDtable builds: upper
                            ' case with .BMP removed.
                            idatPic = dtImageGridCountry.fn_DT_ImageFromKey(.File_UCASE_NO_EXTENSION)

                        End If

                        Exit For

                    End If

                End With
                

            Next

        Catch ex As Exception
            ' Outputs are cleared again so a failure leaves no partial values.
            sdatName = ""
            sdatFile = ""
            ldatIndex = 0
            sdatRec = ""
            idatPic = Nothing
            CountryDatNameFileAndPic = False
            MessageBox.Show(ex.Message & " in clsCountry.CountryDatNameFileAndPic", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Despite its name, this returns the matched record's File, the lower-case file name with
    ''' extension, not Name. "Unknown" and "Error" behave as in CountryFile_UC_NO_EXTENSION.
    ''' </summary>
    Public Function CountryName(ByVal sModeShex As String) As String
        '******************************************************
        'Get Country from Mode-S Hex passed as parameter 
        '******************************************************

        Dim sHexModeSbin As String = ""
        Dim sModeSCountry As String = "Unknown"
        Dim iIndex As Integer


        Try
            sHexModeSbin = HexToBinChart(UCase(sModeShex))
            For iIndex = colCountries.Count - 1 To 0 Step -1
                Dim Rec As clsCountryRec = colCountries.Values(iIndex)
                With Rec
                    Dim TestLen As Integer = .CheckLen.Value

                    If sHexModeSbin.Substring(0, TestLen) = .BitMask.Substring(0, TestLen) Then
                        sModeSCountry = .File
                        Exit For

                    End If
                End With
            Next

        Catch ex As Exception
            sModeSCountry = "Error"
            MessageBox.Show(ex.Message & " in clsCountry.CountryName", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            CountryName = sModeSCountry
        End Try

    End Function

    ''' <summary>
    ''' A blank path, a missing file or a bad first line is shown in a message box and returns
    ''' False. An exception while parsing only sets sfnError and returns False, and rules added
    ''' before it stay in colCountries.
    ''' </summary>
    Public Function LoadFile(ByVal sLoadFile As String, ByRef sfnError As String) As Boolean

        Dim Rec As New clsCountryRec

        Dim sRec As String
        Dim bHeader As Boolean
        Dim sa(), sb() As String
        Dim sKey As String
        Dim iCount As Integer = 0

        Dim srFILE As System.IO.StreamReader = Nothing

        LoadFile = True
        Dim bError As Boolean = True

        sfnError = ""
        Try
            If sLoadFile.Trim = "" Then
                sfnError = "Countries file is missing !"
            ElseIf Dir(sLoadFile) = "" Then
                sfnError = "Countries file """ & sLoadFile & """ cannot be found !"
            Else
                bError = False
            End If

            If bError = True Then
                sfnError = sfnError & vbCr & vbCr & "Extract of Country data from file Failed !"
                MessageBox.Show(sfnError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LoadFile = False
                Exit Function
            End If

            srFILE = New System.IO.StreamReader(New System.IO.FileStream(sLoadFile, System.IO.FileMode.Open, System.IO.FileAccess.Read))
            bHeader = True
            ' An empty file ends the loop at once, and the function returns True with no rules.
            Do While srFILE.Peek() <> -1

                sRec = srFILE.ReadLine()
                sRec = sRec.Trim

                'Header checking
                If bHeader = True Then
                    ' The first line, after trimming, must be exactly [Countries], so a leading
                    ' blank line also fails the load.
                    If sRec = "[Countries]" Then
                        bHeader = False
                        Continue Do
                    Else
                        'No need for a header that checks out if line 1 does not have a starter header !
                        sfnError = "First line of Country file was not ""[Countries]"", load Failed !"
                        MessageBox.Show(sfnError, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        srFILE.Close()
                        LoadFile = False
                        Exit Function
                    End If
                End If


                ReDim sa(0)
                ReDim sb(0)

                Rec = New clsCountryRec

                ' A rule line has the form Name=BitMask,CheckLen,File. Lines without exactly three
                ' comma parts, or whose first part lacks exactly one =, are skipped silently. The
                ' parts are not trimmed.
                sa = sRec.Split(CChar(","))
                If UBound(sa) = 2 Then
                    'Format checks out.. now add to list
                    sb = Split(sa(0), "=")
                    If UBound(sb) = 1 Then

                        Rec.Name = sb(0)
                        Rec.BitMask = sb(1)
                        ' A non-numeric length makes CInt throw, which ends the whole load through
                        ' the catch.
                        Rec.CheckLen = CInt(sa(1))
                        Rec.File = LCase(sa(2))
                        ' Example: Xland=010011,6,xland.bmp gives Name Xland, BitMask 010011,
                        ' CheckLen 6, File xland.bmp and stem XLAND.
                        Rec.File_UCASE_NO_EXTENSION = Replace(UCase(sa(2)), ".BMP", "")
                        ' The key is two digits of CheckLen followed by six digits of load order,
                        ' so that first rule gives 06000001, stored as 6000001. This ordering
                        ' holds for CheckLen 0 to 99. colCountries is never cleared and iCount
                        ' restarts at zero, so a second call on the same instance repeats a key
                        ' and Add throws.
                        sKey = Right("0" & CStr(Rec.CheckLen), 2)
                        iCount = iCount + 1
                        sKey = sKey & Right("000000" & CStr(iCount), 6)
                        colCountries.Add(CInt(sKey), Rec)
                    End If

                End If
            Loop
            srFILE.Close()

            Rec = Nothing

        Catch ex As Exception
            LoadFile = False
            sfnError = ex.Message & " in clsCountry.LoadFile"
        Finally
            If srFILE IsNot Nothing Then srFILE.Dispose()
        End Try

    End Function

End Class

''' <summary>
''' One rule as parsed by LoadFile. CheckLen is Nullable, but LoadFile always assigns it, so the
''' lookups' .Value does not fail for loaded rules.
''' </summary>
Public Class clsCountryRec

    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property
    Private m_Name As String = Nothing

    Public Property BitMask() As String
        Get
            Return m_BitMask
        End Get
        Set(ByVal value As String)
            m_BitMask = value
        End Set
    End Property
    Private m_BitMask As String = Nothing

    Public Property CheckLen() As System.Nullable(Of Integer)
        Get
            Return m_CheckLen
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            m_CheckLen = value
        End Set
    End Property
    Private m_CheckLen As System.Nullable(Of Integer) = Nothing

    Public Property File() As String
        Get
            Return m_File
        End Get
        Set(ByVal value As String)
            m_File = value
        End Set
    End Property
    Private m_File As String = Nothing

    Public Property File_UCASE_NO_EXTENSION() As String
        Get
            Return m_File_UCASE_NO_EXTENSION
        End Get
        Set(ByVal value As String)
            m_File_UCASE_NO_EXTENSION = value
        End Set
    End Property
    Private m_File_UCASE_NO_EXTENSION As String

End Class
