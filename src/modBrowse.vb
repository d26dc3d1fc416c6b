Module modBrowse

    ''' <summary>
    ''' Returns the chosen folder with trailing spaces trimmed, or Nothing on cancel. Errors are
    ''' shown here and never passed to the caller, who also gets Nothing.
    ''' </summary>
    Function BrowseFolder(ByVal szDialogTitle As String) As String

        'Displays a windows browse for folder dialog.
        'Returns the chosen folder or empty string if no folder was chosen.

        Dim dlg As FolderBrowserDialog
        Dim szSelectedPath As String

        Try

            dlg = New FolderBrowserDialog()

            dlg.Description = szDialogTitle
            ' Only existing folders can be picked.
            dlg.ShowNewFolderButton = False

            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                szSelectedPath = RTrim(dlg.SelectedPath)
                Return szSelectedPath
            Else
                Return Nothing
            End If

        Catch excep As Exception
            MessageBox.Show(excep.Message & " in Function BrowseFolder", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds the filter from keywords found anywhere in sFileDesc, ignoring case. Example: "Word,
    ''' Excel" with sDefault "excel" gives "Word Documents|*.doc;*.docx|Excel
    ''' Worksheets|*.xls;*.xlsx|All Files|*.*" and FilterIndex 2.
    ''' </summary>
    Function LocateFile(ByVal sCaption As String, ByVal sFileDesc As String, ByVal sDefault As String) As String

        'Displays a windows locate file.
        'sCaption is the a expanation of what you want this function to achieve, when it is called
        'sFileDesc is what sort of file you want to target, Txt, Word, Excel, Access
        'sDefault is what you want the initial filter to default to... ACCESS, WORD, EXCEL... ACCESS is typical
        'If you include these types into the Description, then it is more likely the default will work
        '"Word Documents|*.doc;*.docx", "Excel Worksheets|*.xls;*.xlsx"
        '"Access Databases|*.mdb;*.accdb"
        '"Text Files|*.txt"
        '"Sound Files|*.wav"

        Dim sLocateFile As String
        Dim bFoundIt As Boolean = False
        Dim sFilter As String = ""
        Dim iDefault As Integer = 0
        Dim iTypeCount As Integer = 0
        'Indexes of file-types

        Try

            Dim sFT As String = sFileDesc.ToUpper
            Dim sDef As String = sDefault.ToUpper

            '=== Use the file descript and default to build a variable filter

            If sFT Like "*WORD*" Then
                sFilter = sFilter & "Word Documents|*.doc;*.docx|"
                iTypeCount = iTypeCount + 1
                ' iDefault takes the 1-based position of the matching entry, counted as entries
                ' are added.
                If sDef = "WORD" Then iDefault = iTypeCount
            End If
            If sFT Like "*EXCEL*" Then
                sFilter = sFilter & "Excel Worksheets|*.xls;*.xlsx|"
                iTypeCount = iTypeCount + 1
                If sDef = "EXCEL" Then iDefault = iTypeCount
            End If
            If sFT Like "*ACCESS*" Then
                sFilter = sFilter & "Access Databases|*.mdb;*.accdb|"
                iTypeCount = iTypeCount + 1
                If sDef = "ACCESS" Then iDefault = iTypeCount
            End If
            If sFT Like "*TEXT*" Then
                sFilter = sFilter & "Text Files|*.txt|"
                iTypeCount = iTypeCount + 1
                If sDef = "TEXT" Then iDefault = iTypeCount
            End If
            If sFT Like "*SQB*" Then
                sFilter = sFilter & "SQB Files|*.sqb|"
                iTypeCount = iTypeCount + 1
                If sDef = "SQB" Then iDefault = iTypeCount
            End If
            If sFT Like "*WAV*" Then
                sFilter = sFilter & "Sound Files|*.wav|"
                iTypeCount = iTypeCount + 1
                If sDef = "WAV" Then iDefault = iTypeCount
            End If
            ' DATABASE is taken out first, so "Access Databases" does not also add the .dat entry.
            If sFT.Replace("DATABASE", "") Like "*DAT*" Then
                sFilter = sFilter & "SBS Country Files|*.dat|"
                iTypeCount = iTypeCount + 1
                If sDef = "DAT" Then iDefault = iTypeCount
            End If

            '=== Add "All Files" to the filter line
            sFilter = sFilter & "All Files|*.*"

            ' FilterIndex is 1-based. With no known type the only entry is All Files, so 1 selects
            ' it.
            If iTypeCount = 0 Then 'No pre-defined suitable file-types were found
                'so use the "All Files" file-type...
                'but report it has a missing file-type
                iDefault = 1
                MessageBox.Show("File type """ & sFileDesc & """ is missing within Function LocateFile", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf iDefault = 0 Then 'a suitable default file-type could not be found
                '=== Make the first line a default line incase it is different from the given sDefault
                iDefault = 1
            End If

            Dim dlg As New OpenFileDialog

            dlg.Title = sCaption
            dlg.Multiselect = False
            dlg.RestoreDirectory = True
            dlg.Filter = sFilter
            dlg.FilterIndex = iDefault

            ' Cancelling the dialog does not end the loop. Only a chosen file, or Yes in the
            ' confirm box, ends it, and Yes returns Nothing.
            Do
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    bFoundIt = True
                    sLocateFile = dlg.FileName
                Else
                    ' No is the default button, so pressing Enter reopens the file dialog.
                    If MessageBox.Show("A file was not selected!, do you wish to cancel ?", "Confirm", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                    MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        bFoundIt = True
                        sLocateFile = Nothing
                    Else
                        bFoundIt = False
                    End If
                End If
            Loop Until bFoundIt = True

            Return sLocateFile

        Catch excep As Exception
            MessageBox.Show(excep.Message & " in Function LocateFile", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try

    End Function


End Module
