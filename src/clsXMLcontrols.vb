' Reads and writes string settings stored as /MTcontrols/Section/Key elements of one XML file. The
' constructor loads the file. If that fails, bXMLbadError becomes True, and every later get or
' save shows an error and leaves the document alone, with the gets returning the default.
' GetSettingXML adds a missing key with its default through SaveSettingXML, which saves the file,
' while GetSettingXMLdontAdd only reads. SaveAndClose writes the document and releases it, so it
' has to be the last call.
Option Explicit On
Option Strict On

Public Class clsXMLcontrols
    '*******************************************************************************
    'Usage........: Class to install XML Functions
    '*******************************************************************************

    Private mDoc As New Xml.XmlDocument
    Private mXMLfile As String
    ''' <summary>
    ''' Set only when loading fails, and nothing in this class resets it.
    ''' </summary>
    Public bXMLbadError As Boolean = False

    ' Constructor - load the XML document.
    Public Sub New(ByVal Filename As String)
        Try
            mXMLfile = Filename
            mDoc.Load(Filename)
        Catch ex As Exception
            bXMLbadError = True

        End Try
    End Sub

    ' Save the document.
    Public Sub SaveAndClose()

        ' After this, mDoc is Nothing, so later gets or saves throw inside their Try and show a
        ' message box. A second SaveAndClose throws to its caller, because this method has no Try.
        If bXMLbadError = False Then
            mDoc.Save(mXMLfile)

            ' Release the XmlDocument to free resources.
            If (Not (mDoc Is Nothing)) Then
                mDoc = Nothing
            End If

        End If

    End Sub

    ' Return a setting.
    Public Function GetSettingXML(ByVal Section As String, _
     ByVal Key As String, _
     ByVal DefaultValue As String, _
     ByRef UsedDefault As Boolean) As String

        Try

            If bXMLbadError = True Then
                UsedDefault = True
                GetSettingXML = DefaultValue
                MessageBox.Show("Setting from MT_Settings.xml was not available" & vbCr & vbCr & "The file contains invalid XML!" & vbCr & vbCr & "in GetSettingXML", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                UsedDefault = False

                ' Find the node.
                Dim nde As Xml.XmlNode
                ' Section and Key are joined into the XPath unescaped, so each must be a plain
                ' element name.
                nde = mDoc.SelectSingleNode("/MTcontrols/" & Section & "/" & Key)

                ' Create the node with this default value if it is missing.
                If nde Is Nothing Then
                    GetSettingXML = DefaultValue
                    ' Adding the missing key saves the whole file at once, because bFileSave
                    ' defaults to True.
                    SaveSettingXML(Section, Key, DefaultValue)
                    UsedDefault = True
                Else
                    GetSettingXML = nde.InnerText
                    UsedDefault = False
                End If
            End If

        Catch ex As Exception
            ' After an exception the function returns Nothing, not DefaultValue.
            MessageBox.Show(ex.Message & " in GetSettingXML", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Function

    ' Return a setting.
    Public Function GetSettingXMLdontAdd(ByVal Section As String, _
     ByVal Key As String, _
     ByVal DefaultValue As String, _
     ByRef UsedDefault As Boolean) As String

        Try

            If bXMLbadError = True Then
                UsedDefault = True
                GetSettingXMLdontAdd = DefaultValue
                MessageBox.Show("Setting from MT_Settings.xml was not available" & vbCr & vbCr & "The file contains invalid XML!" & vbCr & vbCr & "in GetSettingXMLdontAdd", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                UsedDefault = False

                ' Find the node.
                Dim nde As Xml.XmlNode
                ' Unlike GetSettingXML, a missing key is not added and the file is not saved.
                nde = mDoc.SelectSingleNode("/MTcontrols/" & Section & "/" & Key)

                ' Return the default value if the node is missing.
                If nde Is Nothing Then
                    GetSettingXMLdontAdd = DefaultValue
                    UsedDefault = True
                Else
                    GetSettingXMLdontAdd = nde.InnerText
                    UsedDefault = False
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & " in GetSettingXMLdontAdd", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Function

    ' Set a setting.
    Public Sub SaveSettingXML(ByVal Section As String, _
     ByVal Key As String, _
     ByVal NewValue As String, _
     Optional ByRef bFileSave As Boolean = True)

        ' Pass bFileSave as False to make several changes and write them once, for example through
        ' SaveAndClose.
        Try

            If bXMLbadError = True Then
                MessageBox.Show("Saving to MT_Settings.xml was not available" & vbCr & vbCr & "The file contains invalid XML!" & vbCr & vbCr & "in SaveSettingXML", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' Find the Section node.
                Dim snde As Xml.XmlNode
                Dim nde As Xml.XmlNode
                Dim new_nde As Xml.XmlNode

                snde = mDoc.SelectSingleNode("/MTcontrols/" & Section)

                ' If the Section node doesn't exist, create it.
                If snde Is Nothing Then
                    ' If the root /MTcontrols is absent, snde is Nothing and AppendChild throws
                    ' into the catch.
                    snde = mDoc.SelectSingleNode("/MTcontrols")

                    new_nde = mDoc.CreateElement(Section)
                    snde.AppendChild(new_nde)

                    snde = mDoc.SelectSingleNode("/MTcontrols/" & Section)
                End If

                ' Find the Key node.
                nde = mDoc.SelectSingleNode("/MTcontrols/" & Section & "/" & Key)

                ' If the Key node doesn't exist, create it.
                If nde Is Nothing Then

                    Dim new_valnde As Xml.XmlNode
                    new_valnde = mDoc.CreateElement(Key)

                    ' A new key with a blank or whitespace-only value is created empty, while an
                    ' existing key receives NewValue exactly as passed.
                    If Trim(NewValue) <> "" Then
                        new_valnde.InnerText = NewValue
                    End If
                    snde.AppendChild(new_valnde)
                Else
                    ' The Key node exists. Update its value.
                    nde.InnerText = NewValue
                End If

                If bFileSave = True Then
                    mDoc.Save(mXMLfile)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & " in SaveSettingXML", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
