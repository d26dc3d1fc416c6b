
' The program keeps its state in modules (gAppVars, XMLcontrols, the image tables), so tests run one
' at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: MT_Settings.xml beside the program, a fresh copy of the BaseStation
''' stand-in, a clean start of the module state, and the start of frmMain as My.Application does it.
''' </summary>
Friend Module TestEnv

    Friend ReadOnly SettingsFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MT_Settings.xml")

    ''' <summary>
    ''' Copies stubs/basestation into a new temporary folder and makes BaseStation.sqb there from its
    ''' SQL script. Returns the folder.
    ''' </summary>
    Friend Function NewStandIn() As String
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(dir.FullName, "stubs", "basestation"))
            dir = dir.Parent
        Loop
        Dim sSource As String = Path.Combine(dir.FullName, "stubs", "basestation")
        Dim sFolder As String = Path.Combine(Path.GetTempPath(), "mt_" & Guid.NewGuid().ToString("N"))
        For Each sFile As String In Directory.GetFiles(sSource, "*", SearchOption.AllDirectories)
            If sFile.EndsWith(".sqb") Then Continue For
            Dim sCopy As String = sFolder & sFile.Substring(sSource.Length)
            Directory.CreateDirectory(Path.GetDirectoryName(sCopy))
            File.Copy(sFile, sCopy)
        Next
        Using cnn As New SQLiteConnection("Data Source=" & Path.Combine(sFolder, "BaseStation.sqb") & "; Version=3;")
            cnn.Open()
            Using cmd As New SQLiteCommand(File.ReadAllText(Path.Combine(sSource, "BaseStation.sql")), cnn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Return sFolder
    End Function

    ''' <summary>
    ''' Writes MT_Settings.xml with the database of sFolder and, when bImages, every kind of image
    ''' enabled on the stand-in's files. sGeneral and sMore add elements to General and to the root.
    ''' </summary>
    Friend Sub WriteSettings(ByVal sFolder As String, Optional ByVal bImages As Boolean = False,
                             Optional ByVal sGeneral As String = "", Optional ByVal sMore As String = "")
        Dim sYesNo As String = If(bImages, "YES", "NO")
        File.WriteAllText(SettingsFile,
            "<?xml version=""1.0"" encoding=""utf-8""?><MTcontrols><General><DeadStopTest>YES</DeadStopTest>" &
            "<BaseStationDb>" & Path.Combine(sFolder, "BaseStation.sqb") & "</BaseStationDb>" & sGeneral & "</General>" &
            "<References><CountryLogosEnabled>" & sYesNo & "</CountryLogosEnabled>" &
            "<CountriesFile>" & Path.Combine(sFolder, "Countries.dat") & "</CountriesFile>" &
            "<CountryFolder>" & Path.Combine(sFolder, "BMPFlags") & "</CountryFolder>" &
            "<TypesLogosEnabled>" & sYesNo & "</TypesLogosEnabled><TypesFolder>" & Path.Combine(sFolder, "OperatorFlags") & "</TypesFolder>" &
            "<OpersLogosEnabled>" & sYesNo & "</OpersLogosEnabled><OpersFolder>" & Path.Combine(sFolder, "OperatorFlags") & "</OpersFolder>" &
            "</References>" & sMore & "</MTcontrols>")
    End Sub

    ''' <summary>
    ''' Empties the module state, as a new start of the program finds it.
    ''' </summary>
    Friend Sub ResetGlobals()
        If gAppVars IsNot Nothing AndAlso gAppVars.cnnSBSconn IsNot Nothing Then gAppVars.cnnSBSconn.Close()
        gAppVars = Nothing
        XMLcontrols = Nothing
        colCountries = Nothing
        dtImageGridCountry = Nothing
        dtImageGridType = Nothing
        dtImageGridOper = Nothing
        dtAircraftList = Nothing
    End Sub

    ''' <summary>
    ''' Starts frmMain as My.Application does: Show raises its Load, which registers it in mtForms,
    ''' reads the settings, loads the images and restores the window.
    ''' </summary>
    Friend Function StartMain(ByVal sFolder As String, Optional ByVal bImages As Boolean = False,
                              Optional ByVal sGeneral As String = "", Optional ByVal sMore As String = "") As frmMain
        WriteSettings(sFolder, bImages, sGeneral, sMore)
        ResetGlobals()
        Dim frm As New frmMain
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Calls a Private member of a form, as its event or its caller would. Arguments passed ByRef
    ''' come back in args.
    ''' </summary>
    Friend Function CallPrivate(ByVal target As Object, ByVal sName As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(sName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Friend Function PrivateField(ByVal target As Object, ByVal sName As String) As Object
        Return target.GetType().GetField(sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    Friend Function SqlValue(ByVal sSQL As String) As String
        Dim sValue As String = ""
        Assert.True(fnBSgetDataValue(sSQL, sValue), sSQL)
        Return sValue
    End Function

End Module

''' <summary>
''' While it lives, answers each message box or input box that opens, in order, with the next
''' reply (a DialogResult for a message box, the text for an input box; OK when none is left), and
''' keeps the message boxes' texts.
''' </summary>
Friend Class BoxAnswers
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly mReplies As Queue(Of Object)
    Private ReadOnly mTimer As New Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray replies() As Object)
        mReplies = New Queue(Of Object)(replies)
        AddHandler mTimer.Tick, AddressOf Answer
        mTimer.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim fText As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim reply As Object = If(mReplies.Count > 0, mReplies.Peek(), DialogResult.OK)
            If fText IsNot Nothing Then
                Texts.Add(CStr(fText.GetValue(frm)))
            ElseIf frm.GetType() Is GetType(Form) AndAlso frm.Controls.OfType(Of TextBox)().Any() Then
                frm.Controls.OfType(Of TextBox)().First().Text = CStr(reply)
                reply = DialogResult.OK
            Else
                Continue For
            End If
            If mReplies.Count > 0 Then mReplies.Dequeue()
            frm.DialogResult = CType(reply, DialogResult)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mTimer.Stop()
        mTimer.Dispose()
    End Sub

End Class
