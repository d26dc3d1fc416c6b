' Carries one flight lookup row: the stored flight and aircraft fields plus text and picture slots
' for extended grid columns. Neither constructor sets a picture, so all four picture fields start
' as Nothing and must be filled separately.
Option Explicit On
Option Strict On

Public Class clsLookupRow
    Public FlightID As Long
    Public ModeS As String
    ''' <summary>
    ''' Nullable so that an absent time is Nothing rather than a default date.
    ''' </summary>
    Public FirstCreated As System.Nullable(Of DateTime)
    Public LastModified As System.Nullable(Of DateTime)
    ''' <summary>
    ''' The parameterless constructor sets this and EndTime from two separate reads of Now.
    ''' </summary>
    Public StartTime As Date
    Public EndTime As Date
    Public Status As String
    Public Callsign As String
    Public Registration As String
    Public Manufacturer As String
    Public ICAOTypeCode As String
    Public acType As String
    Public SerialNo As String
    Public Owner As String
    Public Squawk As String
    Public ModeSCountry As String
    Public Interested As Boolean
    Public UserTag As String
    Public UserNotes As String

    'DataGridColsExtended
    Public OperatorFlagCode As String
    Public CountryImageText As String
    Public CountryImagePic As Image
    Public OperatorImageText As String
    Public OperatorImagePic As Image
    Public TypeImageText As String
    Public TypeImagePic As Image

    'CountryIndexDat column = countries.datfile_record (isnull gives 0) !! so not a "nothing" test !! must be (>= 0)
    Public CountriesDatCountry As String
    Public CountriesDatPic As Image


    ''' <summary>
    ''' Every string becomes "" and every picture Nothing, so strings on a row built this way can be
    ''' read without a Nothing check.
    ''' </summary>
    Public Sub New()

        FlightID = 0
        ModeS = ""
        FirstCreated = Nothing
        LastModified = Nothing
        StartTime = Now
        EndTime = Now
        Status = ""
        Callsign = ""
        Registration = ""
        Manufacturer = ""
        ICAOTypeCode = ""
        acType = ""
        SerialNo = ""
        Owner = ""
        Squawk = ""
        ModeSCountry = ""
        Interested = False
        UserTag = ""
        UserNotes = ""
        OperatorFlagCode = ""
        CountryImageText = ""
        CountryImagePic = Nothing
        OperatorImageText = ""
        OperatorImagePic = Nothing
        TypeImageText = ""
        TypeImagePic = Nothing
        CountriesDatCountry = ""
        CountriesDatPic = Nothing

    End Sub

    ''' <summary>
    ''' Each value goes to the field of the same name, except CountriesDatCountryText, which goes to
    ''' CountriesDatCountry. String arguments are stored as passed, so a Nothing argument stays
    ''' Nothing.
    ''' </summary>
    Public Sub New( _
            ByVal FlightID As Long, _
            ByVal ModeS As String, _
            ByVal FirstCreated As Nullable(Of DateTime), _
            ByVal LastModified As Nullable(Of DateTime), _
            ByVal StartTime As DateTime, _
            ByVal EndTime As DateTime, _
            ByVal Status As String, _
            ByVal Callsign As String, _
            ByVal Registration As String, _
            ByVal Manufacturer As String, _
            ByVal ICAOTypeCode As String, _
            ByVal acType As String, _
            ByVal SerialNo As String, _
            ByVal Owner As String, _
            ByVal Squawk As String, _
            ByVal ModeSCountry As String, _
            ByVal Interested As Boolean, _
            ByVal UserTag As String, _
            ByVal UserNotes As String, _
            ByVal OperatorFlagCode As String, _
            ByVal CountryImageText As String, _
            ByVal OperatorImageText As String, _
            ByVal TypeImageText As String, _
            ByVal CountriesDatCountryText As String)
        Me.FlightID = FlightID
        Me.ModeS = ModeS
        Me.FirstCreated = FirstCreated
        Me.LastModified = LastModified
        Me.StartTime = StartTime
        Me.EndTime = EndTime
        Me.Status = Status
        Me.Callsign = Callsign
        Me.Registration = Registration
        Me.Manufacturer = Manufacturer
        Me.ICAOTypeCode = ICAOTypeCode
        Me.acType = acType
        Me.SerialNo = SerialNo
        Me.Owner = Owner
        Me.Squawk = Squawk
        Me.ModeSCountry = ModeSCountry
        Me.Interested = Interested
        Me.UserTag = UserTag
        Me.UserNotes = UserNotes
        Me.OperatorFlagCode = OperatorFlagCode
        Me.CountryImageText = CountryImageText
        ' The picture fields have no matching parameter, so they are written without Me.
        CountryImagePic = Nothing
        Me.OperatorImageText = OperatorImageText
        OperatorImagePic = Nothing
        Me.TypeImageText = TypeImageText
        TypeImagePic = Nothing
        CountriesDatCountry = CountriesDatCountryText
        CountriesDatPic = Nothing
    End Sub

End Class
