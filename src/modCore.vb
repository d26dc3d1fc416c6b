Module modCore

    Public gAircraftFields As String(,)


    ''' <summary>
    ''' True for Nothing, an empty string or whitespace only, so "  " counts as null and
    ''' ColumnSelect writes SQL Null for it.
    ''' </summary>
    Function fnIsNull(ByVal CheckVal As Object) As Boolean
        'Check if the passed in object is NULL , returns true or false

        If String.IsNullOrEmpty(CheckVal) Then
            Return True
        Else
            If String.IsNullOrWhiteSpace(CheckVal) Then
                Return True
            End If
            Return False
        End If

    End Function


    Function fnQuotes(sCheck As String) As String
        'returns string after each instance of ' is replaced with ''

        Return Replace(sCheck, "'", "''")

    End Function


    ''' <summary>
    ''' Returns the last inLEN characters, or the whole string when inLEN is longer; ("4CA1F2", 2)
    ''' gives "F2" and ("AB", 5) gives "AB". Nothing in gives Nothing out.
    ''' </summary>
    Public Function RIGHTkc(ByVal inSTR As String, ByVal inLEN As Integer) As String
        'Hand off to general function 

        If inSTR Is Nothing Then Return Nothing
        If inSTR = "" Then Return ""
        If inLEN = 0 Then Return ""

        If inLEN > inSTR.Length Then
            Return inSTR
        Else
            Return inSTR.Substring(inSTR.Length - inLEN)
        End If

    End Function


    ''' <summary>
    ''' Same rules as RIGHTkc but from the start, so ("4CA1F2", 2) gives "4C".
    ''' </summary>
    Function LEFTkc(ByVal inSTR As String, ByVal inLEN As Integer) As String
        'Hand off to general function 

        If inSTR Is Nothing Then Return Nothing
        If inSTR = "" Then Return ""
        If inLEN = 0 Then Return ""

        If inLEN > inSTR.Length Then
            Return inSTR
        Else
            Return inSTR.Substring(0, inLEN)
        End If

    End Function


    ''' <summary>
    ''' HH keeps hours as 00 to 23 and fff adds milliseconds; ColumnSelect writes dates in this text
    ''' form.
    ''' </summary>
    Public Function fnSQLiteTime2(ByVal xDateTime As DateTime) As String
        'Write corrected SQLite timestamp, with hours in 24 hr format

        Return Format(xDateTime, "yyyy-MM-dd HH:mm:ss.fff")

    End Function


    Public Function fnSQLiteTimeIncDps(ByVal xDateTime As DateTime) As String
        'Write corrected SQLite timestamp, with hours in 24 hr format including milliseconds

        Return Format(xDateTime, "yyyy-MM-dd HH:mm:ss.fff")

    End Function


    ''' <summary>
    ''' Blank or whitespace text gives intDefault; other text goes through CInt, which throws on
    ''' non-numeric text and rounds halves to even, so "2.5" gives 2.
    ''' </summary>
    Function fnToInteger(ByVal xString As String, ByVal intDefault As Integer) As Integer
        'Convert text to integer with default

        Dim sTemp As String = Trim(xString)

        Dim ret As Integer

        If sTemp = "" Then
            ret = intDefault
        Else
            ret = CInt(sTemp)
        End If

        Return ret

    End Function

    ''' <summary>
    ''' Blank gives a null Integer rather than 0, so "unset" stays distinct from zero; CInt rules
    ''' are as in fnToInteger.
    ''' </summary>
    Function fnToNullableInteger(ByVal xString As String) As Nullable(Of Integer)
        'Convert text to integer giving a null value if blank

        Dim sTemp As String = Trim(xString)

        Dim ret As Nullable(Of Integer)

        If sTemp = "" Then
            ret = Nothing
        Else
            ret = CInt(sTemp)
        End If

        Return ret

    End Function


    Function fnValidateModeS(ByVal sModeS As String, ByRef sErrorMessage As String) As Boolean
        'Verify that the Mode S code is 6 hex characters


        Dim bIsValid As Boolean = False
        Dim bNotValid As Boolean = False

        Try
            sErrorMessage = ""

            ' Length is checked on the untrimmed text, so " 4CA1F" passes the length test and then
            ' fails the hex test on the space.
            If Trim(sModeS) = "" Then
                sErrorMessage = "Mode S code is blank"
            ElseIf Len(sModeS) <> 6 Then
                sErrorMessage = "Mode S code must be 6 characters"
            Else
                For iPos As Integer = 0 To 5
                    ' Lowercase is tested before the hex set so "4ca1f2" gets the lowercase
                    ' message rather than the non-hex one.
                    If sModeS(iPos) Like "[abcdef]" Then
                        sErrorMessage = "Mode S contains lowercase characters"
                        bNotValid = True
                        Exit For
                    ElseIf sModeS(iPos) Like "[0123456789ABCDEF]" = False Then
                        sErrorMessage = "Mode S contains non Hex characters"
                        bNotValid = True
                        Exit For
                    End If
                Next
                ' Only reaches True when all six characters passed both tests.
                If bNotValid = False Then bIsValid = True
            End If

        Catch ex As Exception
            bIsValid = False
            sErrorMessage = "Error " & ex.Message & " in fnValidateModeS"
        Finally
            fnValidateModeS = bIsValid
        End Try


    End Function

    Sub subLogError(ByVal sMessage As String, ByVal bError As Boolean, Optional ByVal bLogfile As Boolean = True)
        'Reports the message to the user

        Try

            ' Exit Sub does not skip Finally, so DoEvents runs after every message.
            gAppVars.Messagebox_SplashSafe(sMessage)
            Exit Sub

        Catch ex As Exception
            MessageBox.Show(ex.Message & " in subLogError", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Application.DoEvents()
        End Try

    End Sub


End Module
