Imports CSLibrary
Imports HSResources
Imports HSDatabaseManagement
Imports HSReportManagement
Imports HSSecurity
Imports MNCommonLibrary
Imports MNAccounting
Imports SharedLibrary
Imports LabelPrinter

Partial Public Class RSTTableActionForm
  Inherits MNDataForm

  Friend WithEvents MnControlLabel13 As MNCommonLibrary.MNControlLabel
  Friend WithEvents TableLookup As ZendeRio.RSTAllTablesLookup
  Friend WithEvents MnControlLabel12 As MNCommonLibrary.MNControlLabel
  Friend WithEvents CodeTextBox As MNCommonLibrary.MNTextBox
  Friend WithEvents MnControlLabel14 As MNCommonLibrary.MNControlLabel
  Friend WithEvents MnControlLabel15 As MNCommonLibrary.MNControlLabel
  Friend WithEvents StartDateDateBox As MNCommonLibrary.MNDateBox
  Friend WithEvents cmnuActionMenus As MNCommonLibrary.MNContextMenu
  Friend WithEvents StartTimeTimeBox As MNCommonLibrary.MNTimeBox
  Friend WithEvents MnControlLabel1 As MNCommonLibrary.MNControlLabel
  Friend WithEvents MnLabel1 As System.Windows.Forms.Label
  Friend WithEvents ActionDurationBox As MNCommonLibrary.MNTimeBox
  Friend WithEvents MnControlLabel2 As MNCommonLibrary.MNControlLabel
  Friend WithEvents RequestRemarkTextBox As MNCommonLibrary.MNTextBox
  Friend WithEvents RequestDateDateBox As MNCommonLibrary.MNDateBox
  Friend WithEvents GroupBox2 As MNCommonLibrary.MNGroupBox
  Friend WithEvents RequestTimeTimeBox As MNCommonLibrary.MNTimeBox
  Friend WithEvents StartRemarkTextBox As MNCommonLibrary.MNTextBox
  Friend WithEvents EndDateDateBox As MNCommonLibrary.MNDateBox
  Friend WithEvents mnuPrint As MNCommonLibrary.MNMenuItem
  Friend WithEvents EndTimeTimeBox As MNCommonLibrary.MNTimeBox
  Friend WithEvents MnControlLabel5 As MNCommonLibrary.MNControlLabel
  Friend WithEvents EndRemarkTextBox As MNCommonLibrary.MNTextBox
  Friend WithEvents pbxIcon As SharedLibrary.SLSimplePictureBox
  Friend WithEvents RequestEndRemarkTextBox As MNCommonLibrary.MNTextBox
  Friend WithEvents RequestEndDateDateBox As MNCommonLibrary.MNDateBox
  Friend WithEvents RequestEndTimeTimeBox As MNCommonLibrary.MNTimeBox
  Friend WithEvents MnControlLabel4 As MNCommonLibrary.MNControlLabel
  Friend WithEvents lblType As MNCommonLibrary.MNControlLabel
  Friend WithEvents TimerLabel As System.Windows.Forms.Label
  Friend WithEvents MnControlLabel3 As MNCommonLibrary.MNControlLabel
  Friend WithEvents MnGroupBox3 As MNCommonLibrary.MNGroupBox
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents Timer2 As System.Windows.Forms.Timer
  Friend WithEvents AgentAccLookupBox As MNAccounting.ACAccountLookupBox
  Friend WithEvents mnuEndAction As MNCommonLibrary.MNMenuItem
  Friend WithEvents mnuEndActionSep As MNCommonLibrary.MNMenuItem
  Friend WithEvents txtRemarks As MNCommonLibrary.MNTextBox
  Friend WithEvents ExtraTableDataGrid As MNCommonLibrary.MNDataGrid
  Friend WithEvents lblRemarks As MNCommonLibrary.MNControlLabel
  Friend WithEvents ExtraTablesLookup As ZendeRio.RSTAllTablesLookup
  Friend WithEvents ExtraStartDateBox As MNCommonLibrary.MNDateBox
  Friend WithEvents ExtraEndDateBox As MNCommonLibrary.MNDateBox
  Friend WithEvents ExtraStartTimeBox As MNCommonLibrary.MNTimeBox
  Friend WithEvents ExtraEndTimeBox As MNCommonLibrary.MNTimeBox
  Friend WithEvents MnGroupBox1 As MNCommonLibrary.MNGroupBox
  Protected Friend WithEvents cboMr As MNCommonLibrary.MNAutoTextComboBox
  Protected Friend WithEvents lblMr As MNCommonLibrary.MNControlLabel
  Friend WithEvents lblTimeEnd As MNCommonLibrary.MNControlLabel
  Friend WithEvents MnControlLabel10 As MNCommonLibrary.MNControlLabel
  Friend WithEvents MnControlLabel7 As MNCommonLibrary.MNControlLabel
  Friend WithEvents MnControlLabel8 As MNCommonLibrary.MNControlLabel
  Friend WithEvents MnControlLabel11 As MNCommonLibrary.MNControlLabel
  Friend WithEvents Label1 As MNCommonLibrary.MNControlLabel
  Friend WithEvents MnGroupBox2 As MNCommonLibrary.MNGroupBox
  Friend WithEvents CodeControlLabel As MNCommonLibrary.MNControlLabel
  Friend WithEvents MnGroupBox4 As MNCommonLibrary.MNGroupBox
  Friend WithEvents ComboBox1 As RSTTableActionTypeComboBox

  Private components As System.ComponentModel.IContainer

  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Me.CodeTextBox = New MNCommonLibrary.MNTextBox
    Me.CodeControlLabel = New MNCommonLibrary.MNControlLabel
    Me.Label1 = New MNCommonLibrary.MNControlLabel
    Me.TableLookup = New ZendeRio.RSTAllTablesLookup
    Me.lblType = New MNCommonLibrary.MNControlLabel
    Me.ComboBox1 = New ZendeRio.RSTTableActionTypeComboBox
    Me.StartDateDateBox = New MNCommonLibrary.MNDateBox
    Me.MnControlLabel7 = New MNCommonLibrary.MNControlLabel
    Me.StartTimeTimeBox = New MNCommonLibrary.MNTimeBox
    Me.lblTimeEnd = New MNCommonLibrary.MNControlLabel
    Me.ActionDurationBox = New MNCommonLibrary.MNTimeBox
    Me.MnControlLabel2 = New MNCommonLibrary.MNControlLabel
    Me.txtRemarks = New MNCommonLibrary.MNTextBox
    Me.lblRemarks = New MNCommonLibrary.MNControlLabel
    Me.GroupBox2 = New MNCommonLibrary.MNGroupBox
    Me.MnControlLabel13 = New MNCommonLibrary.MNControlLabel
    Me.RequestRemarkTextBox = New MNCommonLibrary.MNTextBox
    Me.RequestDateDateBox = New MNCommonLibrary.MNDateBox
    Me.MnControlLabel4 = New MNCommonLibrary.MNControlLabel
    Me.RequestTimeTimeBox = New MNCommonLibrary.MNTimeBox
    Me.MnControlLabel1 = New MNCommonLibrary.MNControlLabel
    Me.pbxIcon = New SharedLibrary.SLSimplePictureBox
    Me.MnGroupBox1 = New MNCommonLibrary.MNGroupBox
    Me.StartRemarkTextBox = New MNCommonLibrary.MNTextBox
    Me.MnControlLabel14 = New MNCommonLibrary.MNControlLabel
    Me.TimerLabel = New System.Windows.Forms.Label
    Me.MnGroupBox2 = New MNCommonLibrary.MNGroupBox
    Me.EndDateDateBox = New MNCommonLibrary.MNDateBox
    Me.MnControlLabel8 = New MNCommonLibrary.MNControlLabel
    Me.EndTimeTimeBox = New MNCommonLibrary.MNTimeBox
    Me.MnControlLabel5 = New MNCommonLibrary.MNControlLabel
    Me.EndRemarkTextBox = New MNCommonLibrary.MNTextBox
    Me.MnControlLabel15 = New MNCommonLibrary.MNControlLabel
    Me.MnGroupBox4 = New MNCommonLibrary.MNGroupBox
    Me.MnControlLabel10 = New MNCommonLibrary.MNControlLabel
    Me.RequestEndRemarkTextBox = New MNCommonLibrary.MNTextBox
    Me.RequestEndDateDateBox = New MNCommonLibrary.MNDateBox
    Me.MnControlLabel11 = New MNCommonLibrary.MNControlLabel
    Me.RequestEndTimeTimeBox = New MNCommonLibrary.MNTimeBox
    Me.MnControlLabel12 = New MNCommonLibrary.MNControlLabel
    Me.MnLabel1 = New System.Windows.Forms.Label
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
    Me.cboMr = New MNCommonLibrary.MNAutoTextComboBox
    Me.lblMr = New MNCommonLibrary.MNControlLabel
    Me.AgentAccLookupBox = New MNAccounting.ACAccountLookupBox
    Me.MnControlLabel3 = New MNCommonLibrary.MNControlLabel
    Me.cmnuActionMenus = New MNCommonLibrary.MNContextMenu(Me.components)
    Me.mnuEndAction = New MNCommonLibrary.MNMenuItem
    Me.mnuEndActionSep = New MNCommonLibrary.MNMenuItem
    Me.mnuPrint = New MNCommonLibrary.MNMenuItem
    Me.MnGroupBox3 = New MNCommonLibrary.MNGroupBox
    Me.ExtraTableDataGrid = New MNCommonLibrary.MNDataGrid
    Me.ExtraTablesLookup = New ZendeRio.RSTAllTablesLookup
    Me.ExtraStartDateBox = New MNCommonLibrary.MNDateBox
    Me.ExtraEndDateBox = New MNCommonLibrary.MNDateBox
    Me.ExtraStartTimeBox = New MNCommonLibrary.MNTimeBox
    Me.ExtraEndTimeBox = New MNCommonLibrary.MNTimeBox
    CType(Me.gDataBinder, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox2.SuspendLayout()
    Me.MnGroupBox1.SuspendLayout()
    Me.MnGroupBox2.SuspendLayout()
    Me.MnGroupBox4.SuspendLayout()
    CType(Me.cboMr, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.MnGroupBox3.SuspendLayout()
    CType(Me.ExtraTableDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ExtraTableDataGrid.GridBinder, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ExtraTableDataGrid.SuspendLayout()
    Me.SuspendLayout()
    '
    'gDataBinder
    '
    Me.gDataBinder.ActionMenu = Me.cmnuActionMenus
    CType(Me.gDataBinder.DatabaseSideCommitter, SharedLibrary.SLDatabaseSideCommitter).InsertStatementLockLevel = SharedLibrary.SLDatabaseSideCommitter.DmlLockLevel.NoLock
    CType(Me.gDataBinder.DatabaseSideCommitter, SharedLibrary.SLDatabaseSideCommitter).SaveStoredProcedureName = "spRSTTableActionSave"
    CType(Me.gDataBinder.DatabaseSideCommitter, SharedLibrary.SLDatabaseSideCommitter).TempTableName = "tempdbrstTableAction"
    Me.gDataBinder.Location = New System.Drawing.Point(0, 401)
    Me.gDataBinder.Name = "gDataBinder"
    Me.gDataBinder.ParentMenuAlternativeCaption = New SharedLibrary.DualStrings("عرض نوع العملية", "Show Action Type")
    Me.gDataBinder.ParentMenuItemPermission = "RSTTableAction"
    Me.gDataBinder.QueryStatment = "select * from vrrstTableAction order by len(TAcode), TAcode"
    Me.gDataBinder.ShowAttachmentButton = True
    Me.gDataBinder.ShowParentMenu = True
    Me.gDataBinder.Size = New System.Drawing.Size(874, 26)
    Me.gDataBinder.UniqueTableName = "rstTableAction"
    '
    'CodeTextBox
    '
    Me.CodeTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CodeTextBox.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.OnlyForSearchingInLookup
    Me.CodeTextBox.Binding.DataBinder = Me.gDataBinder
    Me.CodeTextBox.Binding.ReadColumnName = "TACode"
    Me.CodeTextBox.Binding.WriteColumnName = "Code"
    Me.CodeTextBox.Location = New System.Drawing.Point(744, 8)
    Me.CodeTextBox.Name = "CodeTextBox"
    Me.CodeTextBox.Size = New System.Drawing.Size(64, 20)
    Me.CodeTextBox.TabIndex = 1
    '
    'CodeControlLabel
    '
    Me.CodeControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.CodeControlLabel.Caption = New SharedLibrary.DualStrings("رمز:", "Code:")
    Me.CodeControlLabel.Control = Me.CodeTextBox
    Me.CodeControlLabel.Location = New System.Drawing.Point(808, 11)
    Me.CodeControlLabel.Name = "CodeControlLabel"
    Me.CodeControlLabel.Size = New System.Drawing.Size(48, 14)
    Me.CodeControlLabel.TabIndex = 0
    '
    'Label1
    '
    Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label1.Caption = New SharedLibrary.DualStrings("الطاولة:", "Table:")
    Me.Label1.Control = Me.TableLookup
    Me.Label1.Location = New System.Drawing.Point(808, 35)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(56, 14)
    Me.Label1.TabIndex = 4
    '
    'TableLookup
    '
    Me.TableLookup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TableLookup.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.NoUpdating
    Me.TableLookup.Binding.DataBinder = Me.gDataBinder
    Me.TableLookup.Binding.ReadColumnName = "TArstTable_ID"
    Me.TableLookup.Binding.WriteColumnName = "rstTable_ID"
    Me.TableLookup.Location = New System.Drawing.Point(592, 32)
    Me.TableLookup.Name = "TableLookup"
    Me.TableLookup.Size = New System.Drawing.Size(216, 20)
    Me.TableLookup.TabIndex = 5
    '
    'lblType
    '
    Me.lblType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblType.Caption = New SharedLibrary.DualStrings("النوع:", "Type:")
    Me.lblType.Control = Me.ComboBox1
    Me.lblType.KeywordCategories = SharedLibrary.SLKeywords.KeywordCategories.To
    Me.lblType.Location = New System.Drawing.Point(696, 11)
    Me.lblType.Name = "lblType"
    Me.lblType.Size = New System.Drawing.Size(32, 14)
    Me.lblType.TabIndex = 2
    '
    'ComboBox1
    '
    Me.ComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ComboBox1.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.NoUpdating
    Me.ComboBox1.Binding.DataBinder = Me.gDataBinder
    Me.ComboBox1.Binding.ReadColumnName = "TAActionType_ID"
    Me.ComboBox1.Binding.WriteColumnName = "rstTableActionType_ID"
    Me.ComboBox1.Location = New System.Drawing.Point(592, 8)
    Me.ComboBox1.Name = "ComboBox1"
    Me.ComboBox1.Size = New System.Drawing.Size(104, 20)
    Me.ComboBox1.TabIndex = 3
    '
    'StartDateDateBox
    '
    Me.StartDateDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.StartDateDateBox.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.NoUpdating
    Me.StartDateDateBox.Binding.DataBinder = Me.gDataBinder
    Me.StartDateDateBox.Binding.ReadColumnName = "TAStartDate"
    Me.StartDateDateBox.Binding.WriteColumnName = "StartDate"
    Me.StartDateDateBox.Location = New System.Drawing.Point(128, 24)
    Me.StartDateDateBox.Name = "StartDateDateBox"
    Me.StartDateDateBox.Size = New System.Drawing.Size(88, 20)
    Me.StartDateDateBox.TabIndex = 1
    '
    'MnControlLabel7
    '
    Me.MnControlLabel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel7.Caption = New SharedLibrary.DualStrings("تاريخ:", "Date:")
    Me.MnControlLabel7.Control = Me.StartDateDateBox
    Me.MnControlLabel7.Location = New System.Drawing.Point(216, 24)
    Me.MnControlLabel7.Name = "MnControlLabel7"
    Me.MnControlLabel7.Size = New System.Drawing.Size(48, 14)
    Me.MnControlLabel7.TabIndex = 0
    '
    'StartTimeTimeBox
    '
    Me.StartTimeTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.StartTimeTimeBox.Binding.DataBinder = Me.gDataBinder
    Me.StartTimeTimeBox.Binding.ReadColumnName = "TAStartTime"
    Me.StartTimeTimeBox.Binding.WriteColumnName = "StartTime"
    Me.StartTimeTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
    Me.StartTimeTimeBox.Location = New System.Drawing.Point(128, 48)
    Me.StartTimeTimeBox.Name = "StartTimeTimeBox"
    Me.StartTimeTimeBox.Size = New System.Drawing.Size(88, 20)
    Me.StartTimeTimeBox.TabIndex = 3
    '
    'lblTimeEnd
    '
    Me.lblTimeEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblTimeEnd.Caption = New SharedLibrary.DualStrings("وقت:", "Time:")
    Me.lblTimeEnd.Control = Me.StartTimeTimeBox
    Me.lblTimeEnd.Location = New System.Drawing.Point(216, 48)
    Me.lblTimeEnd.Name = "lblTimeEnd"
    Me.lblTimeEnd.Size = New System.Drawing.Size(48, 14)
    Me.lblTimeEnd.TabIndex = 2
    '
    'ActionDurationBox
    '
    Me.ActionDurationBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ActionDurationBox.Binding.DataBinder = Me.gDataBinder
    Me.ActionDurationBox.Binding.ReadColumnName = "TAActionDuration"
    Me.ActionDurationBox.Binding.WriteColumnName = "ActionDuration"
    Me.ActionDurationBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
    Me.ActionDurationBox.Location = New System.Drawing.Point(128, 72)
    Me.ActionDurationBox.Name = "ActionDurationBox"
    Me.ActionDurationBox.Size = New System.Drawing.Size(88, 20)
    Me.ActionDurationBox.TabIndex = 5
    Me.ActionDurationBox.TimeFormat = SharedLibrary.SLTimeBox.FormatEnum.Hexadcimal
    '
    'MnControlLabel2
    '
    Me.MnControlLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel2.Caption = New SharedLibrary.DualStrings("المدة:", "Duration:")
    Me.MnControlLabel2.Control = Me.ActionDurationBox
    Me.MnControlLabel2.Location = New System.Drawing.Point(216, 72)
    Me.MnControlLabel2.Name = "MnControlLabel2"
    Me.MnControlLabel2.Size = New System.Drawing.Size(48, 14)
    Me.MnControlLabel2.TabIndex = 4
    '
    'txtRemarks
    '
    Me.txtRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtRemarks.Binding.DataBinder = Me.gDataBinder
    Me.txtRemarks.Binding.ReadColumnName = "TARemarks"
    Me.txtRemarks.Binding.WriteColumnName = "Remarks"
    Me.txtRemarks.Location = New System.Drawing.Point(312, 336)
    Me.txtRemarks.Multiline = True
    Me.txtRemarks.Name = "txtRemarks"
    Me.txtRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtRemarks.Size = New System.Drawing.Size(496, 56)
    Me.txtRemarks.TabIndex = 15
    '
    'lblRemarks
    '
    Me.lblRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblRemarks.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
    Me.lblRemarks.Control = Me.txtRemarks
    Me.lblRemarks.Location = New System.Drawing.Point(808, 336)
    Me.lblRemarks.Name = "lblRemarks"
    Me.lblRemarks.Size = New System.Drawing.Size(56, 16)
    Me.lblRemarks.TabIndex = 14
    '
    'GroupBox2
    '
    Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox2.Caption = New SharedLibrary.DualStrings("طلب العملية", "Action Request ")
    Me.GroupBox2.Controls.Add(Me.MnControlLabel13)
    Me.GroupBox2.Controls.Add(Me.RequestDateDateBox)
    Me.GroupBox2.Controls.Add(Me.MnControlLabel4)
    Me.GroupBox2.Controls.Add(Me.RequestTimeTimeBox)
    Me.GroupBox2.Controls.Add(Me.MnControlLabel1)
    Me.GroupBox2.Controls.Add(Me.RequestRemarkTextBox)
    Me.GroupBox2.Location = New System.Drawing.Point(592, 56)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(272, 144)
    Me.GroupBox2.TabIndex = 10
    Me.GroupBox2.TabStop = False
    '
    'MnControlLabel13
    '
    Me.MnControlLabel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel13.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
    Me.MnControlLabel13.Control = Me.RequestRemarkTextBox
    Me.MnControlLabel13.Location = New System.Drawing.Point(216, 72)
    Me.MnControlLabel13.Name = "MnControlLabel13"
    Me.MnControlLabel13.Size = New System.Drawing.Size(48, 16)
    Me.MnControlLabel13.TabIndex = 4
    '
    'RequestRemarkTextBox
    '
    Me.RequestRemarkTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.RequestRemarkTextBox.Binding.DataBinder = Me.gDataBinder
    Me.RequestRemarkTextBox.Binding.ReadColumnName = "TARequestRemarks"
    Me.RequestRemarkTextBox.Binding.WriteColumnName = "RequestRemarks"
    Me.RequestRemarkTextBox.Location = New System.Drawing.Point(8, 72)
    Me.RequestRemarkTextBox.Multiline = True
    Me.RequestRemarkTextBox.Name = "RequestRemarkTextBox"
    Me.RequestRemarkTextBox.Size = New System.Drawing.Size(208, 64)
    Me.RequestRemarkTextBox.TabIndex = 5
    '
    'RequestDateDateBox
    '
    Me.RequestDateDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.RequestDateDateBox.Binding.DataBinder = Me.gDataBinder
    Me.RequestDateDateBox.Binding.ReadColumnName = "TARequestDate"
    Me.RequestDateDateBox.Binding.WriteColumnName = "RequestDate"
    Me.RequestDateDateBox.Location = New System.Drawing.Point(128, 24)
    Me.RequestDateDateBox.Name = "RequestDateDateBox"
    Me.RequestDateDateBox.Size = New System.Drawing.Size(88, 20)
    Me.RequestDateDateBox.TabIndex = 1
    '
    'MnControlLabel4
    '
    Me.MnControlLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel4.Caption = New SharedLibrary.DualStrings("تاريخ:", "Date:")
    Me.MnControlLabel4.Control = Me.RequestDateDateBox
    Me.MnControlLabel4.Location = New System.Drawing.Point(216, 27)
    Me.MnControlLabel4.Name = "MnControlLabel4"
    Me.MnControlLabel4.Size = New System.Drawing.Size(48, 14)
    Me.MnControlLabel4.TabIndex = 0
    '
    'RequestTimeTimeBox
    '
    Me.RequestTimeTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.RequestTimeTimeBox.Binding.DataBinder = Me.gDataBinder
    Me.RequestTimeTimeBox.Binding.ReadColumnName = "TARequestTime"
    Me.RequestTimeTimeBox.Binding.WriteColumnName = "RequestTime"
    Me.RequestTimeTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
    Me.RequestTimeTimeBox.Location = New System.Drawing.Point(128, 48)
    Me.RequestTimeTimeBox.Name = "RequestTimeTimeBox"
    Me.RequestTimeTimeBox.Size = New System.Drawing.Size(88, 20)
    Me.RequestTimeTimeBox.TabIndex = 3
    '
    'MnControlLabel1
    '
    Me.MnControlLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel1.Caption = New SharedLibrary.DualStrings("وقت:", "Time:")
    Me.MnControlLabel1.Control = Me.RequestTimeTimeBox
    Me.MnControlLabel1.Location = New System.Drawing.Point(216, 51)
    Me.MnControlLabel1.Name = "MnControlLabel1"
    Me.MnControlLabel1.Size = New System.Drawing.Size(48, 14)
    Me.MnControlLabel1.TabIndex = 2
    '
    'pbxIcon
    '
    Me.pbxIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pbxIcon.HSImage = HSResources.Images.rstTableActionIconPlaning
    Me.pbxIcon.Location = New System.Drawing.Point(320, 16)
    Me.pbxIcon.Name = "pbxIcon"
    Me.pbxIcon.Size = New System.Drawing.Size(32, 32)
    '
    'MnGroupBox1
    '
    Me.MnGroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnGroupBox1.Caption = New SharedLibrary.DualStrings("بداية العملية", "Start Action")
    Me.MnGroupBox1.Controls.Add(Me.StartRemarkTextBox)
    Me.MnGroupBox1.Controls.Add(Me.StartDateDateBox)
    Me.MnGroupBox1.Controls.Add(Me.MnControlLabel7)
    Me.MnGroupBox1.Controls.Add(Me.StartTimeTimeBox)
    Me.MnGroupBox1.Controls.Add(Me.lblTimeEnd)
    Me.MnGroupBox1.Controls.Add(Me.ActionDurationBox)
    Me.MnGroupBox1.Controls.Add(Me.MnControlLabel2)
    Me.MnGroupBox1.Controls.Add(Me.MnControlLabel14)
    Me.MnGroupBox1.Location = New System.Drawing.Point(312, 56)
    Me.MnGroupBox1.Name = "MnGroupBox1"
    Me.MnGroupBox1.Size = New System.Drawing.Size(272, 144)
    Me.MnGroupBox1.TabIndex = 11
    Me.MnGroupBox1.TabStop = False
    '
    'StartRemarkTextBox
    '
    Me.StartRemarkTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.StartRemarkTextBox.Binding.DataBinder = Me.gDataBinder
    Me.StartRemarkTextBox.Binding.ReadColumnName = "TAStartRemarks"
    Me.StartRemarkTextBox.Binding.WriteColumnName = "StartRemarks"
    Me.StartRemarkTextBox.Location = New System.Drawing.Point(8, 96)
    Me.StartRemarkTextBox.Multiline = True
    Me.StartRemarkTextBox.Name = "StartRemarkTextBox"
    Me.StartRemarkTextBox.Size = New System.Drawing.Size(208, 40)
    Me.StartRemarkTextBox.TabIndex = 7
    '
    'MnControlLabel14
    '
    Me.MnControlLabel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel14.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
    Me.MnControlLabel14.Control = Me.StartRemarkTextBox
    Me.MnControlLabel14.Location = New System.Drawing.Point(216, 96)
    Me.MnControlLabel14.Name = "MnControlLabel14"
    Me.MnControlLabel14.Size = New System.Drawing.Size(48, 16)
    Me.MnControlLabel14.TabIndex = 6
    '
    'TimerLabel
    '
    Me.TimerLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TimerLabel.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TimerLabel.Location = New System.Drawing.Point(320, 64)
    Me.TimerLabel.Name = "TimerLabel"
    Me.TimerLabel.Size = New System.Drawing.Size(112, 23)
    Me.TimerLabel.TabIndex = 8
    Me.TimerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.TimerLabel.Visible = False
    '
    'MnGroupBox2
    '
    Me.MnGroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnGroupBox2.Caption = New SharedLibrary.DualStrings("نهاية العملية", "End Action")
    Me.MnGroupBox2.Controls.Add(Me.EndDateDateBox)
    Me.MnGroupBox2.Controls.Add(Me.MnControlLabel8)
    Me.MnGroupBox2.Controls.Add(Me.EndTimeTimeBox)
    Me.MnGroupBox2.Controls.Add(Me.MnControlLabel5)
    Me.MnGroupBox2.Controls.Add(Me.EndRemarkTextBox)
    Me.MnGroupBox2.Controls.Add(Me.MnControlLabel15)
    Me.MnGroupBox2.Location = New System.Drawing.Point(312, 200)
    Me.MnGroupBox2.Name = "MnGroupBox2"
    Me.MnGroupBox2.Size = New System.Drawing.Size(272, 128)
    Me.MnGroupBox2.TabIndex = 13
    Me.MnGroupBox2.TabStop = False
    '
    'EndDateDateBox
    '
    Me.EndDateDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.EndDateDateBox.Binding.DataBinder = Me.gDataBinder
    Me.EndDateDateBox.Binding.ReadColumnName = "TAEndDate"
    Me.EndDateDateBox.Binding.WriteColumnName = "EndDate"
    Me.EndDateDateBox.Location = New System.Drawing.Point(128, 24)
    Me.EndDateDateBox.Name = "EndDateDateBox"
    Me.EndDateDateBox.Size = New System.Drawing.Size(88, 20)
    Me.EndDateDateBox.TabIndex = 1
    '
    'MnControlLabel8
    '
    Me.MnControlLabel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel8.Caption = New SharedLibrary.DualStrings("تاريخ:", "Date:")
    Me.MnControlLabel8.Control = Me.EndDateDateBox
    Me.MnControlLabel8.Location = New System.Drawing.Point(216, 27)
    Me.MnControlLabel8.Name = "MnControlLabel8"
    Me.MnControlLabel8.Size = New System.Drawing.Size(48, 14)
    Me.MnControlLabel8.TabIndex = 0
    '
    'EndTimeTimeBox
    '
    Me.EndTimeTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.EndTimeTimeBox.Binding.DataBinder = Me.gDataBinder
    Me.EndTimeTimeBox.Binding.ReadColumnName = "TAEndTime"
    Me.EndTimeTimeBox.Binding.WriteColumnName = "EndTime"
    Me.EndTimeTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
    Me.EndTimeTimeBox.Location = New System.Drawing.Point(128, 48)
    Me.EndTimeTimeBox.Name = "EndTimeTimeBox"
    Me.EndTimeTimeBox.Size = New System.Drawing.Size(88, 20)
    Me.EndTimeTimeBox.TabIndex = 3
    '
    'MnControlLabel5
    '
    Me.MnControlLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel5.Caption = New SharedLibrary.DualStrings("وقت:", "Time:")
    Me.MnControlLabel5.Control = Me.EndTimeTimeBox
    Me.MnControlLabel5.Location = New System.Drawing.Point(216, 51)
    Me.MnControlLabel5.Name = "MnControlLabel5"
    Me.MnControlLabel5.Size = New System.Drawing.Size(48, 14)
    Me.MnControlLabel5.TabIndex = 2
    '
    'EndRemarkTextBox
    '
    Me.EndRemarkTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.EndRemarkTextBox.Binding.DataBinder = Me.gDataBinder
    Me.EndRemarkTextBox.Binding.ReadColumnName = "TAEndRemarks"
    Me.EndRemarkTextBox.Binding.WriteColumnName = "EndRemarks"
    Me.EndRemarkTextBox.Location = New System.Drawing.Point(8, 72)
    Me.EndRemarkTextBox.Multiline = True
    Me.EndRemarkTextBox.Name = "EndRemarkTextBox"
    Me.EndRemarkTextBox.Size = New System.Drawing.Size(208, 48)
    Me.EndRemarkTextBox.TabIndex = 5
    '
    'MnControlLabel15
    '
    Me.MnControlLabel15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel15.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
    Me.MnControlLabel15.Control = Me.EndRemarkTextBox
    Me.MnControlLabel15.Location = New System.Drawing.Point(216, 72)
    Me.MnControlLabel15.Name = "MnControlLabel15"
    Me.MnControlLabel15.Size = New System.Drawing.Size(48, 16)
    Me.MnControlLabel15.TabIndex = 4
    '
    'MnGroupBox4
    '
    Me.MnGroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnGroupBox4.Caption = New SharedLibrary.DualStrings("طلب نهاية العملية", "End Action Request")
    Me.MnGroupBox4.Controls.Add(Me.MnControlLabel10)
    Me.MnGroupBox4.Controls.Add(Me.RequestEndDateDateBox)
    Me.MnGroupBox4.Controls.Add(Me.MnControlLabel11)
    Me.MnGroupBox4.Controls.Add(Me.RequestEndTimeTimeBox)
    Me.MnGroupBox4.Controls.Add(Me.MnControlLabel12)
    Me.MnGroupBox4.Controls.Add(Me.RequestEndRemarkTextBox)
    Me.MnGroupBox4.Location = New System.Drawing.Point(592, 200)
    Me.MnGroupBox4.Name = "MnGroupBox4"
    Me.MnGroupBox4.Size = New System.Drawing.Size(272, 128)
    Me.MnGroupBox4.TabIndex = 12
    Me.MnGroupBox4.TabStop = False
    '
    'MnControlLabel10
    '
    Me.MnControlLabel10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel10.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
    Me.MnControlLabel10.Control = Me.RequestEndRemarkTextBox
    Me.MnControlLabel10.Location = New System.Drawing.Point(216, 72)
    Me.MnControlLabel10.Name = "MnControlLabel10"
    Me.MnControlLabel10.Size = New System.Drawing.Size(48, 16)
    Me.MnControlLabel10.TabIndex = 4
    '
    'RequestEndRemarkTextBox
    '
    Me.RequestEndRemarkTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.RequestEndRemarkTextBox.Binding.DataBinder = Me.gDataBinder
    Me.RequestEndRemarkTextBox.Binding.ReadColumnName = "TARequestEndRemarks"
    Me.RequestEndRemarkTextBox.Binding.WriteColumnName = "RequestEndRemarks"
    Me.RequestEndRemarkTextBox.Location = New System.Drawing.Point(8, 72)
    Me.RequestEndRemarkTextBox.Multiline = True
    Me.RequestEndRemarkTextBox.Name = "RequestEndRemarkTextBox"
    Me.RequestEndRemarkTextBox.Size = New System.Drawing.Size(208, 48)
    Me.RequestEndRemarkTextBox.TabIndex = 5
    '
    'RequestEndDateDateBox
    '
    Me.RequestEndDateDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.RequestEndDateDateBox.Binding.DataBinder = Me.gDataBinder
    Me.RequestEndDateDateBox.Binding.ReadColumnName = "TARequestEndDate"
    Me.RequestEndDateDateBox.Binding.WriteColumnName = "RequestEndDate"
    Me.RequestEndDateDateBox.Location = New System.Drawing.Point(128, 24)
    Me.RequestEndDateDateBox.Name = "RequestEndDateDateBox"
    Me.RequestEndDateDateBox.Size = New System.Drawing.Size(88, 20)
    Me.RequestEndDateDateBox.TabIndex = 1
    '
    'MnControlLabel11
    '
    Me.MnControlLabel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel11.Caption = New SharedLibrary.DualStrings("تاريخ:", "Date:")
    Me.MnControlLabel11.Control = Me.RequestEndDateDateBox
    Me.MnControlLabel11.Location = New System.Drawing.Point(216, 26)
    Me.MnControlLabel11.Name = "MnControlLabel11"
    Me.MnControlLabel11.Size = New System.Drawing.Size(48, 16)
    Me.MnControlLabel11.TabIndex = 0
    '
    'RequestEndTimeTimeBox
    '
    Me.RequestEndTimeTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.RequestEndTimeTimeBox.Binding.DataBinder = Me.gDataBinder
    Me.RequestEndTimeTimeBox.Binding.ReadColumnName = "TARequestEndTime"
    Me.RequestEndTimeTimeBox.Binding.WriteColumnName = "RequestEndTime"
    Me.RequestEndTimeTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
    Me.RequestEndTimeTimeBox.Location = New System.Drawing.Point(128, 48)
    Me.RequestEndTimeTimeBox.Name = "RequestEndTimeTimeBox"
    Me.RequestEndTimeTimeBox.Size = New System.Drawing.Size(88, 20)
    Me.RequestEndTimeTimeBox.TabIndex = 3
    '
    'MnControlLabel12
    '
    Me.MnControlLabel12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel12.Caption = New SharedLibrary.DualStrings("وقت:", "Time:")
    Me.MnControlLabel12.Control = Me.RequestEndTimeTimeBox
    Me.MnControlLabel12.Location = New System.Drawing.Point(216, 51)
    Me.MnControlLabel12.Name = "MnControlLabel12"
    Me.MnControlLabel12.Size = New System.Drawing.Size(48, 14)
    Me.MnControlLabel12.TabIndex = 2
    '
    'MnLabel1
    '
    Me.MnLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnLabel1.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.MnLabel1.Location = New System.Drawing.Point(600, 208)
    Me.MnLabel1.Name = "MnLabel1"
    Me.MnLabel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.MnLabel1.Size = New System.Drawing.Size(120, 23)
    Me.MnLabel1.TabIndex = 6
    Me.MnLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.MnLabel1.Visible = False
    '
    'Timer1
    '
    Me.Timer1.Enabled = True
    '
    'cboMr
    '
    Me.cboMr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cboMr.AutoTextKey = MNCommonLibrary.AutoTextKeyEnum.Entity
    Me.cboMr.Binding.DataBinder = Me.gDataBinder
    Me.cboMr.Binding.ReadColumnName = "TAMr"
    Me.cboMr.Binding.WriteColumnName = "Mr"
    Me.cboMr.Location = New System.Drawing.Point(368, 32)
    Me.cboMr.Name = "cboMr"
    Me.cboMr.Size = New System.Drawing.Size(160, 20)
    Me.cboMr.TabIndex = 9
    '
    'lblMr
    '
    Me.lblMr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblMr.Caption = New SharedLibrary.DualStrings("السيد:", "Mr:")
    Me.lblMr.Control = Me.cboMr
    Me.lblMr.Location = New System.Drawing.Point(528, 34)
    Me.lblMr.Name = "lblMr"
    Me.lblMr.Size = New System.Drawing.Size(56, 16)
    Me.lblMr.TabIndex = 8
    '
    'AgentAccLookupBox
    '
    Me.AgentAccLookupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.AgentAccLookupBox.Binding.DataBinder = Me.gDataBinder
    Me.AgentAccLookupBox.Binding.ReadColumnName = "TAAgentAcc_ID"
    Me.AgentAccLookupBox.Binding.WriteColumnName = "AgentAcc_ID"
    Me.AgentAccLookupBox.Location = New System.Drawing.Point(368, 8)
    Me.AgentAccLookupBox.Name = "AgentAccLookupBox"
    Me.AgentAccLookupBox.ShowAgentOnly = True
    Me.AgentAccLookupBox.Size = New System.Drawing.Size(160, 20)
    Me.AgentAccLookupBox.TabIndex = 7
    '
    'MnControlLabel3
    '
    Me.MnControlLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnControlLabel3.Caption = New SharedLibrary.DualStrings("العميل:", "Agent:")
    Me.MnControlLabel3.Control = Me.AgentAccLookupBox
    Me.MnControlLabel3.Location = New System.Drawing.Point(528, 11)
    Me.MnControlLabel3.Name = "MnControlLabel3"
    Me.MnControlLabel3.Size = New System.Drawing.Size(56, 14)
    Me.MnControlLabel3.TabIndex = 6
    '
    'cmnuActionMenus
    '
    Me.cmnuActionMenus.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEndAction, Me.mnuEndActionSep, Me.mnuPrint})
    '
    'mnuEndAction
    '
    Me.mnuEndAction.Caption = New SharedLibrary.DualStrings("إنهاء العملية", "End Action")
    Me.mnuEndAction.HSImage = HSResources.Images.rstTableActionIconSmall
    Me.mnuEndAction.Index = 0
    '
    'mnuEndActionSep
    '
    Me.mnuEndActionSep.Caption = New SharedLibrary.DualStrings("-", "-")
    Me.mnuEndActionSep.Index = 1
    '
    'mnuPrint
    '
    Me.mnuPrint.Caption = New SharedLibrary.DualStrings("طباعة عملية الطاولة...", "Print Table Action...")
    Me.mnuPrint.HSImage = HSResources.Images.PrintIconSmall
    Me.mnuPrint.Index = 2
    '
    'MnGroupBox3
    '
    Me.MnGroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.MnGroupBox3.Caption = New SharedLibrary.DualStrings("الطاولات الإضافية", "Extra Table")
    Me.MnGroupBox3.Controls.Add(Me.ExtraTableDataGrid)
    Me.MnGroupBox3.Location = New System.Drawing.Point(8, 8)
    Me.MnGroupBox3.Name = "MnGroupBox3"
    Me.MnGroupBox3.Size = New System.Drawing.Size(296, 384)
    Me.MnGroupBox3.TabIndex = 17
    Me.MnGroupBox3.TabStop = False
    '
    'ExtraTableDataGrid
    '
    Me.ExtraTableDataGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ExtraTableDataGrid.BufferedRowsCount = 50
    CType(Me.ExtraTableDataGrid.GridBinder.DatabaseSideCommitter, SharedLibrary.SLDatabaseSideCommitter).InsertStatementLockLevel = SharedLibrary.SLDatabaseSideCommitter.DmlLockLevel.NoLock
    CType(Me.ExtraTableDataGrid.GridBinder.DatabaseSideCommitter, SharedLibrary.SLDatabaseSideCommitter).SaveStoredProcedureName = ""
    CType(Me.ExtraTableDataGrid.GridBinder.DatabaseSideCommitter, SharedLibrary.SLDatabaseSideCommitter).TempTableName = "tempdbrstTableActionExtraTable"
    Me.ExtraTableDataGrid.GridBinder.DisplayName = New SharedLibrary.DualStrings(vbNullString, vbNullString)
    Me.ExtraTableDataGrid.GridBinder.ForiegnKeyName = New SharedLibrary.DualColumns("rstTableAction_ID", "rstTableAction_ID")
    Me.ExtraTableDataGrid.GridBinder.MasterDataBinder = Me.gDataBinder
    Me.ExtraTableDataGrid.GridBinder.ParentMenuAlternativeCaption = New SharedLibrary.DualStrings(vbNullString, vbNullString)
    Me.ExtraTableDataGrid.GridBinder.ParentMenuItemPermission = ""
    Me.ExtraTableDataGrid.GridBinder.QueryStatment = "Select * from vrrstTableActionExtraTable"
    Me.ExtraTableDataGrid.GridBinder.TimeStampColumnName = New SharedLibrary.DualColumns(vbNullString, vbNullString)
    Me.ExtraTableDataGrid.GridBinder.Visible = False
    Me.ExtraTableDataGrid.Location = New System.Drawing.Point(8, 16)
    Me.ExtraTableDataGrid.Name = "ExtraTableDataGrid"
    Me.ExtraTableDataGrid.Size = New System.Drawing.Size(280, 360)
    Me.ExtraTableDataGrid.TabIndex = 0
    '
    'ExtraTablesLookup
    '
    Me.ExtraTablesLookup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ExtraTablesLookup.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.NoUpdating
    Me.ExtraTablesLookup.Binding.ReadColumnName = "TAETrstTable_ID"
    Me.ExtraTablesLookup.Binding.WriteColumnName = "rstTable_ID"
    Me.ExtraTablesLookup.Caption = New SharedLibrary.DualStrings("الطاولة", "Table")
    Me.ExtraTablesLookup.GridHosting.HostGrid = Me.ExtraTableDataGrid
    Me.ExtraTablesLookup.Location = New System.Drawing.Point(152, 24)
    Me.ExtraTablesLookup.Name = "ExtraTablesLookup"
    Me.ExtraTablesLookup.TabIndex = 7
    '
    'ExtraStartDateBox
    '
    Me.ExtraStartDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ExtraStartDateBox.Binding.ReadColumnName = "TAETStartDate"
    Me.ExtraStartDateBox.Binding.WriteColumnName = ""
    Me.ExtraStartDateBox.Caption = New SharedLibrary.DualStrings("تاريخ البداية", "Start Date")
    Me.ExtraStartDateBox.GridHosting.HostGrid = Me.ExtraTableDataGrid
    Me.ExtraStartDateBox.Location = New System.Drawing.Point(136, 50)
    Me.ExtraStartDateBox.Name = "ExtraStartDateBox"
    Me.ExtraStartDateBox.Size = New System.Drawing.Size(88, 20)
    Me.ExtraStartDateBox.TabIndex = 1
    '
    'ExtraEndDateBox
    '
    Me.ExtraEndDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ExtraEndDateBox.Binding.ReadColumnName = "TAETEndDate"
    Me.ExtraEndDateBox.Binding.WriteColumnName = ""
    Me.ExtraEndDateBox.Caption = New SharedLibrary.DualStrings("تاريخ النهاية", "End Date")
    Me.ExtraEndDateBox.GridHosting.HostGrid = Me.ExtraTableDataGrid
    Me.ExtraEndDateBox.Location = New System.Drawing.Point(136, 70)
    Me.ExtraEndDateBox.Name = "ExtraEndDateBox"
    Me.ExtraEndDateBox.Size = New System.Drawing.Size(88, 20)
    Me.ExtraEndDateBox.TabIndex = 1
    '
    'ExtraStartTimeBox
    '
    Me.ExtraStartTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ExtraStartTimeBox.Binding.ReadColumnName = "TAETStartTime"
    Me.ExtraStartTimeBox.Binding.WriteColumnName = "StartDateTime"
    Me.ExtraStartTimeBox.Caption = New SharedLibrary.DualStrings("وقت البداية", "Start Time")
    Me.ExtraStartTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
    Me.ExtraStartTimeBox.GridHosting.HostGrid = Me.ExtraTableDataGrid
    Me.ExtraStartTimeBox.Location = New System.Drawing.Point(128, 90)
    Me.ExtraStartTimeBox.Name = "ExtraStartTimeBox"
    Me.ExtraStartTimeBox.Size = New System.Drawing.Size(88, 20)
    Me.ExtraStartTimeBox.TabIndex = 3
    '
    'ExtraEndTimeBox
    '
    Me.ExtraEndTimeBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ExtraEndTimeBox.Binding.ReadColumnName = "TAETEndTime"
    Me.ExtraEndTimeBox.Binding.WriteColumnName = "EndDateTime"
    Me.ExtraEndTimeBox.Caption = New SharedLibrary.DualStrings("وقت النهاية", "End Time")
    Me.ExtraEndTimeBox.CueBanner = New SharedLibrary.DualStrings("__ : __", "__ : __")
    Me.ExtraEndTimeBox.GridHosting.HostGrid = Me.ExtraTableDataGrid
    Me.ExtraEndTimeBox.Location = New System.Drawing.Point(136, 110)
    Me.ExtraEndTimeBox.Name = "ExtraEndTimeBox"
    Me.ExtraEndTimeBox.Size = New System.Drawing.Size(88, 20)
    Me.ExtraEndTimeBox.TabIndex = 5
    Me.ExtraEndTimeBox.TimeFormat = SharedLibrary.SLTimeBox.FormatEnum.Hexadcimal
    '
    'RSTTableActionForm
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.Caption = New SharedLibrary.DualStrings("عمليات الطاولة", "Table Actions")
    Me.ClientSize = New System.Drawing.Size(874, 427)
    Me.Controls.Add(Me.MnGroupBox3)
    Me.Controls.Add(Me.MnLabel1)
    Me.Controls.Add(Me.TimerLabel)
    Me.Controls.Add(Me.cboMr)
    Me.Controls.Add(Me.AgentAccLookupBox)
    Me.Controls.Add(Me.MnGroupBox2)
    Me.Controls.Add(Me.MnGroupBox1)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.txtRemarks)
    Me.Controls.Add(Me.TableLookup)
    Me.Controls.Add(Me.CodeTextBox)
    Me.Controls.Add(Me.lblMr)
    Me.Controls.Add(Me.MnControlLabel3)
    Me.Controls.Add(Me.lblRemarks)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.CodeControlLabel)
    Me.Controls.Add(Me.MnGroupBox4)
    Me.Controls.Add(Me.pbxIcon)
    Me.Controls.Add(Me.lblType)
    Me.Controls.Add(Me.ComboBox1)
    Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Name = "RSTTableActionForm"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.Controls.SetChildIndex(Me.ComboBox1, 0)
    Me.Controls.SetChildIndex(Me.lblType, 0)
    Me.Controls.SetChildIndex(Me.pbxIcon, 0)
    Me.Controls.SetChildIndex(Me.MnGroupBox4, 0)
    Me.Controls.SetChildIndex(Me.gDataBinder, 0)
    Me.Controls.SetChildIndex(Me.CodeControlLabel, 0)
    Me.Controls.SetChildIndex(Me.Label1, 0)
    Me.Controls.SetChildIndex(Me.lblRemarks, 0)
    Me.Controls.SetChildIndex(Me.MnControlLabel3, 0)
    Me.Controls.SetChildIndex(Me.lblMr, 0)
    Me.Controls.SetChildIndex(Me.CodeTextBox, 0)
    Me.Controls.SetChildIndex(Me.TableLookup, 0)
    Me.Controls.SetChildIndex(Me.txtRemarks, 0)
    Me.Controls.SetChildIndex(Me.GroupBox2, 0)
    Me.Controls.SetChildIndex(Me.MnGroupBox1, 0)
    Me.Controls.SetChildIndex(Me.MnGroupBox2, 0)
    Me.Controls.SetChildIndex(Me.AgentAccLookupBox, 0)
    Me.Controls.SetChildIndex(Me.cboMr, 0)
    Me.Controls.SetChildIndex(Me.TimerLabel, 0)
    Me.Controls.SetChildIndex(Me.MnLabel1, 0)
    Me.Controls.SetChildIndex(Me.MnGroupBox3, 0)
    CType(Me.gDataBinder, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox2.ResumeLayout(False)
    Me.MnGroupBox1.ResumeLayout(False)
    Me.MnGroupBox2.ResumeLayout(False)
    Me.MnGroupBox4.ResumeLayout(False)
    CType(Me.cboMr, System.ComponentModel.ISupportInitialize).EndInit()
    Me.MnGroupBox3.ResumeLayout(False)
    CType(Me.ExtraTableDataGrid.GridBinder, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ExtraTableDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ExtraTableDataGrid.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
