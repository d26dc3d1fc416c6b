Partial Class frmAircraftMaintListBasic
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAircraftMaintListBasic))
        Me.txtBSdisplay = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txt2LastModified = New System.Windows.Forms.TextBox()
        Me.chkLMnow = New System.Windows.Forms.CheckBox()
        Me.txt2FirstCreated = New System.Windows.Forms.TextBox()
        Me.chkFCnow = New System.Windows.Forms.CheckBox()
        Me.pbOperImage = New System.Windows.Forms.PictureBox()
        Me.pbTypeImage = New System.Windows.Forms.PictureBox()
        Me.chk2Interested = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txt2CofAExpiry = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txt2SerialNo = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txt2DeRegDate = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txt2CurrentRegDate = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txt2UserTag = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt2CofACategory = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txt2Engines = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txt2ICAOTypeCode = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txt2FirstRegDate = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txt2PreviousID = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt2YearBuilt = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt2MTOW = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txt2AircraftClass = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txt2GenericName = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txt2Type = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt2Status = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txt2Country = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt2UserNotes = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt2TotalHours = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt2RegisteredOwners = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt2OwnershipStatus = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt2OperatorFlagCode = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt2PopularName = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt2Manufacturer = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt2Registration = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt2ModeSCountry = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.chk3UserBool5 = New System.Windows.Forms.CheckBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.chk3UserBool3 = New System.Windows.Forms.CheckBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.chk3UserBool2 = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.chk3UserBool1 = New System.Windows.Forms.CheckBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txt3UserString3 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txt3UserString5 = New System.Windows.Forms.TextBox()
        Me.chk3UserBool4 = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txt3UserString4 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txt3UserString2 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txt3UserString1 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txt3UserInt5 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txt3UserInt4 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txt3UserInt3 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txt3UserInt2 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txt3UserInt1 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txt3PictureURL3 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txt3PictureURL2 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txt3PictureURL1 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txt3InfoURL = New System.Windows.Forms.TextBox()
        Me.cmdCountrieToCountry = New System.Windows.Forms.Button()
        Me.lblModeS = New System.Windows.Forms.Label()
        Me.txtModeS = New System.Windows.Forms.TextBox()
        Me.cmdBSrefresh = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.pbCountryImageDat = New System.Windows.Forms.PictureBox()
        Me.lblCtryDat = New System.Windows.Forms.Label()
        Me.txtCountriesDat = New System.Windows.Forms.TextBox()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.pbOperImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTypeImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.pbCountryImageDat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtBSdisplay
        '
        Me.txtBSdisplay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBSdisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBSdisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBSdisplay.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSdisplay.Location = New System.Drawing.Point(18, 4)
        Me.txtBSdisplay.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBSdisplay.Name = "txtBSdisplay"
        Me.txtBSdisplay.ReadOnly = True
        Me.txtBSdisplay.Size = New System.Drawing.Size(883, 26)
        Me.txtBSdisplay.TabIndex = 2
        Me.txtBSdisplay.TabStop = False
        Me.txtBSdisplay.WordWrap = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(18, 35)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(883, 545)
        Me.TabControl1.TabIndex = 108
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.txt2LastModified)
        Me.TabPage2.Controls.Add(Me.chkLMnow)
        Me.TabPage2.Controls.Add(Me.txt2FirstCreated)
        Me.TabPage2.Controls.Add(Me.chkFCnow)
        Me.TabPage2.Controls.Add(Me.pbOperImage)
        Me.TabPage2.Controls.Add(Me.pbTypeImage)
        Me.TabPage2.Controls.Add(Me.chk2Interested)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.txt2CofAExpiry)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.txt2SerialNo)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.txt2DeRegDate)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.txt2CurrentRegDate)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.txt2UserTag)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.txt2CofACategory)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.txt2Engines)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.txt2ICAOTypeCode)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.txt2FirstRegDate)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.txt2PreviousID)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.txt2YearBuilt)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.txt2MTOW)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.txt2AircraftClass)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.txt2GenericName)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.txt2Type)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.txt2Status)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.txt2Country)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.txt2UserNotes)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.txt2TotalHours)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.txt2RegisteredOwners)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.txt2OwnershipStatus)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.txt2OperatorFlagCode)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.txt2PopularName)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.txt2Manufacturer)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.txt2Registration)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.txt2ModeSCountry)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(875, 516)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Page 1"
        '
        'txt2LastModified
        '
        Me.txt2LastModified.BackColor = System.Drawing.Color.White
        Me.txt2LastModified.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2LastModified.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2LastModified.Location = New System.Drawing.Point(657, 28)
        Me.txt2LastModified.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2LastModified.MaxLength = 10
        Me.txt2LastModified.Name = "txt2LastModified"
        Me.txt2LastModified.ReadOnly = True
        Me.txt2LastModified.Size = New System.Drawing.Size(205, 26)
        Me.txt2LastModified.TabIndex = 175
        '
        'chkLMnow
        '
        Me.chkLMnow.AutoSize = True
        Me.chkLMnow.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLMnow.ForeColor = System.Drawing.Color.White
        Me.chkLMnow.Location = New System.Drawing.Point(802, 7)
        Me.chkLMnow.Name = "chkLMnow"
        Me.chkLMnow.Size = New System.Drawing.Size(63, 23)
        Me.chkLMnow.TabIndex = 204
        Me.chkLMnow.Text = "Now"
        Me.chkLMnow.UseVisualStyleBackColor = True
        '
        'txt2FirstCreated
        '
        Me.txt2FirstCreated.BackColor = System.Drawing.Color.White
        Me.txt2FirstCreated.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2FirstCreated.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2FirstCreated.Location = New System.Drawing.Point(442, 28)
        Me.txt2FirstCreated.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2FirstCreated.MaxLength = 10
        Me.txt2FirstCreated.Name = "txt2FirstCreated"
        Me.txt2FirstCreated.ReadOnly = True
        Me.txt2FirstCreated.Size = New System.Drawing.Size(205, 26)
        Me.txt2FirstCreated.TabIndex = 157
        '
        'chkFCnow
        '
        Me.chkFCnow.AutoSize = True
        Me.chkFCnow.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFCnow.ForeColor = System.Drawing.Color.White
        Me.chkFCnow.Location = New System.Drawing.Point(588, 7)
        Me.chkFCnow.Name = "chkFCnow"
        Me.chkFCnow.Size = New System.Drawing.Size(63, 23)
        Me.chkFCnow.TabIndex = 203
        Me.chkFCnow.Text = "Now"
        Me.chkFCnow.UseVisualStyleBackColor = True
        '
        'pbOperImage
        '
        Me.pbOperImage.BackColor = System.Drawing.Color.White
        Me.pbOperImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbOperImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbOperImage.Location = New System.Drawing.Point(126, 226)
        Me.pbOperImage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbOperImage.Name = "pbOperImage"
        Me.pbOperImage.Size = New System.Drawing.Size(91, 26)
        Me.pbOperImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbOperImage.TabIndex = 200
        Me.pbOperImage.TabStop = False
        '
        'pbTypeImage
        '
        Me.pbTypeImage.BackColor = System.Drawing.Color.White
        Me.pbTypeImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbTypeImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbTypeImage.Location = New System.Drawing.Point(556, 170)
        Me.pbTypeImage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbTypeImage.Name = "pbTypeImage"
        Me.pbTypeImage.Size = New System.Drawing.Size(91, 26)
        Me.pbTypeImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbTypeImage.TabIndex = 199
        Me.pbTypeImage.TabStop = False
        '
        'chk2Interested
        '
        Me.chk2Interested.AutoSize = True
        Me.chk2Interested.Location = New System.Drawing.Point(657, 426)
        Me.chk2Interested.Name = "chk2Interested"
        Me.chk2Interested.Size = New System.Drawing.Size(15, 14)
        Me.chk2Interested.TabIndex = 189
        Me.chk2Interested.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(674, 420)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(133, 23)
        Me.Label45.TabIndex = 188
        Me.Label45.Text = "Interested"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(657, 285)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(205, 23)
        Me.Label47.TabIndex = 184
        Me.Label47.Text = "CofA Expiry"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2CofAExpiry
        '
        Me.txt2CofAExpiry.BackColor = System.Drawing.Color.White
        Me.txt2CofAExpiry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2CofAExpiry.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2CofAExpiry.Location = New System.Drawing.Point(657, 308)
        Me.txt2CofAExpiry.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2CofAExpiry.MaxLength = 10
        Me.txt2CofAExpiry.Name = "txt2CofAExpiry"
        Me.txt2CofAExpiry.Size = New System.Drawing.Size(205, 26)
        Me.txt2CofAExpiry.TabIndex = 185
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(657, 173)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(205, 23)
        Me.Label49.TabIndex = 180
        Me.Label49.Text = "Serial No"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2SerialNo
        '
        Me.txt2SerialNo.BackColor = System.Drawing.Color.White
        Me.txt2SerialNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2SerialNo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2SerialNo.Location = New System.Drawing.Point(657, 196)
        Me.txt2SerialNo.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2SerialNo.MaxLength = 30
        Me.txt2SerialNo.Name = "txt2SerialNo"
        Me.txt2SerialNo.Size = New System.Drawing.Size(205, 26)
        Me.txt2SerialNo.TabIndex = 181
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(657, 117)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(205, 23)
        Me.Label50.TabIndex = 178
        Me.Label50.Text = "DeReg Date"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2DeRegDate
        '
        Me.txt2DeRegDate.BackColor = System.Drawing.Color.White
        Me.txt2DeRegDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2DeRegDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2DeRegDate.Location = New System.Drawing.Point(657, 140)
        Me.txt2DeRegDate.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2DeRegDate.MaxLength = 10
        Me.txt2DeRegDate.Name = "txt2DeRegDate"
        Me.txt2DeRegDate.Size = New System.Drawing.Size(205, 26)
        Me.txt2DeRegDate.TabIndex = 179
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(657, 61)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(205, 23)
        Me.Label51.TabIndex = 176
        Me.Label51.Text = "Current Reg Date"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2CurrentRegDate
        '
        Me.txt2CurrentRegDate.BackColor = System.Drawing.Color.White
        Me.txt2CurrentRegDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2CurrentRegDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2CurrentRegDate.Location = New System.Drawing.Point(657, 84)
        Me.txt2CurrentRegDate.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2CurrentRegDate.MaxLength = 10
        Me.txt2CurrentRegDate.Name = "txt2CurrentRegDate"
        Me.txt2CurrentRegDate.Size = New System.Drawing.Size(205, 26)
        Me.txt2CurrentRegDate.TabIndex = 177
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(657, 5)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(205, 23)
        Me.Label52.TabIndex = 174
        Me.Label52.Text = "Last Modified .."
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(442, 397)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(205, 23)
        Me.Label36.TabIndex = 170
        Me.Label36.Text = "User Tag"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2UserTag
        '
        Me.txt2UserTag.BackColor = System.Drawing.Color.White
        Me.txt2UserTag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2UserTag.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2UserTag.Location = New System.Drawing.Point(442, 420)
        Me.txt2UserTag.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2UserTag.MaxLength = 5
        Me.txt2UserTag.Name = "txt2UserTag"
        Me.txt2UserTag.Size = New System.Drawing.Size(205, 26)
        Me.txt2UserTag.TabIndex = 171
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(442, 285)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(205, 23)
        Me.Label38.TabIndex = 166
        Me.Label38.Text = "CofA Category"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2CofACategory
        '
        Me.txt2CofACategory.BackColor = System.Drawing.Color.White
        Me.txt2CofACategory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2CofACategory.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2CofACategory.Location = New System.Drawing.Point(442, 308)
        Me.txt2CofACategory.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2CofACategory.MaxLength = 30
        Me.txt2CofACategory.Name = "txt2CofACategory"
        Me.txt2CofACategory.Size = New System.Drawing.Size(205, 26)
        Me.txt2CofACategory.TabIndex = 167
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(547, 229)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(205, 23)
        Me.Label39.TabIndex = 164
        Me.Label39.Text = "Engines"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2Engines
        '
        Me.txt2Engines.BackColor = System.Drawing.Color.White
        Me.txt2Engines.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2Engines.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2Engines.Location = New System.Drawing.Point(547, 252)
        Me.txt2Engines.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2Engines.MaxLength = 40
        Me.txt2Engines.Name = "txt2Engines"
        Me.txt2Engines.Size = New System.Drawing.Size(315, 26)
        Me.txt2Engines.TabIndex = 165
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(442, 171)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(205, 23)
        Me.Label40.TabIndex = 162
        Me.Label40.Text = "ICAO Type Cd .."
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2ICAOTypeCode
        '
        Me.txt2ICAOTypeCode.BackColor = System.Drawing.Color.White
        Me.txt2ICAOTypeCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2ICAOTypeCode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2ICAOTypeCode.Location = New System.Drawing.Point(442, 196)
        Me.txt2ICAOTypeCode.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2ICAOTypeCode.MaxLength = 10
        Me.txt2ICAOTypeCode.Name = "txt2ICAOTypeCode"
        Me.txt2ICAOTypeCode.Size = New System.Drawing.Size(205, 26)
        Me.txt2ICAOTypeCode.TabIndex = 163
        Me.txt2ICAOTypeCode.Tag = "ICAOTYPECODE"
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(442, 117)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(205, 23)
        Me.Label41.TabIndex = 160
        Me.Label41.Text = "First Reg Date"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2FirstRegDate
        '
        Me.txt2FirstRegDate.BackColor = System.Drawing.Color.White
        Me.txt2FirstRegDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2FirstRegDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2FirstRegDate.Location = New System.Drawing.Point(442, 140)
        Me.txt2FirstRegDate.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2FirstRegDate.MaxLength = 10
        Me.txt2FirstRegDate.Name = "txt2FirstRegDate"
        Me.txt2FirstRegDate.Size = New System.Drawing.Size(205, 26)
        Me.txt2FirstRegDate.TabIndex = 161
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(442, 61)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(205, 23)
        Me.Label42.TabIndex = 158
        Me.Label42.Text = "Previous ID"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2PreviousID
        '
        Me.txt2PreviousID.BackColor = System.Drawing.Color.White
        Me.txt2PreviousID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2PreviousID.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2PreviousID.Location = New System.Drawing.Point(442, 84)
        Me.txt2PreviousID.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2PreviousID.MaxLength = 10
        Me.txt2PreviousID.Name = "txt2PreviousID"
        Me.txt2PreviousID.Size = New System.Drawing.Size(205, 26)
        Me.txt2PreviousID.TabIndex = 159
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(442, 5)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(205, 23)
        Me.Label43.TabIndex = 156
        Me.Label43.Text = "First Created .."
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(227, 397)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(205, 23)
        Me.Label27.TabIndex = 152
        Me.Label27.Text = "Year Built"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2YearBuilt
        '
        Me.txt2YearBuilt.BackColor = System.Drawing.Color.White
        Me.txt2YearBuilt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2YearBuilt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2YearBuilt.Location = New System.Drawing.Point(227, 420)
        Me.txt2YearBuilt.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2YearBuilt.MaxLength = 4
        Me.txt2YearBuilt.Name = "txt2YearBuilt"
        Me.txt2YearBuilt.Size = New System.Drawing.Size(205, 26)
        Me.txt2YearBuilt.TabIndex = 153
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(227, 285)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(205, 23)
        Me.Label29.TabIndex = 148
        Me.Label29.Text = "MTOW"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2MTOW
        '
        Me.txt2MTOW.BackColor = System.Drawing.Color.White
        Me.txt2MTOW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2MTOW.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2MTOW.Location = New System.Drawing.Point(227, 308)
        Me.txt2MTOW.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2MTOW.MaxLength = 10
        Me.txt2MTOW.Name = "txt2MTOW"
        Me.txt2MTOW.Size = New System.Drawing.Size(205, 26)
        Me.txt2MTOW.TabIndex = 149
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(227, 229)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(205, 23)
        Me.Label30.TabIndex = 146
        Me.Label30.Text = "Aircraft Class"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2AircraftClass
        '
        Me.txt2AircraftClass.BackColor = System.Drawing.Color.White
        Me.txt2AircraftClass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2AircraftClass.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2AircraftClass.Location = New System.Drawing.Point(227, 252)
        Me.txt2AircraftClass.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2AircraftClass.MaxLength = 20
        Me.txt2AircraftClass.Name = "txt2AircraftClass"
        Me.txt2AircraftClass.Size = New System.Drawing.Size(310, 26)
        Me.txt2AircraftClass.TabIndex = 147
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(227, 173)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(205, 23)
        Me.Label31.TabIndex = 144
        Me.Label31.Text = "Generic Name"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2GenericName
        '
        Me.txt2GenericName.BackColor = System.Drawing.Color.White
        Me.txt2GenericName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2GenericName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2GenericName.Location = New System.Drawing.Point(227, 196)
        Me.txt2GenericName.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2GenericName.MaxLength = 20
        Me.txt2GenericName.Name = "txt2GenericName"
        Me.txt2GenericName.Size = New System.Drawing.Size(205, 26)
        Me.txt2GenericName.TabIndex = 145
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(227, 117)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(205, 23)
        Me.Label32.TabIndex = 142
        Me.Label32.Text = "Type"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2Type
        '
        Me.txt2Type.BackColor = System.Drawing.Color.White
        Me.txt2Type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2Type.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2Type.Location = New System.Drawing.Point(227, 140)
        Me.txt2Type.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2Type.MaxLength = 40
        Me.txt2Type.Name = "txt2Type"
        Me.txt2Type.Size = New System.Drawing.Size(205, 26)
        Me.txt2Type.TabIndex = 143
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(227, 61)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(205, 23)
        Me.Label33.TabIndex = 140
        Me.Label33.Text = "Status"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2Status
        '
        Me.txt2Status.BackColor = System.Drawing.Color.White
        Me.txt2Status.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2Status.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2Status.Location = New System.Drawing.Point(227, 84)
        Me.txt2Status.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2Status.MaxLength = 10
        Me.txt2Status.Name = "txt2Status"
        Me.txt2Status.Size = New System.Drawing.Size(205, 26)
        Me.txt2Status.TabIndex = 141
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(227, 5)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(205, 23)
        Me.Label34.TabIndex = 138
        Me.Label34.Text = "Country"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2Country
        '
        Me.txt2Country.BackColor = System.Drawing.Color.White
        Me.txt2Country.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2Country.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2Country.Location = New System.Drawing.Point(227, 28)
        Me.txt2Country.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2Country.MaxLength = 24
        Me.txt2Country.Name = "txt2Country"
        Me.txt2Country.Size = New System.Drawing.Size(205, 26)
        Me.txt2Country.TabIndex = 139
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(12, 453)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(205, 23)
        Me.Label25.TabIndex = 136
        Me.Label25.Text = "User Notes"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2UserNotes
        '
        Me.txt2UserNotes.BackColor = System.Drawing.Color.White
        Me.txt2UserNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2UserNotes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2UserNotes.Location = New System.Drawing.Point(12, 476)
        Me.txt2UserNotes.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2UserNotes.MaxLength = 300
        Me.txt2UserNotes.Multiline = True
        Me.txt2UserNotes.Name = "txt2UserNotes"
        Me.txt2UserNotes.Size = New System.Drawing.Size(850, 26)
        Me.txt2UserNotes.TabIndex = 137
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(12, 397)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(205, 23)
        Me.Label24.TabIndex = 134
        Me.Label24.Text = "Total Hours"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2TotalHours
        '
        Me.txt2TotalHours.BackColor = System.Drawing.Color.White
        Me.txt2TotalHours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2TotalHours.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2TotalHours.Location = New System.Drawing.Point(12, 420)
        Me.txt2TotalHours.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2TotalHours.MaxLength = 20
        Me.txt2TotalHours.Name = "txt2TotalHours"
        Me.txt2TotalHours.Size = New System.Drawing.Size(205, 26)
        Me.txt2TotalHours.TabIndex = 135
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(12, 341)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(205, 23)
        Me.Label23.TabIndex = 132
        Me.Label23.Text = "Registered Owners"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2RegisteredOwners
        '
        Me.txt2RegisteredOwners.BackColor = System.Drawing.Color.White
        Me.txt2RegisteredOwners.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2RegisteredOwners.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2RegisteredOwners.Location = New System.Drawing.Point(12, 364)
        Me.txt2RegisteredOwners.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2RegisteredOwners.MaxLength = 100
        Me.txt2RegisteredOwners.Name = "txt2RegisteredOwners"
        Me.txt2RegisteredOwners.Size = New System.Drawing.Size(850, 26)
        Me.txt2RegisteredOwners.TabIndex = 133
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(12, 285)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(205, 23)
        Me.Label22.TabIndex = 130
        Me.Label22.Text = "Ownership Status"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2OwnershipStatus
        '
        Me.txt2OwnershipStatus.BackColor = System.Drawing.Color.White
        Me.txt2OwnershipStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2OwnershipStatus.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2OwnershipStatus.Location = New System.Drawing.Point(12, 308)
        Me.txt2OwnershipStatus.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2OwnershipStatus.MaxLength = 10
        Me.txt2OwnershipStatus.Name = "txt2OwnershipStatus"
        Me.txt2OwnershipStatus.Size = New System.Drawing.Size(205, 26)
        Me.txt2OwnershipStatus.TabIndex = 131
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(12, 229)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(205, 23)
        Me.Label21.TabIndex = 128
        Me.Label21.Text = "Op Flag Cd .."
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2OperatorFlagCode
        '
        Me.txt2OperatorFlagCode.BackColor = System.Drawing.Color.White
        Me.txt2OperatorFlagCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2OperatorFlagCode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2OperatorFlagCode.Location = New System.Drawing.Point(12, 252)
        Me.txt2OperatorFlagCode.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2OperatorFlagCode.MaxLength = 20
        Me.txt2OperatorFlagCode.Name = "txt2OperatorFlagCode"
        Me.txt2OperatorFlagCode.Size = New System.Drawing.Size(205, 26)
        Me.txt2OperatorFlagCode.TabIndex = 129
        Me.txt2OperatorFlagCode.Tag = "OPERATORFLAGCODE"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(12, 173)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(205, 23)
        Me.Label20.TabIndex = 126
        Me.Label20.Text = "Popular Name"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2PopularName
        '
        Me.txt2PopularName.BackColor = System.Drawing.Color.White
        Me.txt2PopularName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2PopularName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2PopularName.Location = New System.Drawing.Point(12, 196)
        Me.txt2PopularName.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2PopularName.MaxLength = 20
        Me.txt2PopularName.Name = "txt2PopularName"
        Me.txt2PopularName.Size = New System.Drawing.Size(205, 26)
        Me.txt2PopularName.TabIndex = 127
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(12, 117)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(205, 23)
        Me.Label19.TabIndex = 124
        Me.Label19.Text = "Manufacturer"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2Manufacturer
        '
        Me.txt2Manufacturer.BackColor = System.Drawing.Color.White
        Me.txt2Manufacturer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2Manufacturer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2Manufacturer.Location = New System.Drawing.Point(12, 140)
        Me.txt2Manufacturer.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2Manufacturer.MaxLength = 60
        Me.txt2Manufacturer.Name = "txt2Manufacturer"
        Me.txt2Manufacturer.Size = New System.Drawing.Size(205, 26)
        Me.txt2Manufacturer.TabIndex = 125
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(205, 23)
        Me.Label3.TabIndex = 122
        Me.Label3.Text = "Registration"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2Registration
        '
        Me.txt2Registration.BackColor = System.Drawing.Color.White
        Me.txt2Registration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2Registration.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt2Registration.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2Registration.Location = New System.Drawing.Point(12, 84)
        Me.txt2Registration.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2Registration.MaxLength = 20
        Me.txt2Registration.Name = "txt2Registration"
        Me.txt2Registration.Size = New System.Drawing.Size(205, 26)
        Me.txt2Registration.TabIndex = 123
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(205, 23)
        Me.Label2.TabIndex = 120
        Me.Label2.Text = "ModeS Country"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt2ModeSCountry
        '
        Me.txt2ModeSCountry.BackColor = System.Drawing.Color.White
        Me.txt2ModeSCountry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt2ModeSCountry.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2ModeSCountry.Location = New System.Drawing.Point(12, 28)
        Me.txt2ModeSCountry.Margin = New System.Windows.Forms.Padding(7)
        Me.txt2ModeSCountry.MaxLength = 24
        Me.txt2ModeSCountry.Name = "txt2ModeSCountry"
        Me.txt2ModeSCountry.Size = New System.Drawing.Size(205, 26)
        Me.txt2ModeSCountry.TabIndex = 121
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.chk3UserBool5)
        Me.TabPage3.Controls.Add(Me.Label64)
        Me.TabPage3.Controls.Add(Me.chk3UserBool3)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.chk3UserBool2)
        Me.TabPage3.Controls.Add(Me.Label62)
        Me.TabPage3.Controls.Add(Me.chk3UserBool1)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.Label60)
        Me.TabPage3.Controls.Add(Me.txt3UserString3)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.txt3UserString5)
        Me.TabPage3.Controls.Add(Me.chk3UserBool4)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.txt3UserString4)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.txt3UserString2)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.txt3UserString1)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.txt3UserInt5)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.txt3UserInt4)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.txt3UserInt3)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.txt3UserInt2)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.txt3UserInt1)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.txt3PictureURL3)
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.txt3PictureURL2)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.txt3PictureURL1)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.txt3InfoURL)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(875, 516)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Page 2"
        '
        'chk3UserBool5
        '
        Me.chk3UserBool5.AutoSize = True
        Me.chk3UserBool5.Location = New System.Drawing.Point(563, 481)
        Me.chk3UserBool5.Name = "chk3UserBool5"
        Me.chk3UserBool5.Size = New System.Drawing.Size(15, 14)
        Me.chk3UserBool5.TabIndex = 226
        Me.chk3UserBool5.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(580, 475)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(133, 23)
        Me.Label64.TabIndex = 227
        Me.Label64.Text = "User Bool5"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chk3UserBool3
        '
        Me.chk3UserBool3.AutoSize = True
        Me.chk3UserBool3.Location = New System.Drawing.Point(563, 373)
        Me.chk3UserBool3.Name = "chk3UserBool3"
        Me.chk3UserBool3.Size = New System.Drawing.Size(15, 14)
        Me.chk3UserBool3.TabIndex = 222
        Me.chk3UserBool3.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(580, 367)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(133, 23)
        Me.Label63.TabIndex = 223
        Me.Label63.Text = "User Bool3"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chk3UserBool2
        '
        Me.chk3UserBool2.AutoSize = True
        Me.chk3UserBool2.Location = New System.Drawing.Point(563, 313)
        Me.chk3UserBool2.Name = "chk3UserBool2"
        Me.chk3UserBool2.Size = New System.Drawing.Size(15, 14)
        Me.chk3UserBool2.TabIndex = 220
        Me.chk3UserBool2.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(580, 307)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(133, 23)
        Me.Label62.TabIndex = 221
        Me.Label62.Text = "User Bool2"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chk3UserBool1
        '
        Me.chk3UserBool1.AutoSize = True
        Me.chk3UserBool1.Location = New System.Drawing.Point(563, 261)
        Me.chk3UserBool1.Name = "chk3UserBool1"
        Me.chk3UserBool1.Size = New System.Drawing.Size(15, 14)
        Me.chk3UserBool1.TabIndex = 218
        Me.chk3UserBool1.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(580, 255)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(133, 23)
        Me.Label61.TabIndex = 219
        Me.Label61.Text = "User Bool1"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(227, 341)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(205, 23)
        Me.Label60.TabIndex = 212
        Me.Label60.Text = "User String3"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3UserString3
        '
        Me.txt3UserString3.BackColor = System.Drawing.Color.White
        Me.txt3UserString3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3UserString3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3UserString3.Location = New System.Drawing.Point(227, 364)
        Me.txt3UserString3.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3UserString3.MaxLength = 20
        Me.txt3UserString3.Name = "txt3UserString3"
        Me.txt3UserString3.Size = New System.Drawing.Size(310, 26)
        Me.txt3UserString3.TabIndex = 213
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(227, 453)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(205, 23)
        Me.Label59.TabIndex = 216
        Me.Label59.Text = "User String5"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3UserString5
        '
        Me.txt3UserString5.BackColor = System.Drawing.Color.White
        Me.txt3UserString5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3UserString5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3UserString5.Location = New System.Drawing.Point(227, 476)
        Me.txt3UserString5.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3UserString5.MaxLength = 20
        Me.txt3UserString5.Name = "txt3UserString5"
        Me.txt3UserString5.Size = New System.Drawing.Size(310, 26)
        Me.txt3UserString5.TabIndex = 217
        '
        'chk3UserBool4
        '
        Me.chk3UserBool4.AutoSize = True
        Me.chk3UserBool4.Location = New System.Drawing.Point(563, 426)
        Me.chk3UserBool4.Name = "chk3UserBool4"
        Me.chk3UserBool4.Size = New System.Drawing.Size(15, 14)
        Me.chk3UserBool4.TabIndex = 224
        Me.chk3UserBool4.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(580, 420)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(133, 23)
        Me.Label26.TabIndex = 225
        Me.Label26.Text = "User Bool4"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(227, 397)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(205, 23)
        Me.Label28.TabIndex = 214
        Me.Label28.Text = "User String4"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3UserString4
        '
        Me.txt3UserString4.BackColor = System.Drawing.Color.White
        Me.txt3UserString4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3UserString4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3UserString4.Location = New System.Drawing.Point(227, 420)
        Me.txt3UserString4.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3UserString4.MaxLength = 20
        Me.txt3UserString4.Name = "txt3UserString4"
        Me.txt3UserString4.Size = New System.Drawing.Size(310, 26)
        Me.txt3UserString4.TabIndex = 215
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(227, 285)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(205, 23)
        Me.Label35.TabIndex = 210
        Me.Label35.Text = "User String2"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3UserString2
        '
        Me.txt3UserString2.BackColor = System.Drawing.Color.White
        Me.txt3UserString2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3UserString2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3UserString2.Location = New System.Drawing.Point(227, 308)
        Me.txt3UserString2.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3UserString2.MaxLength = 20
        Me.txt3UserString2.Name = "txt3UserString2"
        Me.txt3UserString2.Size = New System.Drawing.Size(310, 26)
        Me.txt3UserString2.TabIndex = 211
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(227, 229)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(205, 23)
        Me.Label37.TabIndex = 208
        Me.Label37.Text = "User String1"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3UserString1
        '
        Me.txt3UserString1.BackColor = System.Drawing.Color.White
        Me.txt3UserString1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3UserString1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3UserString1.Location = New System.Drawing.Point(227, 252)
        Me.txt3UserString1.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3UserString1.MaxLength = 20
        Me.txt3UserString1.Name = "txt3UserString1"
        Me.txt3UserString1.Size = New System.Drawing.Size(310, 26)
        Me.txt3UserString1.TabIndex = 209
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(12, 453)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(205, 23)
        Me.Label44.TabIndex = 206
        Me.Label44.Text = "User Int5"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3UserInt5
        '
        Me.txt3UserInt5.BackColor = System.Drawing.Color.White
        Me.txt3UserInt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3UserInt5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3UserInt5.Location = New System.Drawing.Point(12, 476)
        Me.txt3UserInt5.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3UserInt5.MaxLength = 6
        Me.txt3UserInt5.Name = "txt3UserInt5"
        Me.txt3UserInt5.Size = New System.Drawing.Size(205, 26)
        Me.txt3UserInt5.TabIndex = 207
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(12, 397)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(205, 23)
        Me.Label46.TabIndex = 204
        Me.Label46.Text = "User Int4"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3UserInt4
        '
        Me.txt3UserInt4.BackColor = System.Drawing.Color.White
        Me.txt3UserInt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3UserInt4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3UserInt4.Location = New System.Drawing.Point(12, 420)
        Me.txt3UserInt4.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3UserInt4.MaxLength = 6
        Me.txt3UserInt4.Name = "txt3UserInt4"
        Me.txt3UserInt4.Size = New System.Drawing.Size(205, 26)
        Me.txt3UserInt4.TabIndex = 205
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(12, 341)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(205, 23)
        Me.Label48.TabIndex = 202
        Me.Label48.Text = "User Int3"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3UserInt3
        '
        Me.txt3UserInt3.BackColor = System.Drawing.Color.White
        Me.txt3UserInt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3UserInt3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3UserInt3.Location = New System.Drawing.Point(12, 364)
        Me.txt3UserInt3.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3UserInt3.MaxLength = 6
        Me.txt3UserInt3.Name = "txt3UserInt3"
        Me.txt3UserInt3.Size = New System.Drawing.Size(205, 26)
        Me.txt3UserInt3.TabIndex = 203
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(12, 285)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(205, 23)
        Me.Label53.TabIndex = 200
        Me.Label53.Text = "User Int2"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3UserInt2
        '
        Me.txt3UserInt2.BackColor = System.Drawing.Color.White
        Me.txt3UserInt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3UserInt2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3UserInt2.Location = New System.Drawing.Point(12, 308)
        Me.txt3UserInt2.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3UserInt2.MaxLength = 6
        Me.txt3UserInt2.Name = "txt3UserInt2"
        Me.txt3UserInt2.Size = New System.Drawing.Size(205, 26)
        Me.txt3UserInt2.TabIndex = 201
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(12, 229)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(205, 23)
        Me.Label54.TabIndex = 198
        Me.Label54.Text = "User Int1"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3UserInt1
        '
        Me.txt3UserInt1.BackColor = System.Drawing.Color.White
        Me.txt3UserInt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3UserInt1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3UserInt1.Location = New System.Drawing.Point(12, 252)
        Me.txt3UserInt1.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3UserInt1.MaxLength = 6
        Me.txt3UserInt1.Name = "txt3UserInt1"
        Me.txt3UserInt1.Size = New System.Drawing.Size(205, 26)
        Me.txt3UserInt1.TabIndex = 199
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(12, 173)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(205, 23)
        Me.Label55.TabIndex = 196
        Me.Label55.Text = "Picture URL3"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3PictureURL3
        '
        Me.txt3PictureURL3.BackColor = System.Drawing.Color.White
        Me.txt3PictureURL3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3PictureURL3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3PictureURL3.Location = New System.Drawing.Point(12, 196)
        Me.txt3PictureURL3.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3PictureURL3.MaxLength = 150
        Me.txt3PictureURL3.Name = "txt3PictureURL3"
        Me.txt3PictureURL3.Size = New System.Drawing.Size(700, 26)
        Me.txt3PictureURL3.TabIndex = 197
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(12, 117)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(205, 23)
        Me.Label56.TabIndex = 194
        Me.Label56.Text = "Picture URL2"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3PictureURL2
        '
        Me.txt3PictureURL2.BackColor = System.Drawing.Color.White
        Me.txt3PictureURL2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3PictureURL2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3PictureURL2.Location = New System.Drawing.Point(12, 140)
        Me.txt3PictureURL2.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3PictureURL2.MaxLength = 150
        Me.txt3PictureURL2.Name = "txt3PictureURL2"
        Me.txt3PictureURL2.Size = New System.Drawing.Size(700, 26)
        Me.txt3PictureURL2.TabIndex = 195
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(12, 61)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(205, 23)
        Me.Label57.TabIndex = 192
        Me.Label57.Text = "Picture URL1"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3PictureURL1
        '
        Me.txt3PictureURL1.BackColor = System.Drawing.Color.White
        Me.txt3PictureURL1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3PictureURL1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3PictureURL1.Location = New System.Drawing.Point(12, 84)
        Me.txt3PictureURL1.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3PictureURL1.MaxLength = 150
        Me.txt3PictureURL1.Name = "txt3PictureURL1"
        Me.txt3PictureURL1.Size = New System.Drawing.Size(700, 26)
        Me.txt3PictureURL1.TabIndex = 193
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(12, 5)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(205, 23)
        Me.Label58.TabIndex = 190
        Me.Label58.Text = "Info URL"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txt3InfoURL
        '
        Me.txt3InfoURL.BackColor = System.Drawing.Color.White
        Me.txt3InfoURL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt3InfoURL.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt3InfoURL.Location = New System.Drawing.Point(12, 28)
        Me.txt3InfoURL.Margin = New System.Windows.Forms.Padding(7)
        Me.txt3InfoURL.MaxLength = 150
        Me.txt3InfoURL.Name = "txt3InfoURL"
        Me.txt3InfoURL.Size = New System.Drawing.Size(700, 26)
        Me.txt3InfoURL.TabIndex = 191
        '
        'cmdCountrieToCountry
        '
        Me.cmdCountrieToCountry.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCountrieToCountry.ForeColor = System.Drawing.Color.Red
        Me.cmdCountrieToCountry.Image = CType(resources.GetObject("cmdCountrieToCountry.Image"), System.Drawing.Image)
        Me.cmdCountrieToCountry.Location = New System.Drawing.Point(414, 624)
        Me.cmdCountrieToCountry.Name = "cmdCountrieToCountry"
        Me.cmdCountrieToCountry.Size = New System.Drawing.Size(26, 26)
        Me.cmdCountrieToCountry.TabIndex = 212
        Me.cmdCountrieToCountry.TabStop = False
        Me.cmdCountrieToCountry.Tag = ""
        Me.cmdCountrieToCountry.UseVisualStyleBackColor = True
        '
        'lblModeS
        '
        Me.lblModeS.AutoSize = True
        Me.lblModeS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModeS.ForeColor = System.Drawing.Color.Black
        Me.lblModeS.Location = New System.Drawing.Point(36, 598)
        Me.lblModeS.Name = "lblModeS"
        Me.lblModeS.Size = New System.Drawing.Size(112, 19)
        Me.lblModeS.TabIndex = 211
        Me.lblModeS.Text = "Mode-S Code"
        Me.lblModeS.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtModeS
        '
        Me.txtModeS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtModeS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtModeS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtModeS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeS.Location = New System.Drawing.Point(158, 594)
        Me.txtModeS.Margin = New System.Windows.Forms.Padding(7)
        Me.txtModeS.MaxLength = 6
        Me.txtModeS.Name = "txtModeS"
        Me.txtModeS.ReadOnly = True
        Me.txtModeS.Size = New System.Drawing.Size(130, 26)
        Me.txtModeS.TabIndex = 210
        '
        'cmdBSrefresh
        '
        Me.cmdBSrefresh.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBSrefresh.Location = New System.Drawing.Point(671, 612)
        Me.cmdBSrefresh.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdBSrefresh.Name = "cmdBSrefresh"
        Me.cmdBSrefresh.Size = New System.Drawing.Size(109, 31)
        Me.cmdBSrefresh.TabIndex = 209
        Me.cmdBSrefresh.TabStop = False
        Me.cmdBSrefresh.Text = "BS Refresh"
        Me.cmdBSrefresh.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Red
        Me.btnDelete.Location = New System.Drawing.Point(784, 601)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 50)
        Me.btnDelete.TabIndex = 208
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "DELETE"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdUpdate.Location = New System.Drawing.Point(453, 601)
        Me.cmdUpdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(100, 50)
        Me.cmdUpdate.TabIndex = 207
        Me.cmdUpdate.TabStop = False
        Me.cmdUpdate.Text = "Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'pbCountryImageDat
        '
        Me.pbCountryImageDat.BackColor = System.Drawing.Color.White
        Me.pbCountryImageDat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbCountryImageDat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCountryImageDat.Location = New System.Drawing.Point(380, 598)
        Me.pbCountryImageDat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbCountryImageDat.Name = "pbCountryImageDat"
        Me.pbCountryImageDat.Size = New System.Drawing.Size(32, 26)
        Me.pbCountryImageDat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbCountryImageDat.TabIndex = 206
        Me.pbCountryImageDat.TabStop = False
        '
        'lblCtryDat
        '
        Me.lblCtryDat.AutoSize = True
        Me.lblCtryDat.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCtryDat.ForeColor = System.Drawing.Color.Black
        Me.lblCtryDat.Location = New System.Drawing.Point(33, 627)
        Me.lblCtryDat.Name = "lblCtryDat"
        Me.lblCtryDat.Size = New System.Drawing.Size(112, 19)
        Me.lblCtryDat.TabIndex = 205
        Me.lblCtryDat.Text = "Countries.dat"
        Me.lblCtryDat.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtCountriesDat
        '
        Me.txtCountriesDat.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCountriesDat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCountriesDat.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountriesDat.Location = New System.Drawing.Point(157, 624)
        Me.txtCountriesDat.Margin = New System.Windows.Forms.Padding(7)
        Me.txtCountriesDat.Name = "txtCountriesDat"
        Me.txtCountriesDat.Size = New System.Drawing.Size(255, 26)
        Me.txtCountriesDat.TabIndex = 204
        Me.txtCountriesDat.Tag = ""
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.Location = New System.Drawing.Point(557, 612)
        Me.cmdClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(110, 31)
        Me.cmdClear.TabIndex = 203
        Me.cmdClear.TabStop = False
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'frmAircraftMaintListBasic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(133, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(920, 662)
        Me.Controls.Add(Me.cmdCountrieToCountry)
        Me.Controls.Add(Me.lblModeS)
        Me.Controls.Add(Me.txtModeS)
        Me.Controls.Add(Me.cmdBSrefresh)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.pbCountryImageDat)
        Me.Controls.Add(Me.lblCtryDat)
        Me.Controls.Add(Me.txtCountriesDat)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtBSdisplay)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAircraftMaintListBasic"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Aircraft Maintenance"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.pbOperImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTypeImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.pbCountryImageDat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
