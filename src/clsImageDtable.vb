' Keeps bitmaps in an in-memory DataTable keyed by upper-case file name without .BMP, and answers
' lookups by that key or by the original file name. fn_DT_AddImagesGeneric fills the table by
' scanning a folder for .bmp files. For each one it stores a copy of the bitmap with a running
' index, the key, a display name and the file name. The other functions find rows through the
' ImageKey primary key, or by filtering on ImageBmpFile. They return Nothing, "" or False for a
' blank or unknown key.
Option Explicit On
Option Strict On

Public Class clsImageDtable
    Inherits DataTable

    ''' <summary>
    ''' Last index number handed out. It starts at 0 so the first row gets 1, because 0 is reserved
    ''' to signal failure.
    ''' </summary>
    Private lNextIndexNo As Long = 0
    Private sTypeOfImages As String = ""

    Public Sub New(ByVal stTypeOfImages As String)

        Me.Clear()
        MyBase.Reset()

        Columns.Add("IndexNo", GetType(Long))
        Columns.Add("ImageKey")
        Columns.Add("Pic", GetType(Image))

        Columns.Add("ImageKeyProper")
        Columns.Add("ImageBmpFile")

        ' Because ImageKey is the primary key, Rows.Find searches by it, and adding a second row
        ' with the same key raises ConstraintException.
        PrimaryKey = New DataColumn() {Columns("ImageKey")}

        Me.DefaultView.Sort = "ImageKey ASC"
        lNextIndexNo = 0

        sTypeOfImages = stTypeOfImages

    End Sub

    ''' <summary>
    ''' Only an overflow of the Long can reach the catch. The 0 returned then is treated as failure
    ''' by fn_DT_AddImagesGeneric.
    ''' </summary>
    Private Function fnNextIndexNo() As Long
        Try
            lNextIndexNo = lNextIndexNo + 1
            fnNextIndexNo = lNextIndexNo
        Catch
            fnNextIndexNo = 0
        End Try
    End Function

    Public Function fn_DT_ImageExists(ByVal sImageKeyName As String) As Boolean

        If Trim(sImageKeyName) = "" Then
            fn_DT_ImageExists = False
        Else
            If Me.Rows.Find(sImageKeyName) IsNot Nothing Then
                'Found
                fn_DT_ImageExists = True
            Else
                'Not Found
                fn_DT_ImageExists = False
            End If
        End If

    End Function

    Public Function fn_DT_ImageFromKey(ByVal sImageKeyName As String) As Image

        If Trim(sImageKeyName) = "" Then

            fn_DT_ImageFromKey = Nothing

        Else

            Dim dr As DataRow = Me.Rows.Find(sImageKeyName)
            If dr IsNot Nothing Then

                ' The row's own Image instance is returned, so every caller shares the same
                ' object.
                fn_DT_ImageFromKey = CType(dr("Pic"), Image)
            Else
                fn_DT_ImageFromKey = Nothing
            End If

        End If

    End Function

    Public Function fn_DT_ImageKeyCheckAndGet(ByVal sImageKeyName As String, _
                                                ByRef DTimage As Image) As Boolean

        If Trim(sImageKeyName) = "" Then

            DTimage = Nothing
            fn_DT_ImageKeyCheckAndGet = False

        Else

            Dim dr As DataRow = Me.Rows.Find(sImageKeyName)

            If dr IsNot Nothing Then

                DTimage = CType(dr("Pic"), Image)

                fn_DT_ImageKeyCheckAndGet = True
            Else
                DTimage = Nothing
                fn_DT_ImageKeyCheckAndGet = False
            End If

        End If

    End Function

    Public Function fn_DT_ImageKeyCheckAndGetProperName(ByVal sImageKeyName As String, _
                                    ByRef sProperName As String) As Boolean

        If Trim(sImageKeyName) = "" Then

            sProperName = ""
            fn_DT_ImageKeyCheckAndGetProperName = False

        Else

            Dim dr As DataRow = Me.Rows.Find(sImageKeyName)

            If dr IsNot Nothing Then

                ' ImageKeyProper keeps the file name's original case, with .bmp removed and
                ' underscores turned into spaces.
                sProperName = CStr(dr("ImageKeyProper"))

                fn_DT_ImageKeyCheckAndGetProperName = True
            Else
                sProperName = ""
                fn_DT_ImageKeyCheckAndGetProperName = False
            End If

        End If

    End Function

    Public Function fn_DT_BMPexists(ByVal sImageBmp As String) As Boolean

        If Trim(sImageBmp) = "" Then

            fn_DT_BMPexists = False


        Else

            ' This filters on ImageBmpFile, the file name with its extension, so callers pass a
            ' name such as Big_Bird.bmp rather than a key.
            If (Me.Select("ImageBmpFile = " & "'" & fnQuotes(sImageBmp) & "'").Count) > 0 Then

                fn_DT_BMPexists = True

            Else

                fn_DT_BMPexists = False

            End If

        End If

    End Function

    ''' <summary>
    ''' Returns False with sfnError set when the folder setting is blank or the folder is missing.
    ''' Any later failure also returns False, but rows already added stay in the table. Finally
    ''' restores the cursor even on the early exits.
    ''' </summary>
    Public Function fn_DT_AddImagesGeneric(ByVal sImagesFolder As String, ByRef sfnError As String) As Boolean

        fn_DT_AddImagesGeneric = True

        Cursor.Current = Cursors.WaitCursor

        Try

            If sImagesFolder = "" Then

                fn_DT_AddImagesGeneric = False
                sfnError = sTypeOfImages & " Folder setting is missing !"
                Exit Function

            ElseIf Dir(sImagesFolder, FileAttribute.Directory) = "" Then

                fn_DT_AddImagesGeneric = False
                sfnError = sTypeOfImages & " Folder """ & sImagesFolder & """ cannot be found !"
                Exit Function

            End If

            sfnError = ""

            Dim sFileName As String
            Dim dr As DataRow = Nothing
            Dim lKey As Long 'indexno
            Dim stProperName As String
            Dim stImageBmpFile As String

            ' Dim with a pattern returns the first matching name, and each later Dir() returns the
            ' next one, ending with an empty string.
            sFileName = Dir(sImagesFolder & "\*.bmp")

            Do While sFileName <> ""
                stImageBmpFile = Trim(UCase(sFileName))
                If stImageBmpFile Like "*.BMP" Then
                    ' Example: Big_Bird.bmp gives ImageKey BIG_BIRD, ImageKeyProper Big Bird and
                    ' ImageBmpFile Big_Bird.bmp.
                    stImageBmpFile = Replace(stImageBmpFile, ".BMP", "")

                    stProperName = Replace(sFileName, ".BMP", "", 1, , CompareMethod.Text)
                    stProperName = Replace(stProperName, "_", " ")


                    lKey = fnNextIndexNo()

                    If lKey = 0 Then
                        fn_DT_AddImagesGeneric = False
                        sfnError = "Error getting with fnNextIndexNo in clsImageDtable.fn_DT_AddImagesGeneric"
                        Exit Do

                    End If
                    Try


                        dr = Me.NewRow
                        dr("IndexNo") = lKey 'create it
                        dr("ImageKey") = stImageBmpFile

                        Dim bmpFile As Bitmap
                        ' The loaded image is copied into a new Bitmap and then disposed, which
                        ' releases the lock Image.FromFile keeps on the file.
                        bmpFile = CType(Image.FromFile(IO.Path.Combine(sImagesFolder, sFileName)), Bitmap)

                        dr("Pic") = New Bitmap(bmpFile)
                        bmpFile.Dispose()

                        dr("ImageKeyProper") = stProperName
                        dr("ImageBmpFile") = sFileName
                        ' A duplicate key is dropped by the catch below, which disposes its bitmap.
                        ' Its index number was already used, so IndexNo can have gaps. Any other
                        ' exception, such as an unreadable bitmap, leaves the loop through the outer
                        ' catch, and earlier rows are kept.
                        Me.Rows.Add(dr)

                    Catch ex As Data.ConstraintException
                        CType(dr("Pic"), Bitmap).Dispose()
                    End Try
                End If
                sFileName = Dir()
            Loop

            GC.Collect()

        Catch ex As Exception
            fn_DT_AddImagesGeneric = False
            sfnError = ex.Message & " in fn_DT_AddImagesGeneric"

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Function
End Class
