<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReferences
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReferences))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkBasestationDefaults = New System.Windows.Forms.CheckBox()
        Me.Panel3sub = New System.Windows.Forms.Panel()
        Me.cmdOpersFolder = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtOpersFolder = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chkOpersEnabled = New System.Windows.Forms.CheckBox()
        Me.Panel2sub = New System.Windows.Forms.Panel()
        Me.cmdTypesFolder = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTypesFolder = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkTypesEnabled = New System.Windows.Forms.CheckBox()
        Me.Panel1sub = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCountriesFile = New System.Windows.Forms.TextBox()
        Me.cmdCountriesFile = New System.Windows.Forms.Button()
        Me.cmdFlagsFolder = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCountriesFolder = New System.Windows.Forms.TextBox()
        Me.chkCountrysEnabled = New System.Windows.Forms.CheckBox()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtBaseStationDb = New System.Windows.Forms.TextBox()
        Me.cmdBSdb = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel3sub.SuspendLayout()
        Me.Panel2sub.SuspendLayout()
        Me.Panel1sub.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(20, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(715, 34)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Files and Folders"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Location = New System.Drawing.Point(581, 548)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(94, 31)
        Me.cmdUpdate.TabIndex = 1
        Me.cmdUpdate.TabStop = False
        Me.cmdUpdate.Text = "Save"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(84, 548)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(94, 31)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.TabStop = False
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkBasestationDefaults)
        Me.Panel1.Controls.Add(Me.Panel3sub)
        Me.Panel1.Controls.Add(Me.chkOpersEnabled)
        Me.Panel1.Controls.Add(Me.Panel2sub)
        Me.Panel1.Controls.Add(Me.chkTypesEnabled)
        Me.Panel1.Controls.Add(Me.Panel1sub)
        Me.Panel1.Controls.Add(Me.chkCountrysEnabled)
        Me.Panel1.Location = New System.Drawing.Point(20, 105)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(715, 435)
        Me.Panel1.TabIndex = 12
        '
        'chkBasestationDefaults
        '
        Me.chkBasestationDefaults.AutoCheck = False
        Me.chkBasestationDefaults.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBasestationDefaults.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBasestationDefaults.Location = New System.Drawing.Point(256, 3)
        Me.chkBasestationDefaults.Name = "chkBasestationDefaults"
        Me.chkBasestationDefaults.Size = New System.Drawing.Size(201, 24)
        Me.chkBasestationDefaults.TabIndex = 0
        Me.chkBasestationDefaults.Text = "BaseStation Defaults"
        Me.chkBasestationDefaults.UseVisualStyleBackColor = True
        '
        'Panel3sub
        '
        Me.Panel3sub.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3sub.Controls.Add(Me.cmdOpersFolder)
        Me.Panel3sub.Controls.Add(Me.Label10)
        Me.Panel3sub.Controls.Add(Me.txtOpersFolder)
        Me.Panel3sub.Controls.Add(Me.Label11)
        Me.Panel3sub.Location = New System.Drawing.Point(3, 333)
        Me.Panel3sub.Name = "Panel3sub"
        Me.Panel3sub.Size = New System.Drawing.Size(707, 91)
        Me.Panel3sub.TabIndex = 20
        '
        'cmdOpersFolder
        '
        Me.cmdOpersFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOpersFolder.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOpersFolder.Location = New System.Drawing.Point(664, 54)
        Me.cmdOpersFolder.Name = "cmdOpersFolder"
        Me.cmdOpersFolder.Size = New System.Drawing.Size(33, 28)
        Me.cmdOpersFolder.TabIndex = 0
        Me.cmdOpersFolder.Text = "..."
        Me.cmdOpersFolder.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(13, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(137, 16)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Operator Logos Folder"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtOpersFolder
        '
        Me.txtOpersFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOpersFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOpersFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOpersFolder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpersFolder.Location = New System.Drawing.Point(13, 57)
        Me.txtOpersFolder.Margin = New System.Windows.Forms.Padding(6)
        Me.txtOpersFolder.Name = "txtOpersFolder"
        Me.txtOpersFolder.ReadOnly = True
        Me.txtOpersFolder.Size = New System.Drawing.Size(646, 22)
        Me.txtOpersFolder.TabIndex = 23
        Me.txtOpersFolder.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(13, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(266, 16)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = """Aircraft"" Table Column  -  OperatorFlagCode"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkOpersEnabled
        '
        Me.chkOpersEnabled.AutoSize = True
        Me.chkOpersEnabled.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOpersEnabled.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpersEnabled.Location = New System.Drawing.Point(9, 312)
        Me.chkOpersEnabled.Name = "chkOpersEnabled"
        Me.chkOpersEnabled.Size = New System.Drawing.Size(306, 23)
        Me.chkOpersEnabled.TabIndex = 3
        Me.chkOpersEnabled.Text = "Operator Flag Code ""OperatorFlags"""
        Me.chkOpersEnabled.UseVisualStyleBackColor = True
        '
        'Panel2sub
        '
        Me.Panel2sub.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2sub.Controls.Add(Me.cmdTypesFolder)
        Me.Panel2sub.Controls.Add(Me.Label7)
        Me.Panel2sub.Controls.Add(Me.txtTypesFolder)
        Me.Panel2sub.Controls.Add(Me.Label9)
        Me.Panel2sub.Location = New System.Drawing.Point(4, 198)
        Me.Panel2sub.Name = "Panel2sub"
        Me.Panel2sub.Size = New System.Drawing.Size(707, 91)
        Me.Panel2sub.TabIndex = 17
        '
        'cmdTypesFolder
        '
        Me.cmdTypesFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTypesFolder.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTypesFolder.Location = New System.Drawing.Point(664, 54)
        Me.cmdTypesFolder.Name = "cmdTypesFolder"
        Me.cmdTypesFolder.Size = New System.Drawing.Size(33, 28)
        Me.cmdTypesFolder.TabIndex = 0
        Me.cmdTypesFolder.Text = "..."
        Me.cmdTypesFolder.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(13, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 16)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Type Silhouettes Folder"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTypesFolder
        '
        Me.txtTypesFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTypesFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTypesFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTypesFolder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTypesFolder.Location = New System.Drawing.Point(13, 57)
        Me.txtTypesFolder.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTypesFolder.Name = "txtTypesFolder"
        Me.txtTypesFolder.ReadOnly = True
        Me.txtTypesFolder.Size = New System.Drawing.Size(646, 22)
        Me.txtTypesFolder.TabIndex = 22
        Me.txtTypesFolder.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(13, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(249, 16)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = """Aircraft"" Table Column  -  ICAOTypeCode"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkTypesEnabled
        '
        Me.chkTypesEnabled.AutoSize = True
        Me.chkTypesEnabled.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTypesEnabled.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTypesEnabled.Location = New System.Drawing.Point(12, 177)
        Me.chkTypesEnabled.Name = "chkTypesEnabled"
        Me.chkTypesEnabled.Size = New System.Drawing.Size(237, 23)
        Me.chkTypesEnabled.TabIndex = 2
        Me.chkTypesEnabled.Text = "ICAO Type ""OperatorFlags"""
        Me.chkTypesEnabled.UseVisualStyleBackColor = True
        '
        'Panel1sub
        '
        Me.Panel1sub.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1sub.Controls.Add(Me.Label2)
        Me.Panel1sub.Controls.Add(Me.txtCountriesFile)
        Me.Panel1sub.Controls.Add(Me.cmdCountriesFile)
        Me.Panel1sub.Controls.Add(Me.cmdFlagsFolder)
        Me.Panel1sub.Controls.Add(Me.Label3)
        Me.Panel1sub.Controls.Add(Me.txtCountriesFolder)
        Me.Panel1sub.Location = New System.Drawing.Point(3, 48)
        Me.Panel1sub.Name = "Panel1sub"
        Me.Panel1sub.Size = New System.Drawing.Size(707, 108)
        Me.Panel1sub.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(13, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 16)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Countries.dat File"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCountriesFile
        '
        Me.txtCountriesFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountriesFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCountriesFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountriesFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountriesFile.Location = New System.Drawing.Point(13, 26)
        Me.txtCountriesFile.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCountriesFile.Name = "txtCountriesFile"
        Me.txtCountriesFile.ReadOnly = True
        Me.txtCountriesFile.Size = New System.Drawing.Size(646, 22)
        Me.txtCountriesFile.TabIndex = 50
        Me.txtCountriesFile.TabStop = False
        '
        'cmdCountriesFile
        '
        Me.cmdCountriesFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCountriesFile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCountriesFile.Location = New System.Drawing.Point(664, 23)
        Me.cmdCountriesFile.Name = "cmdCountriesFile"
        Me.cmdCountriesFile.Size = New System.Drawing.Size(33, 28)
        Me.cmdCountriesFile.TabIndex = 2
        Me.cmdCountriesFile.Text = "..."
        Me.cmdCountriesFile.UseVisualStyleBackColor = True
        '
        'cmdFlagsFolder
        '
        Me.cmdFlagsFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFlagsFolder.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFlagsFolder.Location = New System.Drawing.Point(664, 76)
        Me.cmdFlagsFolder.Name = "cmdFlagsFolder"
        Me.cmdFlagsFolder.Size = New System.Drawing.Size(33, 28)
        Me.cmdFlagsFolder.TabIndex = 3
        Me.cmdFlagsFolder.Text = "..."
        Me.cmdFlagsFolder.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(13, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 16)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Country Flags Folder"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCountriesFolder
        '
        Me.txtCountriesFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountriesFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCountriesFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountriesFolder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountriesFolder.Location = New System.Drawing.Point(13, 79)
        Me.txtCountriesFolder.Margin = New System.Windows.Forms.Padding(6)
        Me.txtCountriesFolder.Name = "txtCountriesFolder"
        Me.txtCountriesFolder.ReadOnly = True
        Me.txtCountriesFolder.Size = New System.Drawing.Size(646, 22)
        Me.txtCountriesFolder.TabIndex = 15
        Me.txtCountriesFolder.TabStop = False
        '
        'chkCountrysEnabled
        '
        Me.chkCountrysEnabled.AutoSize = True
        Me.chkCountrysEnabled.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCountrysEnabled.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCountrysEnabled.Location = New System.Drawing.Point(9, 27)
        Me.chkCountrysEnabled.Name = "chkCountrysEnabled"
        Me.chkCountrysEnabled.Size = New System.Drawing.Size(196, 23)
        Me.chkCountrysEnabled.TabIndex = 1
        Me.chkCountrysEnabled.Tag = " "
        Me.chkCountrysEnabled.Text = "Country ""BMPFlags""  "
        Me.chkCountrysEnabled.UseVisualStyleBackColor = True
        '
        'lblProgress
        '
        Me.lblProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblProgress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProgress.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgress.ForeColor = System.Drawing.Color.Black
        Me.lblProgress.Location = New System.Drawing.Point(84, 559)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProgress.Size = New System.Drawing.Size(588, 18)
        Me.lblProgress.TabIndex = 36
        Me.lblProgress.Text = "Load Progress"
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblProgress.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.ProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(7, Byte), Integer))
        Me.ProgressBar1.Location = New System.Drawing.Point(84, 586)
        Me.ProgressBar1.MarqueeAnimationSpeed = 14
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(589, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 37
        Me.ProgressBar1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(37, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 19)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "BaseStation.sqb"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBaseStationDb
        '
        Me.txtBaseStationDb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBaseStationDb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBaseStationDb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBaseStationDb.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseStationDb.Location = New System.Drawing.Point(37, 61)
        Me.txtBaseStationDb.Margin = New System.Windows.Forms.Padding(6)
        Me.txtBaseStationDb.Name = "txtBaseStationDb"
        Me.txtBaseStationDb.ReadOnly = True
        Me.txtBaseStationDb.Size = New System.Drawing.Size(646, 22)
        Me.txtBaseStationDb.TabIndex = 53
        Me.txtBaseStationDb.TabStop = False
        '
        'cmdBSdb
        '
        Me.cmdBSdb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBSdb.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBSdb.Location = New System.Drawing.Point(688, 58)
        Me.cmdBSdb.Name = "cmdBSdb"
        Me.cmdBSdb.Size = New System.Drawing.Size(33, 28)
        Me.cmdBSdb.TabIndex = 0
        Me.cmdBSdb.Text = "..."
        Me.cmdBSdb.UseVisualStyleBackColor = True
        '
        'frmReferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(757, 619)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtBaseStationDb)
        Me.Controls.Add(Me.cmdBSdb)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblProgress)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReferences"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "References"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3sub.ResumeLayout(False)
        Me.Panel3sub.PerformLayout()
        Me.Panel2sub.ResumeLayout(False)
        Me.Panel2sub.PerformLayout()
        Me.Panel1sub.ResumeLayout(False)
        Me.Panel1sub.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkCountrysEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1sub As System.Windows.Forms.Panel
    Friend WithEvents cmdFlagsFolder As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txtCountriesFolder As System.Windows.Forms.TextBox
    Public WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txtCountriesFile As System.Windows.Forms.TextBox
    Friend WithEvents cmdCountriesFile As System.Windows.Forms.Button
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents chkBasestationDefaults As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3sub As System.Windows.Forms.Panel
    Friend WithEvents cmdOpersFolder As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents txtOpersFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkOpersEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2sub As System.Windows.Forms.Panel
    Friend WithEvents cmdTypesFolder As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents txtTypesFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkTypesEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents txtBaseStationDb As System.Windows.Forms.TextBox
    Friend WithEvents cmdBSdb As System.Windows.Forms.Button
End Class
