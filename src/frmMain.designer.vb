Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.DataGridX = New System.Windows.Forms.DataGridView()
        Me.AircraftID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirstCreated = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastModified = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModeS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CountryImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ModeSCountry = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Country = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Registration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrentRegDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreviousID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirstRegDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeRegDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Manufacturer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ICAOTypeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PopularName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GenericName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AircraftClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Engines = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OwnershipStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RegisteredOwners = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MTOW = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YearBuilt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CofACategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CofAExpiry = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserNotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Interested = New System.Windows.Forms.DataGridViewImageColumn()
        Me.UserTag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InfoURL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureURL1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureURL2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureURL3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserBool1image = New System.Windows.Forms.DataGridViewImageColumn()
        Me.UserBool2image = New System.Windows.Forms.DataGridViewImageColumn()
        Me.UserBool3image = New System.Windows.Forms.DataGridViewImageColumn()
        Me.UserBool4image = New System.Windows.Forms.DataGridViewImageColumn()
        Me.UserBool5image = New System.Windows.Forms.DataGridViewImageColumn()
        Me.UserString1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserString2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserString3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserString4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserString5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserInt1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserInt2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserInt3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserInt4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserInt5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OperatorFlagCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OperatorImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ctx_mnuGX = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._ctxGX_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_11 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_12 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_13 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_14 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_15 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_16 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_17 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_18 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_19 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_20 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_21 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_22 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_23 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_24 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_25 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_26 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_27 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_28 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_29 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_30 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_31 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_32 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_33 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_34 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_35 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_36 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_37 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_38 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_39 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_40 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_41 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_42 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_43 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_44 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_45 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_46 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_47 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_48 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_49 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_50 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_51 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_52 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_97 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_98 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_99 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGX_100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctx_mnuGX_Mirror = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._ctxGXM_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_6 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_7 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_11 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_12 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_13 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_14 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_15 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_16 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_17 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_18 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_19 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_20 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_21 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_22 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_23 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_24 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_25 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_26 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_27 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_28 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_29 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_30 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_31 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_32 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_33 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_34 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_35 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_36 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_37 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_38 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_39 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_40 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_41 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_42 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_43 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_44 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_45 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_46 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_47 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_48 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_49 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_50 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_51 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_52 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_97 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_98 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_99 = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxGXM_100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.radOtherOr = New System.Windows.Forms.RadioButton()
        Me.radOtherAnd = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.radRegOr = New System.Windows.Forms.RadioButton()
        Me.radRegAnd = New System.Windows.Forms.RadioButton()
        Me.cboOtherTest = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboOtherColName = New System.Windows.Forms.ComboBox()
        Me.lblRegistrationXfilter = New System.Windows.Forms.Label()
        Me.lblModeSxFilter = New System.Windows.Forms.Label()
        Me.cboRegTest = New System.Windows.Forms.ComboBox()
        Me.cboModesTest = New System.Windows.Forms.ComboBox()
        Me.btnSQLrun = New System.Windows.Forms.Button()
        Me.txtOtherCol = New System.Windows.Forms.TextBox()
        Me.lblRegistration = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtModeSFilter = New System.Windows.Forms.TextBox()
        Me.txtRegistrationFilter = New System.Windows.Forms.TextBox()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtFilterDisplay = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuS_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuS_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuS_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuS_4 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnuS_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuH_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuH_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtBaseStationDb = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblModeSxNew = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtModeSnew = New System.Windows.Forms.TextBox()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblClearAll = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.DataGridX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctx_mnuGX.SuspendLayout()
        Me.ctx_mnuGX_Mirror.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridX
        '
        Me.DataGridX.AllowUserToAddRows = False
        Me.DataGridX.AllowUserToDeleteRows = False
        Me.DataGridX.AllowUserToOrderColumns = True
        Me.DataGridX.AllowUserToResizeRows = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.DataGridX.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridX.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridX.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridX.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridX.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AircraftID, Me.FirstCreated, Me.LastModified, Me.ModeS, Me.CountryImage, Me.ModeSCountry, Me.Country, Me.Registration, Me.CurrentRegDate, Me.PreviousID, Me.FirstRegDate, Me.Status, Me.DeRegDate, Me.Manufacturer, Me.ICAOTypeCode, Me.TypeImage, Me.Type, Me.SerialNo, Me.PopularName, Me.GenericName, Me.AircraftClass, Me.Engines, Me.OwnershipStatus, Me.RegisteredOwners, Me.MTOW, Me.TotalHours, Me.YearBuilt, Me.CofACategory, Me.CofAExpiry, Me.UserNotes, Me.Interested, Me.UserTag, Me.InfoURL, Me.PictureURL1, Me.PictureURL2, Me.PictureURL3, Me.UserBool1image, Me.UserBool2image, Me.UserBool3image, Me.UserBool4image, Me.UserBool5image, Me.UserString1, Me.UserString2, Me.UserString3, Me.UserString4, Me.UserString5, Me.UserInt1, Me.UserInt2, Me.UserInt3, Me.UserInt4, Me.UserInt5, Me.OperatorFlagCode, Me.OperatorImage})
        Me.DataGridX.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.DataGridX.Location = New System.Drawing.Point(392, 63)
        Me.DataGridX.MultiSelect = False
        Me.DataGridX.Name = "DataGridX"
        Me.DataGridX.ReadOnly = True
        Me.DataGridX.RowHeadersWidth = 20
        Me.DataGridX.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridX.Size = New System.Drawing.Size(926, 460)
        Me.DataGridX.TabIndex = 18
        Me.DataGridX.TabStop = False
        '
        'AircraftID
        '
        Me.AircraftID.DataPropertyName = "AircraftID"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.NullValue = Nothing
        Me.AircraftID.DefaultCellStyle = DataGridViewCellStyle26
        Me.AircraftID.HeaderText = "AircraftID"
        Me.AircraftID.Name = "AircraftID"
        Me.AircraftID.ReadOnly = True
        Me.AircraftID.Width = 65
        '
        'FirstCreated
        '
        Me.FirstCreated.DataPropertyName = "FirstCreated"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.Format = "yyyy.MM.dd HH:mm:ss"
        Me.FirstCreated.DefaultCellStyle = DataGridViewCellStyle27
        Me.FirstCreated.HeaderText = "FirstCreated"
        Me.FirstCreated.Name = "FirstCreated"
        Me.FirstCreated.ReadOnly = True
        '
        'LastModified
        '
        Me.LastModified.DataPropertyName = "LastModified"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.Format = "yyyy.MM.dd HH:mm:ss"
        Me.LastModified.DefaultCellStyle = DataGridViewCellStyle28
        Me.LastModified.HeaderText = "LastModified"
        Me.LastModified.Name = "LastModified"
        Me.LastModified.ReadOnly = True
        '
        'ModeS
        '
        Me.ModeS.DataPropertyName = "ModeS"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ModeS.DefaultCellStyle = DataGridViewCellStyle29
        Me.ModeS.HeaderText = "ModeS"
        Me.ModeS.Name = "ModeS"
        Me.ModeS.ReadOnly = True
        Me.ModeS.Width = 60
        '
        'CountryImage
        '
        Me.CountryImage.DataPropertyName = "ModeSFlagImage"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.NullValue = Nothing
        Me.CountryImage.DefaultCellStyle = DataGridViewCellStyle30
        Me.CountryImage.HeaderText = "CountryImage"
        Me.CountryImage.Name = "CountryImage"
        Me.CountryImage.ReadOnly = True
        Me.CountryImage.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ModeSCountry
        '
        Me.ModeSCountry.DataPropertyName = "ModeSCountry"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ModeSCountry.DefaultCellStyle = DataGridViewCellStyle31
        Me.ModeSCountry.HeaderText = "ModeSCountry"
        Me.ModeSCountry.Name = "ModeSCountry"
        Me.ModeSCountry.ReadOnly = True
        Me.ModeSCountry.Width = 70
        '
        'Country
        '
        Me.Country.DataPropertyName = "Country"
        Me.Country.HeaderText = "Country"
        Me.Country.Name = "Country"
        Me.Country.ReadOnly = True
        '
        'Registration
        '
        Me.Registration.DataPropertyName = "Registration"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Registration.DefaultCellStyle = DataGridViewCellStyle32
        Me.Registration.HeaderText = "Registration"
        Me.Registration.Name = "Registration"
        Me.Registration.ReadOnly = True
        Me.Registration.Width = 80
        '
        'CurrentRegDate
        '
        Me.CurrentRegDate.DataPropertyName = "CurrentRegDate"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.Format = "yy.MM.dd"
        Me.CurrentRegDate.DefaultCellStyle = DataGridViewCellStyle33
        Me.CurrentRegDate.HeaderText = "CurrentRegDate"
        Me.CurrentRegDate.Name = "CurrentRegDate"
        Me.CurrentRegDate.ReadOnly = True
        '
        'PreviousID
        '
        Me.PreviousID.DataPropertyName = "PreviousID"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PreviousID.DefaultCellStyle = DataGridViewCellStyle34
        Me.PreviousID.HeaderText = "PreviousID"
        Me.PreviousID.Name = "PreviousID"
        Me.PreviousID.ReadOnly = True
        '
        'FirstRegDate
        '
        Me.FirstRegDate.DataPropertyName = "FirstRegDate"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.Format = "yy.MM.dd"
        Me.FirstRegDate.DefaultCellStyle = DataGridViewCellStyle35
        Me.FirstRegDate.HeaderText = "FirstRegDate"
        Me.FirstRegDate.Name = "FirstRegDate"
        Me.FirstRegDate.ReadOnly = True
        '
        'Status
        '
        Me.Status.DataPropertyName = "Status"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Status.DefaultCellStyle = DataGridViewCellStyle36
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Width = 50
        '
        'DeRegDate
        '
        Me.DeRegDate.DataPropertyName = "DeRegDate"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.Format = "yy.MM.dd"
        Me.DeRegDate.DefaultCellStyle = DataGridViewCellStyle37
        Me.DeRegDate.HeaderText = "DeRegDate"
        Me.DeRegDate.Name = "DeRegDate"
        Me.DeRegDate.ReadOnly = True
        Me.DeRegDate.Width = 80
        '
        'Manufacturer
        '
        Me.Manufacturer.DataPropertyName = "Manufacturer"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Manufacturer.DefaultCellStyle = DataGridViewCellStyle38
        Me.Manufacturer.HeaderText = "Manufacturer"
        Me.Manufacturer.Name = "Manufacturer"
        Me.Manufacturer.ReadOnly = True
        Me.Manufacturer.Width = 40
        '
        'ICAOTypeCode
        '
        Me.ICAOTypeCode.DataPropertyName = "ICAOTypeCode"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ICAOTypeCode.DefaultCellStyle = DataGridViewCellStyle39
        Me.ICAOTypeCode.HeaderText = "ICAOTypeCode"
        Me.ICAOTypeCode.Name = "ICAOTypeCode"
        Me.ICAOTypeCode.ReadOnly = True
        Me.ICAOTypeCode.Width = 65
        '
        'TypeImage
        '
        Me.TypeImage.DataPropertyName = "ICAOTypeImage"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.NullValue = Nothing
        Me.TypeImage.DefaultCellStyle = DataGridViewCellStyle40
        Me.TypeImage.HeaderText = "TypeImage"
        Me.TypeImage.Name = "TypeImage"
        Me.TypeImage.ReadOnly = True
        Me.TypeImage.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TypeImage.Width = 85
        '
        'Type
        '
        Me.Type.DataPropertyName = "acType"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.NullValue = Nothing
        Me.Type.DefaultCellStyle = DataGridViewCellStyle41
        Me.Type.HeaderText = "Type"
        Me.Type.Name = "Type"
        Me.Type.ReadOnly = True
        '
        'SerialNo
        '
        Me.SerialNo.DataPropertyName = "SerialNo"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.NullValue = Nothing
        Me.SerialNo.DefaultCellStyle = DataGridViewCellStyle42
        Me.SerialNo.HeaderText = "SerialNo"
        Me.SerialNo.Name = "SerialNo"
        Me.SerialNo.ReadOnly = True
        '
        'PopularName
        '
        Me.PopularName.DataPropertyName = "PopularName"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.NullValue = Nothing
        Me.PopularName.DefaultCellStyle = DataGridViewCellStyle43
        Me.PopularName.HeaderText = "PopularName"
        Me.PopularName.Name = "PopularName"
        Me.PopularName.ReadOnly = True
        '
        'GenericName
        '
        Me.GenericName.DataPropertyName = "GenericName"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle44.NullValue = Nothing
        Me.GenericName.DefaultCellStyle = DataGridViewCellStyle44
        Me.GenericName.HeaderText = "GenericName"
        Me.GenericName.Name = "GenericName"
        Me.GenericName.ReadOnly = True
        '
        'AircraftClass
        '
        Me.AircraftClass.DataPropertyName = "AircraftClass"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.AircraftClass.DefaultCellStyle = DataGridViewCellStyle45
        Me.AircraftClass.HeaderText = "AircraftClass"
        Me.AircraftClass.Name = "AircraftClass"
        Me.AircraftClass.ReadOnly = True
        Me.AircraftClass.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Engines
        '
        Me.Engines.DataPropertyName = "Engines"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Engines.DefaultCellStyle = DataGridViewCellStyle46
        Me.Engines.HeaderText = "Engines"
        Me.Engines.Name = "Engines"
        Me.Engines.ReadOnly = True
        '
        'OwnershipStatus
        '
        Me.OwnershipStatus.DataPropertyName = "OwnershipStatus"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.OwnershipStatus.DefaultCellStyle = DataGridViewCellStyle47
        Me.OwnershipStatus.HeaderText = "OwnershipStatus"
        Me.OwnershipStatus.Name = "OwnershipStatus"
        Me.OwnershipStatus.ReadOnly = True
        '
        'RegisteredOwners
        '
        Me.RegisteredOwners.DataPropertyName = "RegisteredOwners"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.RegisteredOwners.DefaultCellStyle = DataGridViewCellStyle48
        Me.RegisteredOwners.HeaderText = "RegisteredOwners"
        Me.RegisteredOwners.Name = "RegisteredOwners"
        Me.RegisteredOwners.ReadOnly = True
        '
        'MTOW
        '
        Me.MTOW.DataPropertyName = "MTOW"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.MTOW.DefaultCellStyle = DataGridViewCellStyle49
        Me.MTOW.HeaderText = "MTOW"
        Me.MTOW.Name = "MTOW"
        Me.MTOW.ReadOnly = True
        Me.MTOW.Width = 55
        '
        'TotalHours
        '
        Me.TotalHours.DataPropertyName = "TotalHours"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.TotalHours.DefaultCellStyle = DataGridViewCellStyle50
        Me.TotalHours.HeaderText = "TotalHours"
        Me.TotalHours.Name = "TotalHours"
        Me.TotalHours.ReadOnly = True
        '
        'YearBuilt
        '
        Me.YearBuilt.DataPropertyName = "YearBuilt"
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.YearBuilt.DefaultCellStyle = DataGridViewCellStyle51
        Me.YearBuilt.HeaderText = "YearBuilt"
        Me.YearBuilt.Name = "YearBuilt"
        Me.YearBuilt.ReadOnly = True
        '
        'CofACategory
        '
        Me.CofACategory.DataPropertyName = "CofACategory"
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CofACategory.DefaultCellStyle = DataGridViewCellStyle52
        Me.CofACategory.HeaderText = "CofACategory"
        Me.CofACategory.Name = "CofACategory"
        Me.CofACategory.ReadOnly = True
        '
        'CofAExpiry
        '
        Me.CofAExpiry.DataPropertyName = "CofAExpiry"
        Me.CofAExpiry.HeaderText = "CofAExpiry"
        Me.CofAExpiry.Name = "CofAExpiry"
        Me.CofAExpiry.ReadOnly = True
        '
        'UserNotes
        '
        Me.UserNotes.DataPropertyName = "UserNotes"
        Me.UserNotes.HeaderText = "UserNotes"
        Me.UserNotes.Name = "UserNotes"
        Me.UserNotes.ReadOnly = True
        '
        'Interested
        '
        Me.Interested.DataPropertyName = "InterestedImage"
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle53.NullValue = Nothing
        Me.Interested.DefaultCellStyle = DataGridViewCellStyle53
        Me.Interested.HeaderText = "Interested"
        Me.Interested.Name = "Interested"
        Me.Interested.ReadOnly = True
        Me.Interested.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'UserTag
        '
        Me.UserTag.DataPropertyName = "UserTag"
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.UserTag.DefaultCellStyle = DataGridViewCellStyle54
        Me.UserTag.HeaderText = "UserTag"
        Me.UserTag.Name = "UserTag"
        Me.UserTag.ReadOnly = True
        '
        'InfoURL
        '
        Me.InfoURL.DataPropertyName = "InfoURL"
        Me.InfoURL.HeaderText = "InfoURL"
        Me.InfoURL.Name = "InfoURL"
        Me.InfoURL.ReadOnly = True
        '
        'PictureURL1
        '
        Me.PictureURL1.DataPropertyName = "PictureURL1"
        Me.PictureURL1.HeaderText = "PictureURL1"
        Me.PictureURL1.Name = "PictureURL1"
        Me.PictureURL1.ReadOnly = True
        '
        'PictureURL2
        '
        Me.PictureURL2.DataPropertyName = "PictureURL2"
        Me.PictureURL2.HeaderText = "PictureURL2"
        Me.PictureURL2.Name = "PictureURL2"
        Me.PictureURL2.ReadOnly = True
        '
        'PictureURL3
        '
        Me.PictureURL3.DataPropertyName = "PictureURL3"
        Me.PictureURL3.HeaderText = "PictureURL3"
        Me.PictureURL3.Name = "PictureURL3"
        Me.PictureURL3.ReadOnly = True
        '
        'UserBool1image
        '
        Me.UserBool1image.DataPropertyName = "UserBool1image"
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle55.NullValue = Nothing
        Me.UserBool1image.DefaultCellStyle = DataGridViewCellStyle55
        Me.UserBool1image.HeaderText = "UserBool1"
        Me.UserBool1image.Name = "UserBool1image"
        Me.UserBool1image.ReadOnly = True
        Me.UserBool1image.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'UserBool2image
        '
        Me.UserBool2image.DataPropertyName = "UserBool2image"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle56.NullValue = Nothing
        Me.UserBool2image.DefaultCellStyle = DataGridViewCellStyle56
        Me.UserBool2image.HeaderText = "UserBool2"
        Me.UserBool2image.Name = "UserBool2image"
        Me.UserBool2image.ReadOnly = True
        '
        'UserBool3image
        '
        Me.UserBool3image.DataPropertyName = "UserBool3image"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle57.NullValue = Nothing
        Me.UserBool3image.DefaultCellStyle = DataGridViewCellStyle57
        Me.UserBool3image.HeaderText = "UserBool3"
        Me.UserBool3image.Name = "UserBool3image"
        Me.UserBool3image.ReadOnly = True
        '
        'UserBool4image
        '
        Me.UserBool4image.DataPropertyName = "UserBool4image"
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle58.NullValue = Nothing
        Me.UserBool4image.DefaultCellStyle = DataGridViewCellStyle58
        Me.UserBool4image.HeaderText = "UserBool4"
        Me.UserBool4image.Name = "UserBool4image"
        Me.UserBool4image.ReadOnly = True
        '
        'UserBool5image
        '
        Me.UserBool5image.DataPropertyName = "UserBool5image"
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle59.NullValue = Nothing
        Me.UserBool5image.DefaultCellStyle = DataGridViewCellStyle59
        Me.UserBool5image.HeaderText = "UserBool5"
        Me.UserBool5image.Name = "UserBool5image"
        Me.UserBool5image.ReadOnly = True
        '
        'UserString1
        '
        Me.UserString1.DataPropertyName = "UserString1"
        Me.UserString1.HeaderText = "UserString1"
        Me.UserString1.Name = "UserString1"
        Me.UserString1.ReadOnly = True
        '
        'UserString2
        '
        Me.UserString2.DataPropertyName = "UserString2"
        Me.UserString2.HeaderText = "UserString2"
        Me.UserString2.Name = "UserString2"
        Me.UserString2.ReadOnly = True
        '
        'UserString3
        '
        Me.UserString3.DataPropertyName = "UserString3"
        Me.UserString3.HeaderText = "UserString3"
        Me.UserString3.Name = "UserString3"
        Me.UserString3.ReadOnly = True
        '
        'UserString4
        '
        Me.UserString4.DataPropertyName = "UserString4"
        Me.UserString4.HeaderText = "UserString4"
        Me.UserString4.Name = "UserString4"
        Me.UserString4.ReadOnly = True
        '
        'UserString5
        '
        Me.UserString5.DataPropertyName = "UserString5"
        Me.UserString5.HeaderText = "UserString5"
        Me.UserString5.Name = "UserString5"
        Me.UserString5.ReadOnly = True
        '
        'UserInt1
        '
        Me.UserInt1.DataPropertyName = "UserInt1"
        Me.UserInt1.HeaderText = "UserInt1"
        Me.UserInt1.Name = "UserInt1"
        Me.UserInt1.ReadOnly = True
        '
        'UserInt2
        '
        Me.UserInt2.DataPropertyName = "UserInt2"
        Me.UserInt2.HeaderText = "UserInt2"
        Me.UserInt2.Name = "UserInt2"
        Me.UserInt2.ReadOnly = True
        '
        'UserInt3
        '
        Me.UserInt3.DataPropertyName = "UserInt3"
        Me.UserInt3.HeaderText = "UserInt3"
        Me.UserInt3.Name = "UserInt3"
        Me.UserInt3.ReadOnly = True
        '
        'UserInt4
        '
        Me.UserInt4.DataPropertyName = "UserInt4"
        Me.UserInt4.HeaderText = "UserInt4"
        Me.UserInt4.Name = "UserInt4"
        Me.UserInt4.ReadOnly = True
        '
        'UserInt5
        '
        Me.UserInt5.DataPropertyName = "UserInt5"
        Me.UserInt5.HeaderText = "UserInt5"
        Me.UserInt5.Name = "UserInt5"
        Me.UserInt5.ReadOnly = True
        '
        'OperatorFlagCode
        '
        Me.OperatorFlagCode.DataPropertyName = "OperatorFlagCode"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.OperatorFlagCode.DefaultCellStyle = DataGridViewCellStyle60
        Me.OperatorFlagCode.HeaderText = "OperatorFlagCode"
        Me.OperatorFlagCode.Name = "OperatorFlagCode"
        Me.OperatorFlagCode.ReadOnly = True
        '
        'OperatorImage
        '
        Me.OperatorImage.DataPropertyName = "OperatorImage"
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle61.NullValue = Nothing
        Me.OperatorImage.DefaultCellStyle = DataGridViewCellStyle61
        Me.OperatorImage.HeaderText = "OperatorImage"
        Me.OperatorImage.Name = "OperatorImage"
        Me.OperatorImage.ReadOnly = True
        Me.OperatorImage.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ctx_mnuGX
        '
        Me.ctx_mnuGX.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctx_mnuGX.ImageScalingSize = New System.Drawing.Size(16, 10)
        Me.ctx_mnuGX.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._ctxGX_0, Me._ctxGX_1, Me._ctxGX_2, Me._ctxGX_3, Me._ctxGX_4, Me._ctxGX_5, Me._ctxGX_6, Me._ctxGX_7, Me._ctxGX_8, Me._ctxGX_9, Me._ctxGX_10, Me._ctxGX_11, Me._ctxGX_12, Me._ctxGX_13, Me._ctxGX_14, Me._ctxGX_15, Me._ctxGX_16, Me._ctxGX_17, Me._ctxGX_18, Me._ctxGX_19, Me._ctxGX_20, Me._ctxGX_21, Me._ctxGX_22, Me._ctxGX_23, Me._ctxGX_24, Me._ctxGX_25, Me._ctxGX_26, Me._ctxGX_27, Me._ctxGX_28, Me._ctxGX_29, Me._ctxGX_30, Me._ctxGX_31, Me._ctxGX_32, Me._ctxGX_33, Me._ctxGX_34, Me._ctxGX_35, Me._ctxGX_36, Me._ctxGX_37, Me._ctxGX_38, Me._ctxGX_39, Me._ctxGX_40, Me._ctxGX_41, Me._ctxGX_42, Me._ctxGX_43, Me._ctxGX_44, Me._ctxGX_45, Me._ctxGX_46, Me._ctxGX_47, Me._ctxGX_48, Me._ctxGX_49, Me._ctxGX_50, Me._ctxGX_51, Me._ctxGX_52, Me._ctxGX_97, Me._ctxGX_98, Me._ctxGX_99, Me._ctxGX_100})
        Me.ctx_mnuGX.MaximumSize = New System.Drawing.Size(180, 500)
        Me.ctx_mnuGX.Name = "ctx_mnuGX"
        Me.ctx_mnuGX.ShowCheckMargin = True
        Me.ctx_mnuGX.ShowImageMargin = False
        Me.ctx_mnuGX.ShowItemToolTips = False
        Me.ctx_mnuGX.Size = New System.Drawing.Size(180, 500)
        '
        '_ctxGX_0
        '
        Me._ctxGX_0.CheckOnClick = True
        Me._ctxGX_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_0.Name = "_ctxGX_0"
        Me._ctxGX_0.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_0.Text = "AircraftID"
        Me._ctxGX_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_1
        '
        Me._ctxGX_1.CheckOnClick = True
        Me._ctxGX_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_1.Name = "_ctxGX_1"
        Me._ctxGX_1.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_1.Text = "FirstCreated"
        Me._ctxGX_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_2
        '
        Me._ctxGX_2.CheckOnClick = True
        Me._ctxGX_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_2.Name = "_ctxGX_2"
        Me._ctxGX_2.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_2.Text = "LastModified"
        Me._ctxGX_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_3
        '
        Me._ctxGX_3.CheckOnClick = True
        Me._ctxGX_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_3.Name = "_ctxGX_3"
        Me._ctxGX_3.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_3.Text = "Mode-S"
        Me._ctxGX_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_4
        '
        Me._ctxGX_4.CheckOnClick = True
        Me._ctxGX_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_4.Name = "_ctxGX_4"
        Me._ctxGX_4.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_4.Text = "ModeSFlag"
        Me._ctxGX_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_5
        '
        Me._ctxGX_5.CheckOnClick = True
        Me._ctxGX_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_5.Name = "_ctxGX_5"
        Me._ctxGX_5.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_5.Text = "ModeSCountry"
        Me._ctxGX_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_6
        '
        Me._ctxGX_6.CheckOnClick = True
        Me._ctxGX_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_6.Name = "_ctxGX_6"
        Me._ctxGX_6.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_6.Text = "Country"
        Me._ctxGX_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_7
        '
        Me._ctxGX_7.CheckOnClick = True
        Me._ctxGX_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_7.Name = "_ctxGX_7"
        Me._ctxGX_7.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_7.Text = "Registration"
        Me._ctxGX_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_8
        '
        Me._ctxGX_8.CheckOnClick = True
        Me._ctxGX_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_8.Name = "_ctxGX_8"
        Me._ctxGX_8.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_8.Text = "CurrentRegDate"
        Me._ctxGX_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_9
        '
        Me._ctxGX_9.CheckOnClick = True
        Me._ctxGX_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_9.Name = "_ctxGX_9"
        Me._ctxGX_9.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_9.Text = "PreviousID"
        Me._ctxGX_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_10
        '
        Me._ctxGX_10.CheckOnClick = True
        Me._ctxGX_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_10.Name = "_ctxGX_10"
        Me._ctxGX_10.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_10.Text = "FirstRegDate"
        Me._ctxGX_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_11
        '
        Me._ctxGX_11.CheckOnClick = True
        Me._ctxGX_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_11.Name = "_ctxGX_11"
        Me._ctxGX_11.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_11.Text = "Status"
        Me._ctxGX_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_12
        '
        Me._ctxGX_12.CheckOnClick = True
        Me._ctxGX_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_12.Name = "_ctxGX_12"
        Me._ctxGX_12.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_12.Text = "DeRegDate"
        Me._ctxGX_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_13
        '
        Me._ctxGX_13.CheckOnClick = True
        Me._ctxGX_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_13.Name = "_ctxGX_13"
        Me._ctxGX_13.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_13.Text = "Manufacturer"
        Me._ctxGX_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_14
        '
        Me._ctxGX_14.CheckOnClick = True
        Me._ctxGX_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_14.Name = "_ctxGX_14"
        Me._ctxGX_14.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_14.Text = "ICAOTypeCode"
        Me._ctxGX_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_15
        '
        Me._ctxGX_15.CheckOnClick = True
        Me._ctxGX_15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_15.Name = "_ctxGX_15"
        Me._ctxGX_15.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_15.Text = "ICAOTypeImage"
        Me._ctxGX_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_16
        '
        Me._ctxGX_16.CheckOnClick = True
        Me._ctxGX_16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_16.Name = "_ctxGX_16"
        Me._ctxGX_16.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_16.Text = "Type"
        Me._ctxGX_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_17
        '
        Me._ctxGX_17.CheckOnClick = True
        Me._ctxGX_17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._ctxGX_17.Name = "_ctxGX_17"
        Me._ctxGX_17.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_17.Text = "SerialNo"
        Me._ctxGX_17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_18
        '
        Me._ctxGX_18.CheckOnClick = True
        Me._ctxGX_18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_18.Name = "_ctxGX_18"
        Me._ctxGX_18.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_18.Text = "PopularName"
        Me._ctxGX_18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_19
        '
        Me._ctxGX_19.CheckOnClick = True
        Me._ctxGX_19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_19.Name = "_ctxGX_19"
        Me._ctxGX_19.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_19.Text = "GenericName"
        Me._ctxGX_19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_20
        '
        Me._ctxGX_20.CheckOnClick = True
        Me._ctxGX_20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_20.Name = "_ctxGX_20"
        Me._ctxGX_20.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_20.Text = "AircraftClass"
        Me._ctxGX_20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_21
        '
        Me._ctxGX_21.CheckOnClick = True
        Me._ctxGX_21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_21.Name = "_ctxGX_21"
        Me._ctxGX_21.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_21.Text = "Engines"
        Me._ctxGX_21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_22
        '
        Me._ctxGX_22.CheckOnClick = True
        Me._ctxGX_22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_22.Name = "_ctxGX_22"
        Me._ctxGX_22.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_22.Text = "OwnershipStatus"
        Me._ctxGX_22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_23
        '
        Me._ctxGX_23.CheckOnClick = True
        Me._ctxGX_23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_23.Name = "_ctxGX_23"
        Me._ctxGX_23.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_23.Text = "RegisteredOwners"
        Me._ctxGX_23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_24
        '
        Me._ctxGX_24.CheckOnClick = True
        Me._ctxGX_24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_24.Name = "_ctxGX_24"
        Me._ctxGX_24.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_24.Text = "MTOW"
        Me._ctxGX_24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_25
        '
        Me._ctxGX_25.CheckOnClick = True
        Me._ctxGX_25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_25.Name = "_ctxGX_25"
        Me._ctxGX_25.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_25.Text = "TotalHours"
        Me._ctxGX_25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_26
        '
        Me._ctxGX_26.CheckOnClick = True
        Me._ctxGX_26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_26.Name = "_ctxGX_26"
        Me._ctxGX_26.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_26.Text = "YearBuilt"
        Me._ctxGX_26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_27
        '
        Me._ctxGX_27.CheckOnClick = True
        Me._ctxGX_27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_27.Name = "_ctxGX_27"
        Me._ctxGX_27.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_27.Text = "CofACategory"
        Me._ctxGX_27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_28
        '
        Me._ctxGX_28.CheckOnClick = True
        Me._ctxGX_28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_28.Name = "_ctxGX_28"
        Me._ctxGX_28.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_28.Text = "CofAExpiry"
        Me._ctxGX_28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_29
        '
        Me._ctxGX_29.CheckOnClick = True
        Me._ctxGX_29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_29.Name = "_ctxGX_29"
        Me._ctxGX_29.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_29.Text = "UserNotes"
        Me._ctxGX_29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_30
        '
        Me._ctxGX_30.CheckOnClick = True
        Me._ctxGX_30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_30.Name = "_ctxGX_30"
        Me._ctxGX_30.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_30.Text = "Interested"
        Me._ctxGX_30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_31
        '
        Me._ctxGX_31.CheckOnClick = True
        Me._ctxGX_31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_31.Name = "_ctxGX_31"
        Me._ctxGX_31.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_31.Text = "UserTag"
        Me._ctxGX_31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_32
        '
        Me._ctxGX_32.CheckOnClick = True
        Me._ctxGX_32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_32.Name = "_ctxGX_32"
        Me._ctxGX_32.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_32.Text = "InfoURL"
        Me._ctxGX_32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_33
        '
        Me._ctxGX_33.CheckOnClick = True
        Me._ctxGX_33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_33.Name = "_ctxGX_33"
        Me._ctxGX_33.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_33.Text = "PictureURL1"
        Me._ctxGX_33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_34
        '
        Me._ctxGX_34.CheckOnClick = True
        Me._ctxGX_34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_34.Name = "_ctxGX_34"
        Me._ctxGX_34.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_34.Text = "PictureURL2"
        Me._ctxGX_34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_35
        '
        Me._ctxGX_35.CheckOnClick = True
        Me._ctxGX_35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_35.Name = "_ctxGX_35"
        Me._ctxGX_35.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_35.Text = "PictureURL3"
        Me._ctxGX_35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_36
        '
        Me._ctxGX_36.CheckOnClick = True
        Me._ctxGX_36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_36.Name = "_ctxGX_36"
        Me._ctxGX_36.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_36.Text = "UserBool1"
        Me._ctxGX_36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_37
        '
        Me._ctxGX_37.CheckOnClick = True
        Me._ctxGX_37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_37.Name = "_ctxGX_37"
        Me._ctxGX_37.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_37.Text = "UserBool2"
        Me._ctxGX_37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_38
        '
        Me._ctxGX_38.CheckOnClick = True
        Me._ctxGX_38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_38.Name = "_ctxGX_38"
        Me._ctxGX_38.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_38.Text = "UserBool3"
        Me._ctxGX_38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_39
        '
        Me._ctxGX_39.CheckOnClick = True
        Me._ctxGX_39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_39.Name = "_ctxGX_39"
        Me._ctxGX_39.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_39.Text = "UserBool4"
        Me._ctxGX_39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_40
        '
        Me._ctxGX_40.CheckOnClick = True
        Me._ctxGX_40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_40.Name = "_ctxGX_40"
        Me._ctxGX_40.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_40.Text = "UserBool5"
        Me._ctxGX_40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_41
        '
        Me._ctxGX_41.CheckOnClick = True
        Me._ctxGX_41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_41.Name = "_ctxGX_41"
        Me._ctxGX_41.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_41.Text = "UserString1"
        Me._ctxGX_41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_42
        '
        Me._ctxGX_42.CheckOnClick = True
        Me._ctxGX_42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_42.Name = "_ctxGX_42"
        Me._ctxGX_42.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_42.Text = "UserString2"
        Me._ctxGX_42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_43
        '
        Me._ctxGX_43.CheckOnClick = True
        Me._ctxGX_43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_43.Name = "_ctxGX_43"
        Me._ctxGX_43.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_43.Text = "UserString3"
        Me._ctxGX_43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_44
        '
        Me._ctxGX_44.CheckOnClick = True
        Me._ctxGX_44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_44.Name = "_ctxGX_44"
        Me._ctxGX_44.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_44.Text = "UserString4"
        Me._ctxGX_44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_45
        '
        Me._ctxGX_45.CheckOnClick = True
        Me._ctxGX_45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_45.Name = "_ctxGX_45"
        Me._ctxGX_45.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_45.Text = "UserString5"
        Me._ctxGX_45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_46
        '
        Me._ctxGX_46.CheckOnClick = True
        Me._ctxGX_46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_46.Name = "_ctxGX_46"
        Me._ctxGX_46.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_46.Text = "UserInt1"
        Me._ctxGX_46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_47
        '
        Me._ctxGX_47.CheckOnClick = True
        Me._ctxGX_47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_47.Name = "_ctxGX_47"
        Me._ctxGX_47.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_47.Text = "UserInt2"
        Me._ctxGX_47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_48
        '
        Me._ctxGX_48.CheckOnClick = True
        Me._ctxGX_48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_48.Name = "_ctxGX_48"
        Me._ctxGX_48.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_48.Text = "UserInt3"
        Me._ctxGX_48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_49
        '
        Me._ctxGX_49.CheckOnClick = True
        Me._ctxGX_49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_49.Name = "_ctxGX_49"
        Me._ctxGX_49.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_49.Text = "UserInt4"
        Me._ctxGX_49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_50
        '
        Me._ctxGX_50.CheckOnClick = True
        Me._ctxGX_50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_50.Name = "_ctxGX_50"
        Me._ctxGX_50.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_50.Text = "UserInt5"
        Me._ctxGX_50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_51
        '
        Me._ctxGX_51.CheckOnClick = True
        Me._ctxGX_51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_51.Name = "_ctxGX_51"
        Me._ctxGX_51.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_51.Text = "OperatorFlagCode"
        Me._ctxGX_51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_52
        '
        Me._ctxGX_52.CheckOnClick = True
        Me._ctxGX_52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_52.Name = "_ctxGX_52"
        Me._ctxGX_52.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_52.Text = "OperatorFlagImage"
        Me._ctxGX_52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_97
        '
        Me._ctxGX_97.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_97.Name = "_ctxGX_97"
        Me._ctxGX_97.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_97.Text = "NONE"
        Me._ctxGX_97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_98
        '
        Me._ctxGX_98.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_98.Name = "_ctxGX_98"
        Me._ctxGX_98.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_98.Text = "ALL"
        Me._ctxGX_98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_99
        '
        Me._ctxGX_99.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_99.Name = "_ctxGX_99"
        Me._ctxGX_99.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_99.Text = "SAVE"
        Me._ctxGX_99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGX_100
        '
        Me._ctxGX_100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ctxGX_100.Name = "_ctxGX_100"
        Me._ctxGX_100.Size = New System.Drawing.Size(179, 22)
        Me._ctxGX_100.Text = "CANCEL"
        Me._ctxGX_100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctx_mnuGX_Mirror
        '
        Me.ctx_mnuGX_Mirror.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._ctxGXM_0, Me._ctxGXM_1, Me._ctxGXM_2, Me._ctxGXM_3, Me._ctxGXM_4, Me._ctxGXM_5, Me._ctxGXM_6, Me._ctxGXM_7, Me._ctxGXM_8, Me._ctxGXM_9, Me._ctxGXM_10, Me._ctxGXM_11, Me._ctxGXM_12, Me._ctxGXM_13, Me._ctxGXM_14, Me._ctxGXM_15, Me._ctxGXM_16, Me._ctxGXM_17, Me._ctxGXM_18, Me._ctxGXM_19, Me._ctxGXM_20, Me._ctxGXM_21, Me._ctxGXM_22, Me._ctxGXM_23, Me._ctxGXM_24, Me._ctxGXM_25, Me._ctxGXM_26, Me._ctxGXM_27, Me._ctxGXM_28, Me._ctxGXM_29, Me._ctxGXM_30, Me._ctxGXM_31, Me._ctxGXM_32, Me._ctxGXM_33, Me._ctxGXM_34, Me._ctxGXM_35, Me._ctxGXM_36, Me._ctxGXM_37, Me._ctxGXM_38, Me._ctxGXM_39, Me._ctxGXM_40, Me._ctxGXM_41, Me._ctxGXM_42, Me._ctxGXM_43, Me._ctxGXM_44, Me._ctxGXM_45, Me._ctxGXM_46, Me._ctxGXM_47, Me._ctxGXM_48, Me._ctxGXM_49, Me._ctxGXM_50, Me._ctxGXM_51, Me._ctxGXM_52, Me._ctxGXM_97, Me._ctxGXM_98, Me._ctxGXM_99, Me._ctxGXM_100})
        Me.ctx_mnuGX_Mirror.Name = "ctx_mnuGX"
        Me.ctx_mnuGX_Mirror.Size = New System.Drawing.Size(179, 1038)
        '
        '_ctxGXM_0
        '
        Me._ctxGXM_0.CheckOnClick = True
        Me._ctxGXM_0.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_0.Name = "_ctxGXM_0"
        Me._ctxGXM_0.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_0.Text = "AircraftID"
        Me._ctxGXM_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_1
        '
        Me._ctxGXM_1.CheckOnClick = True
        Me._ctxGXM_1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_1.Name = "_ctxGXM_1"
        Me._ctxGXM_1.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_1.Text = "FirstCreated"
        Me._ctxGXM_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_2
        '
        Me._ctxGXM_2.CheckOnClick = True
        Me._ctxGXM_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_2.Name = "_ctxGXM_2"
        Me._ctxGXM_2.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_2.Text = "LastModified"
        Me._ctxGXM_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_3
        '
        Me._ctxGXM_3.CheckOnClick = True
        Me._ctxGXM_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_3.Name = "_ctxGXM_3"
        Me._ctxGXM_3.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_3.Text = "Mode-S"
        Me._ctxGXM_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_4
        '
        Me._ctxGXM_4.CheckOnClick = True
        Me._ctxGXM_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_4.Name = "_ctxGXM_4"
        Me._ctxGXM_4.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_4.Text = "ModeSFlag"
        Me._ctxGXM_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_5
        '
        Me._ctxGXM_5.CheckOnClick = True
        Me._ctxGXM_5.Name = "_ctxGXM_5"
        Me._ctxGXM_5.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_5.Text = "ModeSCountry"
        Me._ctxGXM_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_6
        '
        Me._ctxGXM_6.CheckOnClick = True
        Me._ctxGXM_6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_6.Name = "_ctxGXM_6"
        Me._ctxGXM_6.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_6.Text = "Country"
        Me._ctxGXM_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_7
        '
        Me._ctxGXM_7.CheckOnClick = True
        Me._ctxGXM_7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_7.Name = "_ctxGXM_7"
        Me._ctxGXM_7.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_7.Text = "Registration"
        Me._ctxGXM_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_8
        '
        Me._ctxGXM_8.CheckOnClick = True
        Me._ctxGXM_8.Name = "_ctxGXM_8"
        Me._ctxGXM_8.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_8.Text = "CurrentRegDate"
        Me._ctxGXM_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_9
        '
        Me._ctxGXM_9.CheckOnClick = True
        Me._ctxGXM_9.Name = "_ctxGXM_9"
        Me._ctxGXM_9.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_9.Text = "PreviousID"
        Me._ctxGXM_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_10
        '
        Me._ctxGXM_10.CheckOnClick = True
        Me._ctxGXM_10.Name = "_ctxGXM_10"
        Me._ctxGXM_10.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_10.Text = "FirstRegDate"
        Me._ctxGXM_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_11
        '
        Me._ctxGXM_11.CheckOnClick = True
        Me._ctxGXM_11.Name = "_ctxGXM_11"
        Me._ctxGXM_11.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_11.Text = "Status"
        Me._ctxGXM_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_12
        '
        Me._ctxGXM_12.CheckOnClick = True
        Me._ctxGXM_12.Name = "_ctxGXM_12"
        Me._ctxGXM_12.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_12.Text = "DeRegDate"
        Me._ctxGXM_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_13
        '
        Me._ctxGXM_13.CheckOnClick = True
        Me._ctxGXM_13.Name = "_ctxGXM_13"
        Me._ctxGXM_13.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_13.Text = "Manufacturer"
        Me._ctxGXM_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_14
        '
        Me._ctxGXM_14.CheckOnClick = True
        Me._ctxGXM_14.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_14.Name = "_ctxGXM_14"
        Me._ctxGXM_14.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_14.Text = "ICAOTypeCode"
        Me._ctxGXM_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_15
        '
        Me._ctxGXM_15.CheckOnClick = True
        Me._ctxGXM_15.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_15.Name = "_ctxGXM_15"
        Me._ctxGXM_15.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_15.Text = "ICAOTypeImage"
        Me._ctxGXM_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_16
        '
        Me._ctxGXM_16.CheckOnClick = True
        Me._ctxGXM_16.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_16.Name = "_ctxGXM_16"
        Me._ctxGXM_16.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_16.Text = "Type"
        Me._ctxGXM_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_17
        '
        Me._ctxGXM_17.CheckOnClick = True
        Me._ctxGXM_17.Name = "_ctxGXM_17"
        Me._ctxGXM_17.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_17.Text = "SerialNo"
        Me._ctxGXM_17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_18
        '
        Me._ctxGXM_18.CheckOnClick = True
        Me._ctxGXM_18.Name = "_ctxGXM_18"
        Me._ctxGXM_18.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_18.Text = "PopularName"
        Me._ctxGXM_18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_19
        '
        Me._ctxGXM_19.CheckOnClick = True
        Me._ctxGXM_19.Name = "_ctxGXM_19"
        Me._ctxGXM_19.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_19.Text = "GenericName"
        Me._ctxGXM_19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_20
        '
        Me._ctxGXM_20.CheckOnClick = True
        Me._ctxGXM_20.Name = "_ctxGXM_20"
        Me._ctxGXM_20.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_20.Text = "AircraftClass"
        Me._ctxGXM_20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_21
        '
        Me._ctxGXM_21.CheckOnClick = True
        Me._ctxGXM_21.Name = "_ctxGXM_21"
        Me._ctxGXM_21.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_21.Text = "Engines"
        Me._ctxGXM_21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_22
        '
        Me._ctxGXM_22.CheckOnClick = True
        Me._ctxGXM_22.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_22.Name = "_ctxGXM_22"
        Me._ctxGXM_22.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_22.Text = "OwnershipStatus"
        Me._ctxGXM_22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_23
        '
        Me._ctxGXM_23.CheckOnClick = True
        Me._ctxGXM_23.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_23.Name = "_ctxGXM_23"
        Me._ctxGXM_23.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_23.Text = "RegisteredOwners"
        Me._ctxGXM_23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_24
        '
        Me._ctxGXM_24.CheckOnClick = True
        Me._ctxGXM_24.Name = "_ctxGXM_24"
        Me._ctxGXM_24.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_24.Text = "MTOW"
        Me._ctxGXM_24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_25
        '
        Me._ctxGXM_25.CheckOnClick = True
        Me._ctxGXM_25.Name = "_ctxGXM_25"
        Me._ctxGXM_25.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_25.Text = "TotalHours"
        Me._ctxGXM_25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_26
        '
        Me._ctxGXM_26.CheckOnClick = True
        Me._ctxGXM_26.Name = "_ctxGXM_26"
        Me._ctxGXM_26.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_26.Text = "YearBuilt"
        Me._ctxGXM_26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_27
        '
        Me._ctxGXM_27.CheckOnClick = True
        Me._ctxGXM_27.Name = "_ctxGXM_27"
        Me._ctxGXM_27.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_27.Text = "CofACategory"
        Me._ctxGXM_27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_28
        '
        Me._ctxGXM_28.CheckOnClick = True
        Me._ctxGXM_28.Name = "_ctxGXM_28"
        Me._ctxGXM_28.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_28.Text = "CofAExpiry"
        Me._ctxGXM_28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_29
        '
        Me._ctxGXM_29.CheckOnClick = True
        Me._ctxGXM_29.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_29.Name = "_ctxGXM_29"
        Me._ctxGXM_29.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_29.Text = "UserNotes"
        Me._ctxGXM_29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_30
        '
        Me._ctxGXM_30.CheckOnClick = True
        Me._ctxGXM_30.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_30.Name = "_ctxGXM_30"
        Me._ctxGXM_30.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_30.Text = "Interested"
        Me._ctxGXM_30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_31
        '
        Me._ctxGXM_31.CheckOnClick = True
        Me._ctxGXM_31.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_31.Name = "_ctxGXM_31"
        Me._ctxGXM_31.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_31.Text = "UserTag"
        Me._ctxGXM_31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_32
        '
        Me._ctxGXM_32.CheckOnClick = True
        Me._ctxGXM_32.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_32.Name = "_ctxGXM_32"
        Me._ctxGXM_32.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_32.Text = "InfoURL"
        Me._ctxGXM_32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_33
        '
        Me._ctxGXM_33.CheckOnClick = True
        Me._ctxGXM_33.Name = "_ctxGXM_33"
        Me._ctxGXM_33.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_33.Text = "PictureURL1"
        Me._ctxGXM_33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_34
        '
        Me._ctxGXM_34.CheckOnClick = True
        Me._ctxGXM_34.Name = "_ctxGXM_34"
        Me._ctxGXM_34.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_34.Text = "PictureURL2"
        Me._ctxGXM_34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_35
        '
        Me._ctxGXM_35.CheckOnClick = True
        Me._ctxGXM_35.Name = "_ctxGXM_35"
        Me._ctxGXM_35.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_35.Text = "PictureURL3"
        Me._ctxGXM_35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_36
        '
        Me._ctxGXM_36.CheckOnClick = True
        Me._ctxGXM_36.Name = "_ctxGXM_36"
        Me._ctxGXM_36.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_36.Text = "UserBool1"
        Me._ctxGXM_36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_37
        '
        Me._ctxGXM_37.CheckOnClick = True
        Me._ctxGXM_37.Name = "_ctxGXM_37"
        Me._ctxGXM_37.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_37.Text = "UserBool2"
        Me._ctxGXM_37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_38
        '
        Me._ctxGXM_38.CheckOnClick = True
        Me._ctxGXM_38.Name = "_ctxGXM_38"
        Me._ctxGXM_38.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_38.Text = "UserBool3"
        Me._ctxGXM_38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_39
        '
        Me._ctxGXM_39.CheckOnClick = True
        Me._ctxGXM_39.Name = "_ctxGXM_39"
        Me._ctxGXM_39.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_39.Text = "UserBool4"
        Me._ctxGXM_39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_40
        '
        Me._ctxGXM_40.CheckOnClick = True
        Me._ctxGXM_40.Name = "_ctxGXM_40"
        Me._ctxGXM_40.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_40.Text = "UserBool5"
        Me._ctxGXM_40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_41
        '
        Me._ctxGXM_41.CheckOnClick = True
        Me._ctxGXM_41.Name = "_ctxGXM_41"
        Me._ctxGXM_41.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_41.Text = "UserString1"
        Me._ctxGXM_41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_42
        '
        Me._ctxGXM_42.CheckOnClick = True
        Me._ctxGXM_42.Name = "_ctxGXM_42"
        Me._ctxGXM_42.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_42.Text = "UserString2"
        Me._ctxGXM_42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_43
        '
        Me._ctxGXM_43.CheckOnClick = True
        Me._ctxGXM_43.Name = "_ctxGXM_43"
        Me._ctxGXM_43.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_43.Text = "UserString3"
        Me._ctxGXM_43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_44
        '
        Me._ctxGXM_44.CheckOnClick = True
        Me._ctxGXM_44.Name = "_ctxGXM_44"
        Me._ctxGXM_44.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_44.Text = "UserString4"
        Me._ctxGXM_44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_45
        '
        Me._ctxGXM_45.CheckOnClick = True
        Me._ctxGXM_45.Name = "_ctxGXM_45"
        Me._ctxGXM_45.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_45.Text = "UserString5"
        Me._ctxGXM_45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_46
        '
        Me._ctxGXM_46.CheckOnClick = True
        Me._ctxGXM_46.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_46.Name = "_ctxGXM_46"
        Me._ctxGXM_46.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_46.Text = "UserInt1"
        Me._ctxGXM_46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_47
        '
        Me._ctxGXM_47.CheckOnClick = True
        Me._ctxGXM_47.Name = "_ctxGXM_47"
        Me._ctxGXM_47.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_47.Text = "UserInt2"
        Me._ctxGXM_47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_48
        '
        Me._ctxGXM_48.CheckOnClick = True
        Me._ctxGXM_48.Name = "_ctxGXM_48"
        Me._ctxGXM_48.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_48.Text = "UserInt3"
        Me._ctxGXM_48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_49
        '
        Me._ctxGXM_49.CheckOnClick = True
        Me._ctxGXM_49.Name = "_ctxGXM_49"
        Me._ctxGXM_49.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_49.Text = "UserInt4"
        Me._ctxGXM_49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_50
        '
        Me._ctxGXM_50.CheckOnClick = True
        Me._ctxGXM_50.Name = "_ctxGXM_50"
        Me._ctxGXM_50.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_50.Text = "UserInt5"
        Me._ctxGXM_50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_51
        '
        Me._ctxGXM_51.CheckOnClick = True
        Me._ctxGXM_51.Name = "_ctxGXM_51"
        Me._ctxGXM_51.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_51.Text = "OperatorFlagCode"
        Me._ctxGXM_51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_52
        '
        Me._ctxGXM_52.CheckOnClick = True
        Me._ctxGXM_52.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._ctxGXM_52.Name = "_ctxGXM_52"
        Me._ctxGXM_52.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_52.Text = "OperatorFlagImage"
        Me._ctxGXM_52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_97
        '
        Me._ctxGXM_97.Name = "_ctxGXM_97"
        Me._ctxGXM_97.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_97.Text = "NONE"
        Me._ctxGXM_97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_98
        '
        Me._ctxGXM_98.Name = "_ctxGXM_98"
        Me._ctxGXM_98.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_98.Text = "ALL"
        Me._ctxGXM_98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_99
        '
        Me._ctxGXM_99.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_99.Name = "_ctxGXM_99"
        Me._ctxGXM_99.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_99.Text = "SAVE"
        Me._ctxGXM_99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_ctxGXM_100
        '
        Me._ctxGXM_100.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._ctxGXM_100.Name = "_ctxGXM_100"
        Me._ctxGXM_100.Size = New System.Drawing.Size(178, 22)
        Me._ctxGXM_100.Text = "CANCEL"
        Me._ctxGXM_100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.radOtherOr)
        Me.Panel2.Controls.Add(Me.radOtherAnd)
        Me.Panel2.Location = New System.Drawing.Point(8, 232)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(135, 38)
        Me.Panel2.TabIndex = 36
        '
        'radOtherOr
        '
        Me.radOtherOr.AutoSize = True
        Me.radOtherOr.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOtherOr.ForeColor = System.Drawing.Color.White
        Me.radOtherOr.Location = New System.Drawing.Point(76, 4)
        Me.radOtherOr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radOtherOr.Name = "radOtherOr"
        Me.radOtherOr.Size = New System.Drawing.Size(45, 23)
        Me.radOtherOr.TabIndex = 3
        Me.radOtherOr.Text = "Or"
        Me.radOtherOr.UseVisualStyleBackColor = True
        '
        'radOtherAnd
        '
        Me.radOtherAnd.AutoSize = True
        Me.radOtherAnd.Checked = True
        Me.radOtherAnd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOtherAnd.ForeColor = System.Drawing.Color.White
        Me.radOtherAnd.Location = New System.Drawing.Point(5, 4)
        Me.radOtherAnd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radOtherAnd.Name = "radOtherAnd"
        Me.radOtherAnd.Size = New System.Drawing.Size(58, 23)
        Me.radOtherAnd.TabIndex = 2
        Me.radOtherAnd.TabStop = True
        Me.radOtherAnd.Text = "And"
        Me.radOtherAnd.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.radRegOr)
        Me.Panel1.Controls.Add(Me.radRegAnd)
        Me.Panel1.Location = New System.Drawing.Point(12, 155)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(133, 37)
        Me.Panel1.TabIndex = 35
        '
        'radRegOr
        '
        Me.radRegOr.AutoSize = True
        Me.radRegOr.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radRegOr.ForeColor = System.Drawing.Color.White
        Me.radRegOr.Location = New System.Drawing.Point(75, 4)
        Me.radRegOr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radRegOr.Name = "radRegOr"
        Me.radRegOr.Size = New System.Drawing.Size(45, 23)
        Me.radRegOr.TabIndex = 3
        Me.radRegOr.Text = "Or"
        Me.radRegOr.UseVisualStyleBackColor = True
        '
        'radRegAnd
        '
        Me.radRegAnd.AutoSize = True
        Me.radRegAnd.Checked = True
        Me.radRegAnd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radRegAnd.ForeColor = System.Drawing.Color.White
        Me.radRegAnd.Location = New System.Drawing.Point(3, 4)
        Me.radRegAnd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radRegAnd.Name = "radRegAnd"
        Me.radRegAnd.Size = New System.Drawing.Size(58, 23)
        Me.radRegAnd.TabIndex = 2
        Me.radRegAnd.TabStop = True
        Me.radRegAnd.Text = "And"
        Me.radRegAnd.UseVisualStyleBackColor = True
        '
        'cboOtherTest
        '
        Me.cboOtherTest.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboOtherTest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOtherTest.DropDownWidth = 85
        Me.cboOtherTest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOtherTest.FormattingEnabled = True
        Me.cboOtherTest.Items.AddRange(New Object() {"=", "<>", ">", "<", "Like", "Not Like", "Is Null", "Is Not Null"})
        Me.cboOtherTest.Location = New System.Drawing.Point(149, 230)
        Me.cboOtherTest.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboOtherTest.Name = "cboOtherTest"
        Me.cboOtherTest.Size = New System.Drawing.Size(70, 27)
        Me.cboOtherTest.TabIndex = 34
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(352, 234)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 19)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "X"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboOtherColName
        '
        Me.cboOtherColName.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.cboOtherColName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboOtherColName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOtherColName.ForeColor = System.Drawing.Color.White
        Me.cboOtherColName.FormattingEnabled = True
        Me.cboOtherColName.Items.AddRange(New Object() {"AircraftID", "FirstCreated", "LastModified", "ModeS", "ModeSCountry", "Country", "Registration", "CurrentRegDate", "PreviousID", "FirstRegDate", "Status", "DeRegDate", "Manufacturer", "ICAOTypeCode", "Type", "SerialNo", "PopularName", "GenericName", "AircraftClass", "Engines", "OwnershipStatus", "RegisteredOwners", "MTOW", "TotalHours", "YearBuilt", "CofACategory", "CofAExpiry", "UserNotes", "Interested", "UserTag", "InfoURL", "PictureURL1", "PictureURL2", "PictureURL3", "UserBool1", "UserBool2", "UserBool3", "UserBool4", "UserBool5", "UserString1", "UserString2", "UserString3", "UserString4", "UserString5", "UserInt1", "UserInt2", "UserInt3", "UserInt4", "UserInt5", "OperatorFlagCode"})
        Me.cboOtherColName.Location = New System.Drawing.Point(149, 196)
        Me.cboOtherColName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboOtherColName.Name = "cboOtherColName"
        Me.cboOtherColName.Size = New System.Drawing.Size(228, 27)
        Me.cboOtherColName.TabIndex = 28
        Me.cboOtherColName.Text = "Select"
        '
        'lblRegistrationXfilter
        '
        Me.lblRegistrationXfilter.BackColor = System.Drawing.Color.White
        Me.lblRegistrationXfilter.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistrationXfilter.ForeColor = System.Drawing.Color.Black
        Me.lblRegistrationXfilter.Location = New System.Drawing.Point(352, 161)
        Me.lblRegistrationXfilter.Name = "lblRegistrationXfilter"
        Me.lblRegistrationXfilter.Size = New System.Drawing.Size(21, 19)
        Me.lblRegistrationXfilter.TabIndex = 27
        Me.lblRegistrationXfilter.Text = "X"
        Me.lblRegistrationXfilter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblModeSxFilter
        '
        Me.lblModeSxFilter.BackColor = System.Drawing.Color.White
        Me.lblModeSxFilter.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModeSxFilter.ForeColor = System.Drawing.Color.Black
        Me.lblModeSxFilter.Location = New System.Drawing.Point(352, 93)
        Me.lblModeSxFilter.Name = "lblModeSxFilter"
        Me.lblModeSxFilter.Size = New System.Drawing.Size(21, 19)
        Me.lblModeSxFilter.TabIndex = 24
        Me.lblModeSxFilter.Text = "X"
        Me.lblModeSxFilter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRegTest
        '
        Me.cboRegTest.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboRegTest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRegTest.DropDownWidth = 85
        Me.cboRegTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboRegTest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRegTest.FormattingEnabled = True
        Me.cboRegTest.Items.AddRange(New Object() {"=", "<>", ">", "<", "Like", "Not Like", "Is Null", "Is Not Null"})
        Me.cboRegTest.Location = New System.Drawing.Point(149, 157)
        Me.cboRegTest.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboRegTest.Name = "cboRegTest"
        Me.cboRegTest.Size = New System.Drawing.Size(70, 27)
        Me.cboRegTest.TabIndex = 33
        '
        'cboModesTest
        '
        Me.cboModesTest.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.cboModesTest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModesTest.DropDownWidth = 85
        Me.cboModesTest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboModesTest.FormattingEnabled = True
        Me.cboModesTest.Items.AddRange(New Object() {"=", "<>", ">", "<", "Like", "Not Like"})
        Me.cboModesTest.Location = New System.Drawing.Point(149, 89)
        Me.cboModesTest.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboModesTest.Name = "cboModesTest"
        Me.cboModesTest.Size = New System.Drawing.Size(70, 27)
        Me.cboModesTest.TabIndex = 32
        '
        'btnSQLrun
        '
        Me.btnSQLrun.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSQLrun.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSQLrun.Location = New System.Drawing.Point(72, 78)
        Me.btnSQLrun.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSQLrun.Name = "btnSQLrun"
        Me.btnSQLrun.Size = New System.Drawing.Size(70, 55)
        Me.btnSQLrun.TabIndex = 31
        Me.btnSQLrun.Text = "List"
        Me.btnSQLrun.UseVisualStyleBackColor = True
        '
        'txtOtherCol
        '
        Me.txtOtherCol.BackColor = System.Drawing.Color.White
        Me.txtOtherCol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOtherCol.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOtherCol.Location = New System.Drawing.Point(226, 230)
        Me.txtOtherCol.Margin = New System.Windows.Forms.Padding(7)
        Me.txtOtherCol.MaxLength = 20
        Me.txtOtherCol.Name = "txtOtherCol"
        Me.txtOtherCol.Size = New System.Drawing.Size(151, 26)
        Me.txtOtherCol.TabIndex = 29
        Me.txtOtherCol.Tag = ""
        '
        'lblRegistration
        '
        Me.lblRegistration.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistration.ForeColor = System.Drawing.Color.White
        Me.lblRegistration.Location = New System.Drawing.Point(226, 126)
        Me.lblRegistration.Name = "lblRegistration"
        Me.lblRegistration.Size = New System.Drawing.Size(150, 30)
        Me.lblRegistration.TabIndex = 25
        Me.lblRegistration.Text = "Registration"
        Me.lblRegistration.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(226, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 23)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Mode-S"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtModeSFilter
        '
        Me.txtModeSFilter.BackColor = System.Drawing.Color.White
        Me.txtModeSFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtModeSFilter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtModeSFilter.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeSFilter.Location = New System.Drawing.Point(226, 89)
        Me.txtModeSFilter.Margin = New System.Windows.Forms.Padding(7)
        Me.txtModeSFilter.MaxLength = 6
        Me.txtModeSFilter.Name = "txtModeSFilter"
        Me.txtModeSFilter.Size = New System.Drawing.Size(151, 26)
        Me.txtModeSFilter.TabIndex = 23
        '
        'txtRegistrationFilter
        '
        Me.txtRegistrationFilter.BackColor = System.Drawing.Color.White
        Me.txtRegistrationFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRegistrationFilter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRegistrationFilter.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegistrationFilter.Location = New System.Drawing.Point(226, 157)
        Me.txtRegistrationFilter.Margin = New System.Windows.Forms.Padding(7)
        Me.txtRegistrationFilter.MaxLength = 20
        Me.txtRegistrationFilter.Name = "txtRegistrationFilter"
        Me.txtRegistrationFilter.Size = New System.Drawing.Size(151, 26)
        Me.txtRegistrationFilter.TabIndex = 26
        Me.txtRegistrationFilter.Tag = ""
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BindingNavigator1.AutoSize = False
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator5})
        Me.BindingNavigator1.Location = New System.Drawing.Point(392, 527)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(356, 25)
        Me.BindingNavigator1.TabIndex = 110
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator5
        '
        Me.BindingNavigatorSeparator5.Name = "BindingNavigatorSeparator5"
        Me.BindingNavigatorSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'BindingSource1
        '
        Me.BindingSource1.AllowNew = False
        '
        'txtFilterDisplay
        '
        Me.txtFilterDisplay.BackColor = System.Drawing.Color.White
        Me.txtFilterDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFilterDisplay.CausesValidation = False
        Me.txtFilterDisplay.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilterDisplay.Location = New System.Drawing.Point(16, 277)
        Me.txtFilterDisplay.Margin = New System.Windows.Forms.Padding(7)
        Me.txtFilterDisplay.MaxLength = 20
        Me.txtFilterDisplay.Multiline = True
        Me.txtFilterDisplay.Name = "txtFilterDisplay"
        Me.txtFilterDisplay.ReadOnly = True
        Me.txtFilterDisplay.Size = New System.Drawing.Size(360, 59)
        Me.txtFilterDisplay.TabIndex = 111
        Me.txtFilterDisplay.TabStop = False
        Me.txtFilterDisplay.Tag = ""
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSettings, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1334, 24)
        Me.MenuStrip1.TabIndex = 112
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuSettings
        '
        Me.mnuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuS_1, Me._mnuS_2, Me._mnuS_3, Me._mnuS_4, Me._mnuS_5})
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(61, 20)
        Me.mnuSettings.Text = "&Settings"
        Me.mnuSettings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_mnuS_1
        '
        Me._mnuS_1.Name = "_mnuS_1"
        Me._mnuS_1.Size = New System.Drawing.Size(252, 22)
        Me._mnuS_1.Text = "Default Reg search in Acft list"
        Me._mnuS_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_mnuS_2
        '
        Me._mnuS_2.Name = "_mnuS_2"
        Me._mnuS_2.Size = New System.Drawing.Size(252, 22)
        Me._mnuS_2.Text = "Allow Non Filtered Aircraft Listing"
        Me._mnuS_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_mnuS_3
        '
        Me._mnuS_3.Name = "_mnuS_3"
        Me._mnuS_3.Size = New System.Drawing.Size(273, 22)
        Me._mnuS_3.Text = "Maximum No of Aircraft Rows is 2000"
        Me._mnuS_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_mnuS_4
        '
        Me._mnuS_4.Name = "_mnuS_4"
        Me._mnuS_4.Size = New System.Drawing.Size(249, 6)
        '
        '_mnuS_5
        '
        Me._mnuS_5.Name = "_mnuS_5"
        Me._mnuS_5.Size = New System.Drawing.Size(252, 22)
        Me._mnuS_5.Text = "Reference Files && Folders.."
        Me._mnuS_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuH_1, Me._mnuH_2})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        Me.mnuHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_mnuH_1
        '
        Me._mnuH_1.Name = "_mnuH_1"
        Me._mnuH_1.Size = New System.Drawing.Size(131, 22)
        Me._mnuH_1.Text = "&User Guide"
        Me._mnuH_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_mnuH_2
        '
        Me._mnuH_2.Name = "_mnuH_2"
        Me._mnuH_2.Size = New System.Drawing.Size(131, 22)
        Me._mnuH_2.Text = "About"
        Me._mnuH_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBaseStationDb
        '
        Me.txtBaseStationDb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBaseStationDb.BackColor = System.Drawing.Color.White
        Me.txtBaseStationDb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBaseStationDb.CausesValidation = False
        Me.txtBaseStationDb.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseStationDb.Location = New System.Drawing.Point(150, 30)
        Me.txtBaseStationDb.Margin = New System.Windows.Forms.Padding(7)
        Me.txtBaseStationDb.MaxLength = 20
        Me.txtBaseStationDb.Name = "txtBaseStationDb"
        Me.txtBaseStationDb.ReadOnly = True
        Me.txtBaseStationDb.Size = New System.Drawing.Size(1168, 26)
        Me.txtBaseStationDb.TabIndex = 113
        Me.txtBaseStationDb.TabStop = False
        Me.txtBaseStationDb.Tag = ""
        Me.txtBaseStationDb.WordWrap = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.lblModeSxNew)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.txtModeSnew)
        Me.Panel3.Controls.Add(Me.btnAddNew)
        Me.Panel3.ForeColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(4, 370)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(384, 75)
        Me.Panel3.TabIndex = 120
        '
        'lblModeSxNew
        '
        Me.lblModeSxNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblModeSxNew.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModeSxNew.ForeColor = System.Drawing.Color.Black
        Me.lblModeSxNew.Location = New System.Drawing.Point(303, 32)
        Me.lblModeSxNew.Name = "lblModeSxNew"
        Me.lblModeSxNew.Size = New System.Drawing.Size(21, 19)
        Me.lblModeSxNew.TabIndex = 123
        Me.lblModeSxNew.Text = "X"
        Me.lblModeSxNew.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(177, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 23)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = "Mode-S"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtModeSnew
        '
        Me.txtModeSnew.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtModeSnew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtModeSnew.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtModeSnew.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeSnew.Location = New System.Drawing.Point(177, 28)
        Me.txtModeSnew.Margin = New System.Windows.Forms.Padding(7)
        Me.txtModeSnew.MaxLength = 6
        Me.txtModeSnew.Name = "txtModeSnew"
        Me.txtModeSnew.Size = New System.Drawing.Size(151, 26)
        Me.txtModeSnew.TabIndex = 122
        '
        'btnAddNew
        '
        Me.btnAddNew.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAddNew.Location = New System.Drawing.Point(26, 23)
        Me.btnAddNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(147, 34)
        Me.btnAddNew.TabIndex = 120
        Me.btnAddNew.TabStop = False
        Me.btnAddNew.Text = "Add New"
        Me.btnAddNew.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.lblClearAll)
        Me.Panel4.Location = New System.Drawing.Point(4, 63)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(384, 284)
        Me.Panel4.TabIndex = 121
        '
        'lblClearAll
        '
        Me.lblClearAll.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblClearAll.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClearAll.ForeColor = System.Drawing.Color.Red
        Me.lblClearAll.Location = New System.Drawing.Point(14, 15)
        Me.lblClearAll.Name = "lblClearAll"
        Me.lblClearAll.Size = New System.Drawing.Size(44, 51)
        Me.lblClearAll.TabIndex = 122
        Me.lblClearAll.Text = "X"
        Me.lblClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 34)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "BaseStation"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1334, 564)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.txtBaseStationDb)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.txtFilterDisplay)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cboOtherTest)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboOtherColName)
        Me.Controls.Add(Me.lblRegistrationXfilter)
        Me.Controls.Add(Me.lblModeSxFilter)
        Me.Controls.Add(Me.cboRegTest)
        Me.Controls.Add(Me.cboModesTest)
        Me.Controls.Add(Me.btnSQLrun)
        Me.Controls.Add(Me.txtOtherCol)
        Me.Controls.Add(Me.lblRegistration)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtModeSFilter)
        Me.Controls.Add(Me.txtRegistrationFilter)
        Me.Controls.Add(Me.DataGridX)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Mode-S Tweaker - Aircraft Maintenance"
        CType(Me.DataGridX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctx_mnuGX.ResumeLayout(False)
        Me.ctx_mnuGX_Mirror.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
