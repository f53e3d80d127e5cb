Partial Public Class RSTTableActionProccessForm
    Inherits MNCommonLibrary.MNForm

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pbxSeLevel = New MNCommonLibrary.MNDataGridPictureBox()
        Me.MnDataGrid1 = New MNCommonLibrary.MNDataGrid()
        Me.cmActions = New MNCommonLibrary.MNContextMenu(Me.components)
        Me.mnuOpenAction = New MNCommonLibrary.MNMenuItem()
        Me.imcSeLevels = New MNCommonLibrary.MNImageContainer(Me.components)
        Me.FromCodeTextBox = New MNCommonLibrary.MNTextBox()
        Me.CodeControlLabel = New MNCommonLibrary.MNControlLabel()
        Me.ToCodeTextBox = New MNCommonLibrary.MNTextBox()
        Me.MnControlLabel1 = New MNCommonLibrary.MNControlLabel()
        Me.FromEditDateDateBox = New MNCommonLibrary.MNDateBox()
        Me.MnControlLabel6 = New MNCommonLibrary.MNControlLabel()
        Me.ToEditDateDateBox = New MNCommonLibrary.MNDateBox()
        Me.MnControlLabel2 = New MNCommonLibrary.MNControlLabel()
        Me.FromEditTimeTimeBox = New MNCommonLibrary.MNTimeBox()
        Me.lblTimeStart = New MNCommonLibrary.MNControlLabel()
        Me.ToEditTimeTimeBox = New MNCommonLibrary.MNTimeBox()
        Me.MnControlLabel3 = New MNCommonLibrary.MNControlLabel()
        Me.TableLookup = New ZendeRio.RSTAllTablesLookup()
        Me.Label1 = New MNCommonLibrary.MNControlLabel()
        Me.Label2 = New MNCommonLibrary.MNControlLabel()
        Me.ColorComboBox = New MNCommonLibrary.MNColorComboBox()
        Me.FromActionDateDateBox = New MNCommonLibrary.MNDateBox()
        Me.MnControlLabel7 = New MNCommonLibrary.MNControlLabel()
        Me.FromActionTimeTimeBox = New MNCommonLibrary.MNTimeBox()
        Me.lblTimeEnd = New MNCommonLibrary.MNControlLabel()
        Me.FromDurationTimeBox = New MNCommonLibrary.MNTimeBox()
        Me.MnControlLabel4 = New MNCommonLibrary.MNControlLabel()
        Me.ToActionDateDateBox = New MNCommonLibrary.MNDateBox()
        Me.MnControlLabel5 = New MNCommonLibrary.MNControlLabel()
        Me.ToActionTimeTimeBox = New MNCommonLibrary.MNTimeBox()
        Me.MnControlLabel8 = New MNCommonLibrary.MNControlLabel()
        Me.ToDurationTimeBox = New MNCommonLibrary.MNTimeBox()
        Me.MnControlLabel9 = New MNCommonLibrary.MNControlLabel()
        Me.btnClose = New MNCommonLibrary.MNActionButton()
        Me.btnPrint = New MNCommonLibrary.MNButton()
        Me.btnView = New MNCommonLibrary.MNButton()
        Me.btnColumns = New MNCommonLibrary.MNButton()
        Me.clSeLevels = New MNCommonLibrary.MNSecurityLevelCheckedListBox()
        Me.lblSeLevels = New MNCommonLibrary.MNControlLabel()
        Me.GroupBox1 = New MNCommonLibrary.MNGroupBox()
        Me.GroupBox4 = New MNCommonLibrary.MNGroupBox()
        Me.txtRemarks = New MNCommonLibrary.MNTextBox()
        Me.lblRemarks = New MNCommonLibrary.MNControlLabel()
        Me.GroupBox3 = New MNCommonLibrary.MNGroupBox()
        Me.GroupBox2 = New MNCommonLibrary.MNGroupBox()
        Me.ActionTypeCheckedListBox = New ZendeRio.RSTTableActionTypeCheckListBox()
        Me.MnControlLabel11 = New MNCommonLibrary.MNControlLabel()
        Me.dgActionTypeComboBox = New ZendeRio.RSTTableActionTypeComboBox()
        Me.RstAllTablesLookup1 = New ZendeRio.RSTAllTablesLookup()
        Me.DGDuration = New MNCommonLibrary.MNTimeBox()
        Me.MnTimeBox1 = New MNCommonLibrary.MNTimeBox()
        Me.MnTimeBox2 = New MNCommonLibrary.MNTimeBox()
        CType(Me.MnDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MnDataGrid1.GridBinder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnDataGrid1.SuspendLayout()
        CType(Me.imcSeLevels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clSeLevels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ActionTypeCheckedListBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgActionTypeComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbxSeLevel
        '
        Me.pbxSeLevel.Binding.ReadColumnName = "SeLevel"
        Me.pbxSeLevel.GridHosting.HostGrid = Me.MnDataGrid1
        Me.pbxSeLevel.ImageContainer = Me.imcSeLevels
        Me.pbxSeLevel.ImageIndexOffset = -1
        Me.pbxSeLevel.Location = New System.Drawing.Point(250, 200)
        Me.pbxSeLevel.Name = "pbxSeLevel"
        Me.pbxSeLevel.Size = New System.Drawing.Size(96, 23)
        Me.pbxSeLevel.TabIndex = 45
        '
        'MnDataGrid1
        '
        Me.MnDataGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        '
        'MnDataGrid1.GridBinder
        '
        Me.MnDataGrid1.GridBinder.DisplayName = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.MnDataGrid1.GridBinder.IsAdditionAllowed = False
        Me.MnDataGrid1.GridBinder.IsDeleteAllowed = False
        Me.MnDataGrid1.GridBinder.IsUpdateAllowed = False
        Me.MnDataGrid1.GridBinder.ParentMenuAlternativeCaption = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.MnDataGrid1.GridBinder.ParentMenuItemPermission = ""
        Me.MnDataGrid1.GridBinder.QueryStatment = "Select TA.* , T.* From vrrstTableAction TA Left join vrstTableInfo T ON(TA.TArst" & _
            "Table_ID = T.rstTable_ID)where 1=0"
        Me.MnDataGrid1.GridBinder.TimeStampColumnName = New SharedLibrary.DualColumns(Nothing, Nothing)
        Me.MnDataGrid1.GridBinder.Visible = False
        Me.MnDataGrid1.HiddenColumnNames = New String() {"bldOwnerName", "recMr", "recCod", "recSubCode", "recContractValue", "recCContractValue", "recContractDate", "recStartDate", "recAdoptionCalendar", "recStartDateHijri", "recEndDateHijri", "recFirstPayment", "recCFirstPayment", "recIsClose", "recRemarks", "recOwnerShip", "recDelegation", "recCurRate", "recIsAPosted", "bldBuildingStateName", "recCode", "recIsClosed", "recOwnerShipType", "recContractCategory", "recSeLevel", "recContractCat", "recOpthasEntry", "recOptAutoEntryOnSave", "recOptAutoEntryPost", "recCanBeAPosted", "bldNameA", "bldNameE", "bldBstate", "bldContractNo", "bldContractDate", "bldFloorLevel", "bldRemarks", "bldFloorNo", "bldCryptNo", "bldHaveGroundFloor", "bldMenuNameA", "bldMenuNameE", "bldMenuNameAE", "bldBuildingTypeNameA", "bldBuildingTypeNameE", "bldIsMaster", "bldSeLevel", "bldMasterBuildingNameA", "bldMasterBuildingNameE", "bldMasterBuildingNameAE", "bldFloorNameA", "bldFloorNameE", "bldFloorNameAE", "bldTheViewNameAE", "recContractTypeNameA", "recContractTypeNameE", "recUnitNameAE", "recRealEstateNameAE", "recLevelNameAE", "recOwnerAccNameAE", "recAgentNameAE", "recUseNameAE", "recCurNameAE", "recCostCenterNameAE", "recBrunchNameAE", "recContractAccNameAE", "recEmpAccNameAE", "recCashAccNameAE", "IsAPostedNameAE", "IsClosedNameAE", "recOptRelatedHasEntry", "recRenewable", "IsCurrentlyRented", "recPeriodText", "recInCurrentPeriod"}
        Me.MnDataGrid1.HostedControlsVisible = False
        Me.MnDataGrid1.Location = New System.Drawing.Point(8, 256)
        Me.MnDataGrid1.Name = "MnDataGrid1"
        Me.MnDataGrid1.RowContextMenu = Me.cmActions
        Me.MnDataGrid1.Size = New System.Drawing.Size(680, 256)
        Me.MnDataGrid1.TabIndex = 47
        '
        'cmActions
        '
        Me.cmActions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpenAction})
        '
        'mnuOpenAction
        '
        Me.mnuOpenAction.Caption = New SharedLibrary.DualStrings("فتح العملية...", "Show Action...")
        Me.mnuOpenAction.DefaultItem = True
        Me.mnuOpenAction.HSImage = HSResources.Images.Page
        Me.mnuOpenAction.Index = 0
        Me.mnuOpenAction.PermissionsVerifier.PermissionsRelation = HSSecurity.SeTypes.SeLogicalOperator.Or
        '
        'FromCodeTextBox
        '
        Me.FromCodeTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FromCodeTextBox.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.Formatted
        Me.FromCodeTextBox.Location = New System.Drawing.Point(64, 16)
        Me.FromCodeTextBox.Name = "FromCodeTextBox"
        Me.FromCodeTextBox.Size = New System.Drawing.Size(96, 20)
        Me.FromCodeTextBox.TabIndex = 3
        '
        'CodeControlLabel
        '
        Me.CodeControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CodeControlLabel.Caption = New SharedLibrary.DualStrings("من رمز العملية:", "From Action Code:")
        Me.CodeControlLabel.Control = Me.FromCodeTextBox
        Me.CodeControlLabel.Location = New System.Drawing.Point(160, 19)
        Me.CodeControlLabel.Name = "CodeControlLabel"
        Me.CodeControlLabel.Size = New System.Drawing.Size(80, 14)
        Me.CodeControlLabel.TabIndex = 2
        '
        'ToCodeTextBox
        '
        Me.ToCodeTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToCodeTextBox.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.Formatted
        Me.ToCodeTextBox.Location = New System.Drawing.Point(64, 40)
        Me.ToCodeTextBox.Name = "ToCodeTextBox"
        Me.ToCodeTextBox.Size = New System.Drawing.Size(96, 20)
        Me.ToCodeTextBox.TabIndex = 3
        '
        'MnControlLabel1
        '
        Me.MnControlLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel1.Caption = New SharedLibrary.DualStrings("إلى رمز العملية:", "To Action Code:")
        Me.MnControlLabel1.Control = Me.ToCodeTextBox
        Me.MnControlLabel1.Location = New System.Drawing.Point(160, 43)
        Me.MnControlLabel1.Name = "MnControlLabel1"
        Me.MnControlLabel1.Size = New System.Drawing.Size(80, 14)
        Me.MnControlLabel1.TabIndex = 2
        '
        'FromEditDateDateBox
        '
        Me.FromEditDateDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FromEditDateDateBox.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.FormattedAndSupressThousand
        Me.FromEditDateDateBox.Location = New System.Drawing.Point(8, 16)
        Me.FromEditDateDateBox.Name = "FromEditDateDateBox"
        Me.FromEditDateDateBox.Size = New System.Drawing.Size(80, 20)
        Me.FromEditDateDateBox.TabIndex = 5
        '
        'MnControlLabel6
        '
        Me.MnControlLabel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel6.Caption = New SharedLibrary.DualStrings("من تاريخ:", "From Date:")
        Me.MnControlLabel6.Control = Me.FromEditDateDateBox
        Me.MnControlLabel6.Location = New System.Drawing.Point(88, 16)
        Me.MnControlLabel6.Name = "MnControlLabel6"
        Me.MnControlLabel6.Size = New System.Drawing.Size(64, 14)
        Me.MnControlLabel6.TabIndex = 4
        '
        'ToEditDateDateBox
        '
        Me.ToEditDateDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToEditDateDateBox.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.FormattedAndSupressThousand
        Me.ToEditDateDateBox.Binding.ReadColumnName = "rstEditDate"
        Me.ToEditDateDateBox.Binding.WriteColumnName = "EditDate"
        Me.ToEditDateDateBox.Location = New System.Drawing.Point(8, 40)
        Me.ToEditDateDateBox.Name = "ToEditDateDateBox"
        Me.ToEditDateDateBox.Size = New System.Drawing.Size(80, 20)
        Me.ToEditDateDateBox.TabIndex = 7
        '
        'MnControlLabel2
        '
        Me.MnControlLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel2.Caption = New SharedLibrary.DualStrings("إلى تاريخ :", "To Date:")
        Me.MnControlLabel2.Control = Me.ToEditDateDateBox
        Me.MnControlLabel2.Location = New System.Drawing.Point(88, 40)
        Me.MnControlLabel2.Name = "MnControlLabel2"
        Me.MnControlLabel2.Size = New System.Drawing.Size(64, 14)
        Me.MnControlLabel2.TabIndex = 6
        '
        'FromEditTimeTimeBox
        '
        Me.FromEditTimeTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FromEditTimeTimeBox.Binding.ReadColumnName = "rstEditTime"
        Me.FromEditTimeTimeBox.Binding.WriteColumnName = "EditTime"
        Me.FromEditTimeTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
        Me.FromEditTimeTimeBox.Location = New System.Drawing.Point(8, 64)
        Me.FromEditTimeTimeBox.Name = "FromEditTimeTimeBox"
        Me.FromEditTimeTimeBox.Size = New System.Drawing.Size(80, 20)
        Me.FromEditTimeTimeBox.TabIndex = 9
        '
        'lblTimeStart
        '
        Me.lblTimeStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeStart.Caption = New SharedLibrary.DualStrings("من وقت:", "From Time:")
        Me.lblTimeStart.Control = Me.FromEditTimeTimeBox
        Me.lblTimeStart.Location = New System.Drawing.Point(88, 64)
        Me.lblTimeStart.Name = "lblTimeStart"
        Me.lblTimeStart.Size = New System.Drawing.Size(64, 16)
        Me.lblTimeStart.TabIndex = 8
        '
        'ToEditTimeTimeBox
        '
        Me.ToEditTimeTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToEditTimeTimeBox.Binding.ReadColumnName = "rstEditTime"
        Me.ToEditTimeTimeBox.Binding.WriteColumnName = "EditTime"
        Me.ToEditTimeTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
        Me.ToEditTimeTimeBox.Location = New System.Drawing.Point(8, 88)
        Me.ToEditTimeTimeBox.Name = "ToEditTimeTimeBox"
        Me.ToEditTimeTimeBox.Size = New System.Drawing.Size(80, 20)
        Me.ToEditTimeTimeBox.TabIndex = 11
        '
        'MnControlLabel3
        '
        Me.MnControlLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel3.Caption = New SharedLibrary.DualStrings("إلى وقت:", "To Time:")
        Me.MnControlLabel3.Control = Me.ToEditTimeTimeBox
        Me.MnControlLabel3.Location = New System.Drawing.Point(88, 88)
        Me.MnControlLabel3.Name = "MnControlLabel3"
        Me.MnControlLabel3.Size = New System.Drawing.Size(64, 16)
        Me.MnControlLabel3.TabIndex = 10
        '
        'TableLookup
        '
        Me.TableLookup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLookup.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.FormattedAndSupressThousand
        Me.TableLookup.Location = New System.Drawing.Point(8, 64)
        Me.TableLookup.Name = "TableLookup"
        Me.TableLookup.Size = New System.Drawing.Size(152, 20)
        Me.TableLookup.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Caption = New SharedLibrary.DualStrings("الطاولة:", "Table:")
        Me.Label1.Control = Me.TableLookup
        Me.Label1.Location = New System.Drawing.Point(160, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 14)
        Me.Label1.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Caption = New SharedLibrary.DualStrings("اللون:", "Color:")
        Me.Label2.Location = New System.Drawing.Point(160, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 14)
        Me.Label2.TabIndex = 14
        '
        'ColorComboBox
        '
        Me.ColorComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorComboBox.Binding.DefaultValue = CType(-4294967296, Long)
        Me.ColorComboBox.Caption = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.ColorComboBox.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ColorComboBox.ColorBrightness = SharedLibrary.SLColorComboBox.Brightness.Light
        Me.ColorComboBox.Items.AddRange(New Object() {
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed,
            System.Drawing.Color.White, System.Drawing.Color.Gray, System.Drawing.Color.DarkGray, System.Drawing.Color.Silver, System.Drawing.Color.LightGray, System.Drawing.Color.Gainsboro, System.Drawing.Color.WhiteSmoke, System.Drawing.Color.Snow, System.Drawing.Color.SeaShell, System.Drawing.Color.MistyRose,
            System.Drawing.Color.LightSalmon, System.Drawing.Color.Salmon, System.Drawing.Color.DarkSalmon, System.Drawing.Color.Tomato, System.Drawing.Color.OrangeRed, System.Drawing.Color.Red, System.Drawing.Color.Crimson, System.Drawing.Color.IndianRed, System.Drawing.Color.Chocolate, System.Drawing.Color.Coral,
            System.Drawing.Color.DarkOrange, System.Drawing.Color.Orange, System.Drawing.Color.SandyBrown, System.Drawing.Color.Goldenrod, System.Drawing.Color.Peru, System.Drawing.Color.Tan, System.Drawing.Color.BurlyWood, System.Drawing.Color.Wheat, System.Drawing.Color.BlanchedAlmond, System.Drawing.Color.Moccasin,
            System.Drawing.Color.PeachPuff, System.Drawing.Color.AntiqueWhite, System.Drawing.Color.PapayaWhip, System.Drawing.Color.Linen, System.Drawing.Color.OldLace, System.Drawing.Color.Ivory, System.Drawing.Color.LightYellow, System.Drawing.Color.Cornsilk, System.Drawing.Color.Beige, System.Drawing.Color.LemonChiffon,
            System.Drawing.Color.PaleGoldenrod, System.Drawing.Color.Yellow, System.Drawing.Color.Gold, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.MediumSeaGreen, System.Drawing.Color.DarkSeaGreen, System.Drawing.Color.LimeGreen, System.Drawing.Color.YellowGreen, System.Drawing.Color.GreenYellow,
            System.Drawing.Color.Lime, System.Drawing.Color.SpringGreen, System.Drawing.Color.MediumSpringGreen, System.Drawing.Color.LightGreen, System.Drawing.Color.PaleGreen, System.Drawing.Color.Honeydew, System.Drawing.Color.MintCream, System.Drawing.Color.Cyan, System.Drawing.Color.Aquamarine, System.Drawing.Color.Turquoise,
            System.Drawing.Color.MediumTurquoise, System.Drawing.Color.MediumAquamarine, System.Drawing.Color.CadetBlue, System.Drawing.Color.SlateGray, System.Drawing.Color.SteelBlue, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.SkyBlue, System.Drawing.Color.LightBlue, System.Drawing.Color.PowderBlue, System.Drawing.Color.PaleTurquoise,
            System.Drawing.Color.LightCyan, System.Drawing.Color.Azure, System.Drawing.Color.GhostWhite, System.Drawing.Color.AliceBlue, System.Drawing.Color.Lavender, System.Drawing.Color.LightSkyBlue, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.DodgerBlue, System.Drawing.Color.RoyalBlue,
            System.Drawing.Color.Blue, System.Drawing.Color.DarkOrchid, System.Drawing.Color.MediumPurple, System.Drawing.Color.SlateBlue, System.Drawing.Color.MediumSlateBlue, System.Drawing.Color.BlueViolet, System.Drawing.Color.MediumOrchid, System.Drawing.Color.Orchid, System.Drawing.Color.Magenta, System.Drawing.Color.Violet,
            System.Drawing.Color.Plum, System.Drawing.Color.Thistle, System.Drawing.Color.LavenderBlush, System.Drawing.Color.LightPink, System.Drawing.Color.Pink, System.Drawing.Color.HotPink, System.Drawing.Color.DeepPink, System.Drawing.Color.PaleVioletRed})
        Me.ColorComboBox.Location = New System.Drawing.Point(8, 88)
        Me.ColorComboBox.Name = "ColorComboBox"
        Me.ColorComboBox.Size = New System.Drawing.Size(152, 21)
        Me.ColorComboBox.TabIndex = 15
        '
        'FromActionDateDateBox
        '
        Me.FromActionDateDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FromActionDateDateBox.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.FormattedAndSupressThousand
        Me.FromActionDateDateBox.Binding.ReadColumnName = "rstActionDate"
        Me.FromActionDateDateBox.Binding.WriteColumnName = "ActionDate"
        Me.FromActionDateDateBox.Location = New System.Drawing.Point(248, 16)
        Me.FromActionDateDateBox.Name = "FromActionDateDateBox"
        Me.FromActionDateDateBox.Size = New System.Drawing.Size(88, 20)
        Me.FromActionDateDateBox.TabIndex = 19
        '
        'MnControlLabel7
        '
        Me.MnControlLabel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel7.Caption = New SharedLibrary.DualStrings("من تاريخ:", "From Date:")
        Me.MnControlLabel7.Control = Me.FromActionDateDateBox
        Me.MnControlLabel7.Location = New System.Drawing.Point(336, 19)
        Me.MnControlLabel7.Name = "MnControlLabel7"
        Me.MnControlLabel7.Size = New System.Drawing.Size(48, 14)
        Me.MnControlLabel7.TabIndex = 18
        '
        'FromActionTimeTimeBox
        '
        Me.FromActionTimeTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FromActionTimeTimeBox.Binding.ReadColumnName = "rstActionTime"
        Me.FromActionTimeTimeBox.Binding.WriteColumnName = "ActionTime"
        Me.FromActionTimeTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
        Me.FromActionTimeTimeBox.Location = New System.Drawing.Point(128, 16)
        Me.FromActionTimeTimeBox.Name = "FromActionTimeTimeBox"
        Me.FromActionTimeTimeBox.Size = New System.Drawing.Size(64, 20)
        Me.FromActionTimeTimeBox.TabIndex = 21
        '
        'lblTimeEnd
        '
        Me.lblTimeEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeEnd.Caption = New SharedLibrary.DualStrings("من وقت:", "From Time:")
        Me.lblTimeEnd.Control = Me.FromActionTimeTimeBox
        Me.lblTimeEnd.Location = New System.Drawing.Point(192, 16)
        Me.lblTimeEnd.Name = "lblTimeEnd"
        Me.lblTimeEnd.Size = New System.Drawing.Size(48, 14)
        Me.lblTimeEnd.TabIndex = 20
        '
        'FromDurationTimeBox
        '
        Me.FromDurationTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FromDurationTimeBox.Binding.ReadColumnName = "rstDuration"
        Me.FromDurationTimeBox.Binding.WriteColumnName = "Duration"
        Me.FromDurationTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
        Me.FromDurationTimeBox.Location = New System.Drawing.Point(8, 16)
        Me.FromDurationTimeBox.Name = "FromDurationTimeBox"
        Me.FromDurationTimeBox.Size = New System.Drawing.Size(64, 20)
        Me.FromDurationTimeBox.TabIndex = 23
        Me.FromDurationTimeBox.TimeFormat = SharedLibrary.SLTimeBox.FormatEnum.HourAndMinuteOnly
        '
        'MnControlLabel4
        '
        Me.MnControlLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel4.Caption = New SharedLibrary.DualStrings("من المدة:", "From Duration:")
        Me.MnControlLabel4.Control = Me.FromDurationTimeBox
        Me.MnControlLabel4.Location = New System.Drawing.Point(72, 19)
        Me.MnControlLabel4.Name = "MnControlLabel4"
        Me.MnControlLabel4.Size = New System.Drawing.Size(48, 14)
        Me.MnControlLabel4.TabIndex = 22
        '
        'ToActionDateDateBox
        '
        Me.ToActionDateDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToActionDateDateBox.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.FormattedAndSupressThousand
        Me.ToActionDateDateBox.Binding.ReadColumnName = "rstActionDate"
        Me.ToActionDateDateBox.Binding.WriteColumnName = "ActionDate"
        Me.ToActionDateDateBox.Location = New System.Drawing.Point(248, 40)
        Me.ToActionDateDateBox.Name = "ToActionDateDateBox"
        Me.ToActionDateDateBox.Size = New System.Drawing.Size(88, 20)
        Me.ToActionDateDateBox.TabIndex = 19
        '
        'MnControlLabel5
        '
        Me.MnControlLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel5.Caption = New SharedLibrary.DualStrings("إلى تاريخ:", "To Date:")
        Me.MnControlLabel5.Control = Me.ToActionDateDateBox
        Me.MnControlLabel5.Location = New System.Drawing.Point(336, 43)
        Me.MnControlLabel5.Name = "MnControlLabel5"
        Me.MnControlLabel5.Size = New System.Drawing.Size(48, 14)
        Me.MnControlLabel5.TabIndex = 18
        '
        'ToActionTimeTimeBox
        '
        Me.ToActionTimeTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToActionTimeTimeBox.Binding.ReadColumnName = "rstActionTime"
        Me.ToActionTimeTimeBox.Binding.WriteColumnName = "ActionTime"
        Me.ToActionTimeTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
        Me.ToActionTimeTimeBox.Location = New System.Drawing.Point(128, 40)
        Me.ToActionTimeTimeBox.Name = "ToActionTimeTimeBox"
        Me.ToActionTimeTimeBox.Size = New System.Drawing.Size(64, 20)
        Me.ToActionTimeTimeBox.TabIndex = 21
        '
        'MnControlLabel8
        '
        Me.MnControlLabel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel8.Caption = New SharedLibrary.DualStrings("إلى وقت:", "To Time:")
        Me.MnControlLabel8.Control = Me.ToActionTimeTimeBox
        Me.MnControlLabel8.Location = New System.Drawing.Point(192, 43)
        Me.MnControlLabel8.Name = "MnControlLabel8"
        Me.MnControlLabel8.Size = New System.Drawing.Size(48, 14)
        Me.MnControlLabel8.TabIndex = 20
        '
        'ToDurationTimeBox
        '
        Me.ToDurationTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToDurationTimeBox.Binding.ReadColumnName = "rstDuration"
        Me.ToDurationTimeBox.Binding.WriteColumnName = "Duration"
        Me.ToDurationTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
        Me.ToDurationTimeBox.Location = New System.Drawing.Point(8, 40)
        Me.ToDurationTimeBox.Name = "ToDurationTimeBox"
        Me.ToDurationTimeBox.Size = New System.Drawing.Size(64, 20)
        Me.ToDurationTimeBox.TabIndex = 23
        Me.ToDurationTimeBox.TimeFormat = SharedLibrary.SLTimeBox.FormatEnum.HourAndMinuteOnly
        '
        'MnControlLabel9
        '
        Me.MnControlLabel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel9.Caption = New SharedLibrary.DualStrings("إلى المدة:", "To Duration:")
        Me.MnControlLabel9.Control = Me.ToDurationTimeBox
        Me.MnControlLabel9.Location = New System.Drawing.Point(72, 42)
        Me.MnControlLabel9.Name = "MnControlLabel9"
        Me.MnControlLabel9.Size = New System.Drawing.Size(48, 16)
        Me.MnControlLabel9.TabIndex = 22
        '
        'btnClose
        '
        Me.btnClose.Action = SharedLibrary.SLActionButton.ActionType.Close
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(8, 520)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 48
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Caption = New SharedLibrary.DualStrings("&طباعة", "&Print")
        Me.btnPrint.HSImage = HSResources.Images.Printer
        Me.btnPrint.Location = New System.Drawing.Point(8, 224)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.PermissionsVerifier.Permissions.AddRange(New HSSecurity.SePermissionsVerifier.PermissionListItem() {New HSSecurity.SePermissionsVerifier.PermissionListItem("CustomEntriesProcess", HSSecurity.SeTypes.SeAction.Add, Nothing, Nothing, Nothing), New HSSecurity.SePermissionsVerifier.PermissionListItem("CustomEntriesProcess", HSSecurity.SeTypes.SeAction.Print, Nothing, Nothing, Nothing)})
        Me.btnPrint.TabIndex = 46
        Me.btnPrint.VisualStyle.Style = SharedLibrary.SLCommon.VisualStyleEnum.VS2003
        Me.btnPrint.VisualStyle.UseApplicationStyle = False
        '
        'btnView
        '
        Me.btnView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnView.Caption = New SharedLibrary.DualStrings("&عرض", "&View")
        Me.btnView.HSImage = HSResources.Images.Find
        Me.btnView.Location = New System.Drawing.Point(604, 224)
        Me.btnView.Name = "btnView"
        Me.btnView.PermissionsVerifier.Permissions.AddRange(New HSSecurity.SePermissionsVerifier.PermissionListItem() {New HSSecurity.SePermissionsVerifier.PermissionListItem("CustomEntriesProcess", HSSecurity.SeTypes.SeAction.Add, Nothing, Nothing, Nothing)})
        Me.btnView.Size = New System.Drawing.Size(88, 23)
        Me.btnView.TabIndex = 44
        Me.btnView.VisualStyle.Style = SharedLibrary.SLCommon.VisualStyleEnum.VS2003
        Me.btnView.VisualStyle.UseApplicationStyle = False
        '
        'btnColumns
        '
        Me.btnColumns.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnColumns.Caption = New SharedLibrary.DualStrings("&الأعمدة...", "C&olumns...")
        Me.btnColumns.HSImage = HSResources.Images.GridSettings
        Me.btnColumns.Location = New System.Drawing.Point(508, 224)
        Me.btnColumns.Name = "btnColumns"
        Me.btnColumns.Size = New System.Drawing.Size(88, 23)
        Me.btnColumns.TabIndex = 45
        Me.btnColumns.VisualStyle.Style = SharedLibrary.SLCommon.VisualStyleEnum.VS2003
        Me.btnColumns.VisualStyle.UseApplicationStyle = False
        '
        'clSeLevels
        '
        Me.clSeLevels.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.clSeLevels.Label = Me.lblSeLevels
        Me.clSeLevels.Location = New System.Drawing.Point(8, 24)
        Me.clSeLevels.Name = "clSeLevels"
        Me.clSeLevels.Size = New System.Drawing.Size(112, 100)
        Me.clSeLevels.TabIndex = 50
        '
        'lblSeLevels
        '
        Me.lblSeLevels.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSeLevels.Caption = New SharedLibrary.DualStrings("مستوى السرية:", "Security Level:")
        Me.lblSeLevels.Control = Me.clSeLevels
        Me.lblSeLevels.Location = New System.Drawing.Point(40, 8)
        Me.lblSeLevels.Name = "lblSeLevels"
        Me.lblSeLevels.Size = New System.Drawing.Size(80, 16)
        Me.lblSeLevels.TabIndex = 49
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Caption = New SharedLibrary.DualStrings("الشروط", "Condition")
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.txtRemarks)
        Me.GroupBox1.Controls.Add(Me.lblRemarks)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.clSeLevels)
        Me.GroupBox1.Controls.Add(Me.lblSeLevels)
        Me.GroupBox1.Controls.Add(Me.ActionTypeCheckedListBox)
        Me.GroupBox1.Controls.Add(Me.MnControlLabel11)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(680, 208)
        Me.GroupBox1.TabIndex = 51
        Me.GroupBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Caption = New SharedLibrary.DualStrings("عمليات", "Actions")
        Me.GroupBox4.Controls.Add(Me.FromActionDateDateBox)
        Me.GroupBox4.Controls.Add(Me.MnControlLabel7)
        Me.GroupBox4.Controls.Add(Me.ToActionDateDateBox)
        Me.GroupBox4.Controls.Add(Me.MnControlLabel5)
        Me.GroupBox4.Controls.Add(Me.ToActionTimeTimeBox)
        Me.GroupBox4.Controls.Add(Me.MnControlLabel8)
        Me.GroupBox4.Controls.Add(Me.FromActionTimeTimeBox)
        Me.GroupBox4.Controls.Add(Me.lblTimeEnd)
        Me.GroupBox4.Controls.Add(Me.FromDurationTimeBox)
        Me.GroupBox4.Controls.Add(Me.MnControlLabel4)
        Me.GroupBox4.Controls.Add(Me.ToDurationTimeBox)
        Me.GroupBox4.Controls.Add(Me.MnControlLabel9)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 128)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(400, 72)
        Me.GroupBox4.TabIndex = 55
        Me.GroupBox4.TabStop = False
        '
        'txtRemarks
        '
        Me.txtRemarks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRemarks.Location = New System.Drawing.Point(416, 136)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemarks.Size = New System.Drawing.Size(184, 64)
        Me.txtRemarks.TabIndex = 54
        '
        'lblRemarks
        '
        Me.lblRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRemarks.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
        Me.lblRemarks.Control = Me.txtRemarks
        Me.lblRemarks.Location = New System.Drawing.Point(600, 136)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(72, 16)
        Me.lblRemarks.TabIndex = 53
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Caption = New SharedLibrary.DualStrings("التحرير", "Edit")
        Me.GroupBox3.Controls.Add(Me.FromEditDateDateBox)
        Me.GroupBox3.Controls.Add(Me.MnControlLabel6)
        Me.GroupBox3.Controls.Add(Me.ToEditDateDateBox)
        Me.GroupBox3.Controls.Add(Me.MnControlLabel2)
        Me.GroupBox3.Controls.Add(Me.FromEditTimeTimeBox)
        Me.GroupBox3.Controls.Add(Me.lblTimeStart)
        Me.GroupBox3.Controls.Add(Me.ToEditTimeTimeBox)
        Me.GroupBox3.Controls.Add(Me.MnControlLabel3)
        Me.GroupBox3.Location = New System.Drawing.Point(248, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(160, 112)
        Me.GroupBox3.TabIndex = 52
        Me.GroupBox3.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Caption = New SharedLibrary.DualStrings("معلومات", "Information")
        Me.GroupBox2.Controls.Add(Me.FromCodeTextBox)
        Me.GroupBox2.Controls.Add(Me.CodeControlLabel)
        Me.GroupBox2.Controls.Add(Me.ToCodeTextBox)
        Me.GroupBox2.Controls.Add(Me.MnControlLabel1)
        Me.GroupBox2.Controls.Add(Me.TableLookup)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.ColorComboBox)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(416, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 112)
        Me.GroupBox2.TabIndex = 51
        Me.GroupBox2.TabStop = False
        '
        'ActionTypeCheckedListBox
        '
        Me.ActionTypeCheckedListBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ActionTypeCheckedListBox.Label = Me.MnControlLabel11
        Me.ActionTypeCheckedListBox.Location = New System.Drawing.Point(128, 24)
        Me.ActionTypeCheckedListBox.Name = "ActionTypeCheckedListBox"
        Me.ActionTypeCheckedListBox.Size = New System.Drawing.Size(112, 94)
        Me.ActionTypeCheckedListBox.TabIndex = 50
        '
        'MnControlLabel11
        '
        Me.MnControlLabel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel11.Caption = New SharedLibrary.DualStrings("نوع العملية:", "Action Type:")
        Me.MnControlLabel11.Control = Me.ActionTypeCheckedListBox
        Me.MnControlLabel11.Location = New System.Drawing.Point(160, 8)
        Me.MnControlLabel11.Name = "MnControlLabel11"
        Me.MnControlLabel11.Size = New System.Drawing.Size(80, 16)
        Me.MnControlLabel11.TabIndex = 49
        '
        'dgActionTypeComboBox
        '
        Me.dgActionTypeComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgActionTypeComboBox.Binding.ReadColumnName = "TAActionType_ID"
        Me.dgActionTypeComboBox.Binding.WriteColumnName = ""
        Me.dgActionTypeComboBox.Caption = New SharedLibrary.DualStrings("نوع العملية", "Action Type")
        Me.dgActionTypeComboBox.GridHosting.HostGrid = Me.MnDataGrid1
        Me.dgActionTypeComboBox.GridValueColumnName = "TAActionType_ID_Valuev"
        Me.dgActionTypeComboBox.Location = New System.Drawing.Point(100, 0)
        Me.dgActionTypeComboBox.Name = "dgActionTypeComboBox"
        Me.dgActionTypeComboBox.ReadOnly = True
        Me.dgActionTypeComboBox.Size = New System.Drawing.Size(121, 20)
        Me.dgActionTypeComboBox.TabIndex = 52
        '
        'RstAllTablesLookup1
        '
        Me.RstAllTablesLookup1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RstAllTablesLookup1.Binding.ReadColumnName = "TArstTable_ID"
        Me.RstAllTablesLookup1.Binding.WriteColumnName = ""
        Me.RstAllTablesLookup1.Caption = New SharedLibrary.DualStrings("الطاولة", "Table")
        Me.RstAllTablesLookup1.GridHosting.HostGrid = Me.MnDataGrid1
        Me.RstAllTablesLookup1.GridValueColumnName = "TArstTable_ID_Valuev"
        Me.RstAllTablesLookup1.Location = New System.Drawing.Point(100, 20)
        Me.RstAllTablesLookup1.Name = "RstAllTablesLookup1"
        Me.RstAllTablesLookup1.ReadOnly = True
        Me.RstAllTablesLookup1.Size = New System.Drawing.Size(152, 20)
        Me.RstAllTablesLookup1.TabIndex = 53
        '
        'DGDuration
        '
        Me.DGDuration.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGDuration.Binding.ReadColumnName = "TADuration"
        Me.DGDuration.Binding.WriteColumnName = ""
        Me.DGDuration.Caption = New SharedLibrary.DualStrings("المدة", "Duration")
        Me.DGDuration.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
        Me.DGDuration.GridHosting.HostGrid = Me.MnDataGrid1
        Me.DGDuration.Location = New System.Drawing.Point(100, 40)
        Me.DGDuration.Name = "DGDuration"
        Me.DGDuration.ReadOnly = True
        Me.DGDuration.Size = New System.Drawing.Size(64, 20)
        Me.DGDuration.TabIndex = 53
        Me.DGDuration.TimeFormat = SharedLibrary.SLTimeBox.FormatEnum.HourAndMinuteOnly
        '
        'MnTimeBox1
        '
        Me.MnTimeBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnTimeBox1.Binding.ReadColumnName = "TAEditTime"
        Me.MnTimeBox1.Binding.WriteColumnName = ""
        Me.MnTimeBox1.Caption = New SharedLibrary.DualStrings("وقت التحرير", "Edit Time")
        Me.MnTimeBox1.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
        Me.MnTimeBox1.GridHosting.HostGrid = Me.MnDataGrid1
        Me.MnTimeBox1.Location = New System.Drawing.Point(100, 70)
        Me.MnTimeBox1.Name = "MnTimeBox1"
        Me.MnTimeBox1.ReadOnly = True
        Me.MnTimeBox1.Size = New System.Drawing.Size(80, 20)
        Me.MnTimeBox1.TabIndex = 53
        '
        'MnTimeBox2
        '
        Me.MnTimeBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnTimeBox2.Binding.ReadColumnName = "TAActionTime"
        Me.MnTimeBox2.Binding.WriteColumnName = ""
        Me.MnTimeBox2.Caption = New SharedLibrary.DualStrings("وقت العملية", "Action Time")
        Me.MnTimeBox2.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
        Me.MnTimeBox2.GridHosting.HostGrid = Me.MnDataGrid1
        Me.MnTimeBox2.Location = New System.Drawing.Point(100, 90)
        Me.MnTimeBox2.Name = "MnTimeBox2"
        Me.MnTimeBox2.ReadOnly = True
        Me.MnTimeBox2.Size = New System.Drawing.Size(64, 20)
        Me.MnTimeBox2.TabIndex = 53
        '
        'RSTTableActionProccessForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Caption = New SharedLibrary.DualStrings("معالجة عمليات الطاولة", "Table Action Proccess")
        Me.ClientSize = New System.Drawing.Size(696, 545)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnView)
        Me.Controls.Add(Me.btnColumns)
        Me.Controls.Add(Me.MnDataGrid1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MinimumSize = New System.Drawing.Size(712, 584)
        Me.Name = "RSTTableActionProccessForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CType(Me.MnDataGrid1.GridBinder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MnDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnDataGrid1.ResumeLayout(False)
        CType(Me.imcSeLevels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clSeLevels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.ActionTypeCheckedListBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgActionTypeComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
