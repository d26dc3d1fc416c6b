''' <summary>
''' Holds one aircraft record as public fields, plus display-only extras such as image captions and
''' images, and lets callers reach the first fifty fields by column name. A private table of fifty
''' name and type pairs is filled by AircraftFields, which both constructors call first, so
''' FieldDataType can answer as soon as an object exists. The default FieldValue property maps a
''' column name to its field. The z-prefixed setters take text, as read from a data source, and
''' convert it to the field's own type. The column name "Type" stands for the acType field in the
''' table, the lookup and the setter alike.
''' </summary>
Public Class clsAircraftAllColsRow
    ''' <summary>
    ''' Rows 1 to 50 hold one column each: index 0 is the type label ("Numeric", "Date", "String" or
    ''' "Boolean") and index 1 is the column name. Row 0 is never written, so every scan of the
    ''' table starts at 1.
    ''' </summary>
    Private Fields(50, 1) As String

    ' Bind to Col List
    Public AircraftID As Long
    ''' <summary>
    ''' Nothing here means no date is known; FieldValue reports a date with no value as an empty
    ''' string.
    ''' </summary>
    Public FirstCreated As Date?
    Public LastModified As Date?
    Public ModeS As String
    Public ModeSCountry As String
    Public Country As String
    Public Registration As String
    Public CurrentRegDate As String
    Public PreviousID As String
    Public FirstRegDate As String
    Public Status As String
    Public DeRegDate As String
    Public Manufacturer As String
    Public ICAOTypeCode As String
    Public acType As String
    Public SerialNo As String
    Public PopularName As String
    Public GenericName As String
    Public AircraftClass As String
    Public Engines As String
    Public OwnershipStatus As String
    Public RegisteredOwners As String
    Public MTOW As String
    Public TotalHours As String
    Public YearBuilt As String
    Public CofACategory As String
    Public CofAExpiry As String
    Public UserNotes As String
    Public Interested As Boolean
    Public UserTag As String
    Public InfoURL As String
    Public PictureURL1 As String
    Public PictureURL2 As String
    Public PictureURL3 As String
    Public UserBool1 As Boolean
    Public UserBool2 As Boolean
    Public UserBool3 As Boolean
    Public UserBool4 As Boolean
    Public UserBool5 As Boolean
    Public UserString1 As String
    Public UserString2 As String
    Public UserString3 As String
    Public UserString4 As String
    Public UserString5 As String
    ''' <summary>
    ''' The zUserInt setters leave these without a value, rather than zero, when the text is not a
    ''' whole number in Integer range.
    ''' </summary>
    Public UserInt1? As Integer
    Public UserInt2? As Integer
    Public UserInt3? As Integer
    Public UserInt4? As Integer
    Public UserInt5? As Integer
    Public OperatorFlagCode As String
    ''' <summary>
    ''' This field and those below it have no row in the name table and no case in FieldValue, so
    ''' they can only be read directly; FieldValue returns "?!" for their names.
    ''' </summary>
    Public CountryImageText As String
    Public CountryImagePic As Image
    Public OperatorImageText As String
    Public OperatorImagePic As Image
    Public TypeImageText As String
    Public TypeImagePic As Image
    Public CountriesDatCountry As String
    Public CountriesDatPic As Image

    ''' <summary>
    ''' Both constructors reset this to an empty string, and nothing else in this class reads or
    ''' writes it, so any content comes from callers.
    ''' </summary>
    Public DifferentCompareFields As String

    ''' <summary>
    ''' Builds an empty row: text fields become empty strings rather than Nothing, flags become
    ''' False, and dates, user integers and images get no value. AircraftFields runs first so the
    ''' name table is ready before any lookup.
    ''' </summary>
    Sub New()
        AircraftFields()
        AircraftID = 0
        FirstCreated = Nothing
        LastModified = Nothing
        ModeS = ""
        ModeSCountry = ""
        Country = ""
        Registration = ""
        CurrentRegDate = ""
        PreviousID = ""
        FirstRegDate = ""
        Status = ""
        DeRegDate = ""
        Manufacturer = ""
        ICAOTypeCode = ""
        acType = ""
        SerialNo = ""
        PopularName = ""
        GenericName = ""
        AircraftClass = ""
        Engines = ""
        OwnershipStatus = ""
        RegisteredOwners = ""
        MTOW = ""
        TotalHours = ""
        YearBuilt = ""
        CofACategory = ""
        CofAExpiry = ""
        UserNotes = ""
        Interested = False
        UserTag = ""
        InfoURL = ""
        PictureURL1 = ""
        PictureURL2 = ""
        PictureURL3 = ""
        UserBool1 = False
        UserBool2 = False
        UserBool3 = False
        UserBool4 = False
        UserBool5 = False
        UserString1 = ""
        UserString2 = ""
        UserString3 = ""
        UserString4 = ""
        UserString5 = ""
        ' Assigning Nothing to a nullable Integer leaves it with no value, which is not the same
        ' as zero.
        UserInt1 = Nothing
        UserInt2 = Nothing
        UserInt3 = Nothing
        UserInt4 = Nothing
        UserInt5 = Nothing
        OperatorFlagCode = ""
        CountryImageText = ""
        CountryImagePic = Nothing
        OperatorImageText = ""
        OperatorImagePic = Nothing
        TypeImageText = ""
        TypeImagePic = Nothing
        CountriesDatCountry = ""
        CountriesDatPic = Nothing

        DifferentCompareFields = ""
    End Sub
    ''' <summary>
    ''' Arguments follow the field declaration order and are copied with no conversion or checks, so
    ''' a Nothing string passed in stays Nothing here. FieldValue still reports such a field as an
    ''' empty string.
    ''' </summary>
    Sub New(ByVal AircraftID As Long, ByVal FirstCreated As Date?, ByVal LastModified As Date?, ByVal ModeS As String, ByVal ModeSCountry As String, ByVal Country As String, ByVal Registration As String, ByVal CurrentRegDate As String, ByVal PreviousID As String, ByVal FirstRegDate As String, ByVal Status As String, ByVal DeRegDate As String, ByVal Manufacturer As String, ByVal ICAOTypeCode As String, ByVal acType As String, ByVal SerialNo As String, ByVal PopularName As String, ByVal GenericName As String, ByVal AircraftClass As String, ByVal Engines As String, ByVal OwnershipStatus As String, ByVal RegisteredOwners As String, ByVal MTOW As String, ByVal TotalHours As String, ByVal YearBuilt As String, ByVal CofACategory As String, ByVal CofAExpiry As String, ByVal UserNotes As String, ByVal Interested As Boolean, ByVal UserTag As String, ByVal InfoURL As String, ByVal PictureURL1 As String, ByVal PictureURL2 As String, ByVal PictureURL3 As String, ByVal UserBool1 As Boolean, ByVal UserBool2 As Boolean, ByVal UserBool3 As Boolean, ByVal UserBool4 As Boolean, ByVal UserBool5 As Boolean, ByVal UserString1 As String, ByVal UserString2 As String, ByVal UserString3 As String, ByVal UserString4 As String, ByVal UserString5 As String, ByVal UserInt1? As Integer, ByVal UserInt2? As Integer, ByVal UserInt3? As Integer, ByVal UserInt4? As Integer, ByVal UserInt5? As Integer, ByVal OperatorFlagCode As String, ByVal CountryImageText As String, ByVal CountryImagePic As Image, ByVal OperatorImageText As String, ByVal OperatorImagePic As Image, ByVal TypeImageText As String, ByVal TypeImagePic As Image, ByVal CountriesDatCountry As String, ByVal CountriesDatPic As Image)
        AircraftFields()
        Me.AircraftID = AircraftID
        Me.FirstCreated = FirstCreated
        Me.LastModified = LastModified
        Me.ModeS = ModeS
        Me.ModeSCountry = ModeSCountry
        Me.Country = Country
        Me.Registration = Registration
        Me.CurrentRegDate = CurrentRegDate
        Me.PreviousID = PreviousID
        Me.FirstRegDate = FirstRegDate
        Me.Status = Status
        Me.DeRegDate = DeRegDate
        Me.Manufacturer = Manufacturer
        Me.ICAOTypeCode = ICAOTypeCode
        Me.acType = acType
        Me.SerialNo = SerialNo
        Me.PopularName = PopularName
        Me.GenericName = GenericName
        Me.AircraftClass = AircraftClass
        Me.Engines = Engines
        Me.OwnershipStatus = OwnershipStatus
        Me.RegisteredOwners = RegisteredOwners
        Me.MTOW = MTOW
        Me.TotalHours = TotalHours
        Me.YearBuilt = YearBuilt
        Me.CofACategory = CofACategory
        Me.CofAExpiry = CofAExpiry
        Me.UserNotes = UserNotes
        Me.Interested = Interested
        Me.UserTag = UserTag
        Me.InfoURL = InfoURL
        Me.PictureURL1 = PictureURL1
        Me.PictureURL2 = PictureURL2
        Me.PictureURL3 = PictureURL3
        Me.UserBool1 = UserBool1
        Me.UserBool2 = UserBool2
        Me.UserBool3 = UserBool3
        Me.UserBool4 = UserBool4
        Me.UserBool5 = UserBool5
        Me.UserString1 = UserString1
        Me.UserString2 = UserString2
        Me.UserString3 = UserString3
        Me.UserString4 = UserString4
        Me.UserString5 = UserString5
        Me.UserInt1 = UserInt1
        Me.UserInt2 = UserInt2
        Me.UserInt3 = UserInt3
        Me.UserInt4 = UserInt4
        Me.UserInt5 = UserInt5
        Me.OperatorFlagCode = OperatorFlagCode
        Me.CountryImageText = CountryImageText
        Me.CountryImagePic = CountryImagePic
        Me.OperatorImageText = OperatorImageText
        Me.OperatorImagePic = OperatorImagePic
        Me.TypeImageText = TypeImageText
        Me.TypeImagePic = TypeImagePic
        Me.CountriesDatCountry = CountriesDatCountry
        Me.CountriesDatPic = CountriesDatPic

        ' Not among the parameters, so a row built this way always starts with it empty.
        DifferentCompareFields = ""
    End Sub
    ''' <summary>
    ''' Scans rows 1 to 50 for the given column name and returns that row's type label, or "?" when
    ''' no row matches. For example, "Type" matches row 15 and yields "String", "UserInt3" matches
    ''' row 47 and yields "Numeric", and "CountryImagePic" has no row and yields "?".
    ''' </summary>
    Public Function FieldDataType(ByVal sAircraftField As String) As String
        Dim i As Integer

        FieldDataType = "?"
        For i = 1 To 50
            If Fields(i, 1) = sAircraftField Then
                ' AircraftFields rewrites the table with the same pairs and returns it, so the
                ' label read is the one defined there even if a caller altered the returned array
                ' earlier.
                FieldDataType = AircraftFields()(i, 0)
                ' The fifty column names are all distinct, so the first match is the only one.
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' As the default property, row("Registration") reads the Registration field. It is declared
    ''' without a type, so it returns Object holding the field's own type: Long, Date, String,
    ''' Boolean or Integer. Its cases cover the same fifty names as the table.
    ''' </summary>
    Default Public ReadOnly Property FieldValue(ByVal sField As String)
        Get
            Select Case sField
                Case "AircraftID"
                    FieldValue = Me.AircraftID
                Case "FirstCreated"
                    FieldValue = Me.FirstCreated
                Case "LastModified"
                    FieldValue = Me.LastModified
                Case "ModeS"
                    FieldValue = Me.ModeS
                Case "ModeSCountry"
                    FieldValue = Me.ModeSCountry
                Case "Country"
                    FieldValue = Me.Country
                Case "Registration"
                    FieldValue = Me.Registration
                Case "CurrentRegDate"
                    FieldValue = Me.CurrentRegDate
                Case "PreviousID"
                    FieldValue = Me.PreviousID
                Case "FirstRegDate"
                    FieldValue = Me.FirstRegDate
                Case "Status"
                    FieldValue = Me.Status
                Case "DeRegDate"
                    FieldValue = Me.DeRegDate
                Case "Manufacturer"
                    FieldValue = Me.Manufacturer
                Case "ICAOTypeCode"
                    FieldValue = Me.ICAOTypeCode
                ' The column name "Type" maps to acType, matching row 15 of the table.
                Case "Type"
                    FieldValue = Me.acType
                Case "SerialNo"
                    FieldValue = Me.SerialNo
                Case "PopularName"
                    FieldValue = Me.PopularName
                Case "GenericName"
                    FieldValue = Me.GenericName
                Case "AircraftClass"
                    FieldValue = Me.AircraftClass
                Case "Engines"
                    FieldValue = Me.Engines
                Case "OwnershipStatus"
                    FieldValue = Me.OwnershipStatus
                Case "RegisteredOwners"
                    FieldValue = Me.RegisteredOwners
                Case "MTOW"
                    FieldValue = Me.MTOW
                Case "TotalHours"
                    FieldValue = Me.TotalHours
                Case "YearBuilt"
                    FieldValue = Me.YearBuilt
                Case "CofACategory"
                    FieldValue = Me.CofACategory
                Case "CofAExpiry"
                    FieldValue = Me.CofAExpiry
                Case "UserNotes"
                    FieldValue = Me.UserNotes
                Case "Interested"
                    FieldValue = Me.Interested
                Case "UserTag"
                    FieldValue = Me.UserTag
                Case "InfoURL"
                    FieldValue = Me.InfoURL
                Case "PictureURL1"
                    FieldValue = Me.PictureURL1
                Case "PictureURL2"
                    FieldValue = Me.PictureURL2
                Case "PictureURL3"
                    FieldValue = Me.PictureURL3
                Case "UserBool1"
                    FieldValue = Me.UserBool1
                Case "UserBool2"
                    FieldValue = Me.UserBool2
                Case "UserBool3"
                    FieldValue = Me.UserBool3
                Case "UserBool4"
                    FieldValue = Me.UserBool4
                Case "UserBool5"
                    FieldValue = Me.UserBool5
                Case "UserString1"
                    FieldValue = Me.UserString1
                Case "UserString2"
                    FieldValue = Me.UserString2
                Case "UserString3"
                    FieldValue = Me.UserString3
                Case "UserString4"
                    FieldValue = Me.UserString4
                Case "UserString5"
                    FieldValue = Me.UserString5
                Case "UserInt1"
                    FieldValue = Me.UserInt1
                Case "UserInt2"
                    FieldValue = Me.UserInt2
                Case "UserInt3"
                    FieldValue = Me.UserInt3
                Case "UserInt4"
                    FieldValue = Me.UserInt4
                Case "UserInt5"
                    FieldValue = Me.UserInt5
                Case "OperatorFlagCode"
                    FieldValue = Me.OperatorFlagCode
                ' Any name outside the fifty columns, including the image and caption fields,
                ' gives the marker "?!" rather than an error.
                Case Else
                    FieldValue = "?!"
            End Select
            ' A date or user integer with no value boxes to Nothing, as does a Nothing string, and
            ' each is returned as an empty string. For example, an unset UserInt2 reads as "",
            ' while a UserInt2 of 0 reads as 0.
            If FieldValue Is Nothing Then FieldValue = ""
        End Get
    End Property

    ''' <summary>
    ''' Writes the fifty name and type pairs in the order of the public fields, with Interested at
    ''' row 29 and OperatorFlagCode at row 50. Calling it again rewrites the same values, so
    ''' repeated calls from the constructors and FieldDataType are harmless.
    ''' </summary>
    Public Function AircraftFields() As String(,)
        Fields(1, 0) = "Numeric" : Fields(1, 1) = "AircraftID"
        Fields(2, 0) = "Date" : Fields(2, 1) = "FirstCreated"
        Fields(3, 0) = "Date" : Fields(3, 1) = "LastModified"
        Fields(4, 0) = "String" : Fields(4, 1) = "ModeS"
        Fields(5, 0) = "String" : Fields(5, 1) = "ModeSCountry"
        Fields(6, 0) = "String" : Fields(6, 1) = "Country"
        Fields(7, 0) = "String" : Fields(7, 1) = "Registration"
        Fields(8, 0) = "String" : Fields(8, 1) = "CurrentRegDate"
        Fields(9, 0) = "String" : Fields(9, 1) = "PreviousID"
        Fields(10, 0) = "String" : Fields(10, 1) = "FirstRegDate"
        Fields(11, 0) = "String" : Fields(11, 1) = "Status"
        Fields(12, 0) = "String" : Fields(12, 1) = "DeRegDate"
        Fields(13, 0) = "String" : Fields(13, 1) = "Manufacturer"
        Fields(14, 0) = "String" : Fields(14, 1) = "ICAOTypeCode"
        Fields(15, 0) = "String" : Fields(15, 1) = "Type"
        Fields(16, 0) = "String" : Fields(16, 1) = "SerialNo"
        Fields(17, 0) = "String" : Fields(17, 1) = "PopularName"
        Fields(18, 0) = "String" : Fields(18, 1) = "GenericName"
        Fields(19, 0) = "String" : Fields(19, 1) = "AircraftClass"
        Fields(20, 0) = "String" : Fields(20, 1) = "Engines"
        Fields(21, 0) = "String" : Fields(21, 1) = "OwnershipStatus"
        Fields(22, 0) = "String" : Fields(22, 1) = "RegisteredOwners"
        Fields(23, 0) = "String" : Fields(23, 1) = "MTOW"
        Fields(24, 0) = "String" : Fields(24, 1) = "TotalHours"
        Fields(25, 0) = "String" : Fields(25, 1) = "YearBuilt"
        Fields(26, 0) = "String" : Fields(26, 1) = "CofACategory"
        Fields(27, 0) = "String" : Fields(27, 1) = "CofAExpiry"
        Fields(28, 0) = "String" : Fields(28, 1) = "UserNotes"
        Fields(29, 0) = "Boolean" : Fields(29, 1) = "Interested"
        Fields(30, 0) = "String" : Fields(30, 1) = "UserTag"
        Fields(31, 0) = "String" : Fields(31, 1) = "InfoURL"
        Fields(32, 0) = "String" : Fields(32, 1) = "PictureURL1"
        Fields(33, 0) = "String" : Fields(33, 1) = "PictureURL2"
        Fields(34, 0) = "String" : Fields(34, 1) = "PictureURL3"
        Fields(35, 0) = "Boolean" : Fields(35, 1) = "UserBool1"
        Fields(36, 0) = "Boolean" : Fields(36, 1) = "UserBool2"
        Fields(37, 0) = "Boolean" : Fields(37, 1) = "UserBool3"
        Fields(38, 0) = "Boolean" : Fields(38, 1) = "UserBool4"
        Fields(39, 0) = "Boolean" : Fields(39, 1) = "UserBool5"
        Fields(40, 0) = "String" : Fields(40, 1) = "UserString1"
        Fields(41, 0) = "String" : Fields(41, 1) = "UserString2"
        Fields(42, 0) = "String" : Fields(42, 1) = "UserString3"
        Fields(43, 0) = "String" : Fields(43, 1) = "UserString4"
        Fields(44, 0) = "String" : Fields(44, 1) = "UserString5"
        Fields(45, 0) = "Numeric" : Fields(45, 1) = "UserInt1"
        Fields(46, 0) = "Numeric" : Fields(46, 1) = "UserInt2"
        Fields(47, 0) = "Numeric" : Fields(47, 1) = "UserInt3"
        Fields(48, 0) = "Numeric" : Fields(48, 1) = "UserInt4"
        Fields(49, 0) = "Numeric" : Fields(49, 1) = "UserInt5"
        Fields(50, 0) = "String" : Fields(50, 1) = "OperatorFlagCode"

        ' Returns the array object itself, not a copy, so a caller that changes it changes this
        ' row's table until the next call rewrites it.
        AircraftFields = Fields
    End Function

    ''' <summary>
    ''' CLng converts the text, so "42" sets 42. Text that is empty or not a number raises an
    ''' exception and leaves the old value in place.
    ''' </summary>
    Public Sub zAircraftID(ByVal X As String)
        AircraftID = CLng(X)
    End Sub
    ''' <summary>
    ''' CDate parses with the current culture's date rules. A successful call always leaves a value,
    ''' and text that cannot be read as a date raises an exception.
    ''' </summary>
    Public Sub zFirstCreated(ByVal X As String)
        FirstCreated = CDate(X)
    End Sub
    Public Sub zLastModified(ByVal X As String)
        LastModified = CDate(X)
    End Sub
    ''' <summary>
    ''' Text columns are stored exactly as given, with no trimming or conversion; every z setter for
    ''' a String field works the same way.
    ''' </summary>
    Public Sub zModeS(ByVal X As String)
        ModeS = X
    End Sub
    Public Sub zModeSCountry(ByVal X As String)
        ModeSCountry = X
    End Sub
    Public Sub zCountry(ByVal X As String)
        Country = X
    End Sub
    Public Sub zRegistration(ByVal X As String)
        Registration = X
    End Sub
    ''' <summary>
    ''' Registration dates are kept as text, unlike FirstCreated and LastModified, so no parsing
    ''' happens here and any format is accepted.
    ''' </summary>
    Public Sub zCurrentRegDate(ByVal X As String)
        CurrentRegDate = X
    End Sub
    Public Sub zPreviousID(ByVal X As String)
        PreviousID = X
    End Sub
    Public Sub zFirstRegDate(ByVal X As String)
        FirstRegDate = X
    End Sub
    Public Sub zStatus(ByVal X As String)
        Status = X
    End Sub
    Public Sub zDeRegDate(ByVal X As String)
        DeRegDate = X
    End Sub
    Public Sub zManufacturer(ByVal X As String)
        Manufacturer = X
    End Sub
    Public Sub zICAOTypeCode(ByVal X As String)
        ICAOTypeCode = X
    End Sub
    ''' <summary>
    ''' Sets acType; the setter takes its name from the column name "Type" rather than from the
    ''' field.
    ''' </summary>
    Public Sub zType(ByVal X As String)
        acType = X
    End Sub
    Public Sub zSerialNo(ByVal X As String)
        SerialNo = X
    End Sub
    Public Sub zPopularName(ByVal X As String)
        PopularName = X
    End Sub
    Public Sub zGenericName(ByVal X As String)
        GenericName = X
    End Sub
    Public Sub zAircraftClass(ByVal X As String)
        AircraftClass = X
    End Sub
    Public Sub zEngines(ByVal X As String)
        Engines = X
    End Sub
    Public Sub zOwnershipStatus(ByVal X As String)
        OwnershipStatus = X
    End Sub
    Public Sub zRegisteredOwners(ByVal X As String)
        RegisteredOwners = X
    End Sub
    Public Sub zMTOW(ByVal X As String)
        MTOW = X
    End Sub
    Public Sub zTotalHours(ByVal X As String)
        TotalHours = X
    End Sub
    Public Sub zYearBuilt(ByVal X As String)
        YearBuilt = X
    End Sub
    Public Sub zCofACategory(ByVal X As String)
        CofACategory = X
    End Sub
    Public Sub zCofAExpiry(ByVal X As String)
        CofAExpiry = X
    End Sub
    Public Sub zUserNotes(ByVal X As String)
        UserNotes = X
    End Sub
    ''' <summary>
    ''' Only the exact text "0" gives False, and anything else, including "" or "1", gives True. IIf
    ''' returns Object, which is converted to Boolean on assignment.
    ''' </summary>
    Public Sub zInterested(ByVal X As String)
        Interested = IIf(X = "0", False, True)
    End Sub
    Public Sub zUserTag(ByVal X As String)
        UserTag = X
    End Sub
    Public Sub zInfoURL(ByVal X As String)
        InfoURL = X
    End Sub
    Public Sub zPictureURL1(ByVal X As String)
        PictureURL1 = X
    End Sub
    Public Sub zPictureURL2(ByVal X As String)
        PictureURL2 = X
    End Sub
    Public Sub zPictureURL3(ByVal X As String)
        PictureURL3 = X
    End Sub
    ''' <summary>
    ''' Uses the same rule as zInterested: "0" is False, and any other text is True.
    ''' </summary>
    Public Sub zUserBool1(ByVal X As String)
        UserBool1 = IIf(X = "0", False, True)
    End Sub
    Public Sub zUserBool2(ByVal X As String)
        UserBool2 = IIf(X = "0", False, True)
    End Sub
    Public Sub zUserBool3(ByVal X As String)
        UserBool3 = IIf(X = "0", False, True)
    End Sub
    Public Sub zUserBool4(ByVal X As String)
        UserBool4 = IIf(X = "0", False, True)
    End Sub
    Public Sub zUserBool5(ByVal X As String)
        UserBool5 = IIf(X = "0", False, True)
    End Sub
    Public Sub zUserString1(ByVal X As String)
        UserString1 = X
    End Sub
    Public Sub zUserString2(ByVal X As String)
        UserString2 = X
    End Sub
    Public Sub zUserString3(ByVal X As String)
        UserString3 = X
    End Sub
    Public Sub zUserString4(ByVal X As String)
        UserString4 = X
    End Sub
    Public Sub zUserString5(ByVal X As String)
        UserString5 = X
    End Sub
    ''' <summary>
    ''' TryParse tests the text first, so "12" sets 12, while "", "abc" or "3000000000" (beyond
    ''' Integer range) leave no value instead of raising an exception. CInt then does the conversion
    ''' on text already known to parse.
    ''' </summary>
    Public Sub zUserInt1(ByVal X As String)
        If Integer.TryParse(X, Nothing) Then
            UserInt1 = CInt(X)
        Else
            UserInt1 = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Uses the same parsing rule as zUserInt1.
    ''' </summary>
    Public Sub zUserInt2(ByVal X As String)
        If Integer.TryParse(X, Nothing) Then
            UserInt2 = CInt(X)
        Else
            UserInt2 = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Uses the same parsing rule as zUserInt1.
    ''' </summary>
    Public Sub zUserInt3(ByVal X As String)
        If Integer.TryParse(X, Nothing) Then
            UserInt3 = CInt(X)
        Else
            UserInt3 = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Uses the same parsing rule as zUserInt1.
    ''' </summary>
    Public Sub zUserInt4(ByVal X As String)
        If Integer.TryParse(X, Nothing) Then
            UserInt4 = CInt(X)
        Else
            UserInt4 = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Uses the same parsing rule as zUserInt1.
    ''' </summary>
    Public Sub zUserInt5(ByVal X As String)
        If Integer.TryParse(X, Nothing) Then
            UserInt5 = CInt(X)
        Else
            UserInt5 = Nothing
        End If
    End Sub
    ''' <summary>
    ''' OperatorFlagCode is the last column in the name table, at row 50. The setters after it fill
    ''' display fields that neither FieldValue nor FieldDataType reaches.
    ''' </summary>
    Public Sub zOperatorFlagCode(ByVal X As String)
        OperatorFlagCode = X
    End Sub
    ''' <summary>
    ''' Caption text for the country image, stored as given and read only through the public field.
    ''' </summary>
    Public Sub zCountryImageText(ByVal X As String)
        CountryImageText = X
    End Sub
    ''' <summary>
    ''' Stores the Image reference as given; this class never copies or disposes it, so whoever
    ''' supplied the image keeps charge of its lifetime.
    ''' </summary>
    Public Sub zCountryImagePic(ByVal X As Image)
        CountryImagePic = X
    End Sub
    Public Sub zOperatorImageText(ByVal X As String)
        OperatorImageText = X
    End Sub
    ''' <summary>
    ''' Same storage rule as zCountryImagePic: the reference is kept as given.
    ''' </summary>
    Public Sub zOperatorImagePic(ByVal X As Image)
        OperatorImagePic = X
    End Sub
    Public Sub zTypeImageText(ByVal X As String)
        TypeImageText = X
    End Sub
    ''' <summary>
    ''' Same storage rule as zCountryImagePic: the reference is kept as given.
    ''' </summary>
    Public Sub zTypeImagePic(ByVal X As Image)
        TypeImagePic = X
    End Sub
    ''' <summary>
    ''' Stored as given, separate from the Country column, and not reachable by column name.
    ''' </summary>
    Public Sub zCountriesDatCountry(ByVal X As String)
        CountriesDatCountry = X
    End Sub
    ''' <summary>
    ''' Same storage rule as zCountryImagePic: the reference is kept as given.
    ''' </summary>
    Public Sub zCountriesDatPic(ByVal X As Image)
        CountriesDatPic = X
    End Sub
End Class
