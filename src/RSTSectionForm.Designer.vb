Partial Class RSTSectionForm
    Inherits MNCommonLibrary.MNForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents RemarksTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents RemarksControlLabel As MNCommonLibrary.MNControlLabel
    Friend WithEvents lblBranch_ID As MNCommonLibrary.MNControlLabel
    Friend WithEvents LatinNameControlLabel As MNCommonLibrary.MNControlLabel
    Friend WithEvents LatinNameTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents CodeTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents CodeControlLabel As MNCommonLibrary.MNControlLabel
    Friend WithEvents NameControlLabel As MNCommonLibrary.MNControlLabel
    Friend WithEvents NameTextBox As MNCommonLibrary.MNTextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SectionDataBinder = New MNCommonLibrary.MNDataBinder()
        Me.RemarksTextBox = New MNCommonLibrary.MNTextBox()
        Me.RemarksControlLabel = New MNCommonLibrary.MNControlLabel()
        Me.lblBranch_ID = New MNCommonLibrary.MNControlLabel()
        Me.RstRestaurantLookup1 = New ZendeRio.RSTRestaurantLookup()
        Me.LatinNameControlLabel = New MNCommonLibrary.MNControlLabel()
        Me.LatinNameTextBox = New MNCommonLibrary.MNTextBox()
        Me.CodeTextBox = New MNCommonLibrary.MNTextBox()
        Me.CodeControlLabel = New MNCommonLibrary.MNControlLabel()
        Me.NameControlLabel = New MNCommonLibrary.MNControlLabel()
        Me.NameTextBox = New MNCommonLibrary.MNTextBox()
        Me.MnGroupBox1 = New MNCommonLibrary.MNGroupBox()
        Me.MnDataGrid1 = New MNCommonLibrary.MNDataGrid()
        Me.RstStatusComboBoxGrid = New ZendeRio.RSTStatusComboBox()
        Me.PersonNoNumberBoxGrid = New MNCommonLibrary.MNNumberBox()
        Me.MaxPersonNoNumberBoxGrid = New MNCommonLibrary.MNNumberBox()
        Me.CurrentPersonNoNumberBoxGrid = New MNCommonLibrary.MNNumberBox()
        Me.StatusTimeDateBoxGrid = New MNCommonLibrary.MNDateBox()
        Me.CodeTextBoxGrid = New MNCommonLibrary.MNTextBox()
        Me.RemarksTextBoxGrid = New MNCommonLibrary.MNTextBox()
        Me.RstSectionsAccordingRestaurantComboBoxGrid = New ZendeRio.RSTSectionsAccordingRestaurantComboBox()
        Me.lkpCostCenter1 = New MNAccounting.ACCostCenterLookupBox()
        Me.MnControlLabel25 = New MNCommonLibrary.MNControlLabel()
        CType(Me.SectionDataBinder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnGroupBox1.SuspendLayout()
        CType(Me.MnDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MnDataGrid1.GridBinder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnDataGrid1.SuspendLayout()
        CType(Me.RstStatusComboBoxGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RstSectionsAccordingRestaurantComboBoxGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SectionDataBinder
        '
        Me.SectionDataBinder.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)
        Me.SectionDataBinder.DatabaseSideCommitter.DeleteStoredProcedureName = ""
        Me.SectionDataBinder.DatabaseSideCommitter.InsertStatementLockLevel = SharedLibrary.SLDatabaseSideCommitter.DmlLockLevel.TableLock
        Me.SectionDataBinder.DatabaseSideCommitter.SaveStoredProcedureName = ""
        Me.SectionDataBinder.DisplayName = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.SectionDataBinder.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SectionDataBinder.Location = New System.Drawing.Point(0, 399)
        Me.SectionDataBinder.Name = "SectionDataBinder"
        Me.SectionDataBinder.ParentMenuAlternativeCaption = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.SectionDataBinder.ParentMenuItemPermission = ""
        Me.SectionDataBinder.QueryStatment = "Select * from vrrstSection order by len(rstsCode),rstsCode"
        Me.SectionDataBinder.ShowActionButton = True
        Me.SectionDataBinder.Size = New System.Drawing.Size(480, 26)
        Me.SectionDataBinder.TimeStampColumnName = New SharedLibrary.DualColumns(Nothing, Nothing)
        Me.SectionDataBinder.UniqueTableName = "rstSection"
        '
        'RemarksTextBox
        '
        Me.RemarksTextBox.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.RemarksTextBox.Binding.DataBinder = Me.SectionDataBinder
        Me.RemarksTextBox.Binding.ReadColumnName = "rstsRemarks"
        Me.RemarksTextBox.Binding.WriteColumnName = "Remarks"
        Me.RemarksTextBox.Location = New System.Drawing.Point(16, 128)
        Me.RemarksTextBox.Name = "RemarksTextBox"
        Me.RemarksTextBox.Size = New System.Drawing.Size(368, 20)
        Me.RemarksTextBox.TabIndex = 11
        '
        'RemarksControlLabel
        '
        Me.RemarksControlLabel.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.RemarksControlLabel.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
        Me.RemarksControlLabel.Control = Me.RemarksTextBox
        Me.RemarksControlLabel.Location = New System.Drawing.Point(384, 131)
        Me.RemarksControlLabel.Name = "RemarksControlLabel"
        Me.RemarksControlLabel.Size = New System.Drawing.Size(88, 14)
        Me.RemarksControlLabel.TabIndex = 10
        '
        'lblBranch_ID
        '
        Me.lblBranch_ID.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.lblBranch_ID.Caption = New SharedLibrary.DualStrings("المطعم:", "Restaurant:")
        Me.lblBranch_ID.Control = Me.RstRestaurantLookup1
        Me.lblBranch_ID.Location = New System.Drawing.Point(384, 83)
        Me.lblBranch_ID.Name = "lblBranch_ID"
        Me.lblBranch_ID.Size = New System.Drawing.Size(88, 14)
        Me.lblBranch_ID.TabIndex = 6
        '
        'RstRestaurantLookup1
        '
        Me.RstRestaurantLookup1.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.RstRestaurantLookup1.Binding.DataBinder = Me.SectionDataBinder
        Me.RstRestaurantLookup1.Binding.ReadColumnName = "rstsrstRestaurant_ID"
        Me.RstRestaurantLookup1.Binding.WriteColumnName = "rstRestaurant_ID"
        Me.RstRestaurantLookup1.Location = New System.Drawing.Point(16, 80)
        Me.RstRestaurantLookup1.Name = "RstRestaurantLookup1"
        Me.RstRestaurantLookup1.Size = New System.Drawing.Size(368, 20)
        Me.RstRestaurantLookup1.TabIndex = 7
        '
        'LatinNameControlLabel
        '
        Me.LatinNameControlLabel.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.LatinNameControlLabel.Caption = New SharedLibrary.DualStrings("الاسم اللاتيني:", "Latin Name:")
        Me.LatinNameControlLabel.Control = Me.LatinNameTextBox
        Me.LatinNameControlLabel.Location = New System.Drawing.Point(384, 59)
        Me.LatinNameControlLabel.Name = "LatinNameControlLabel"
        Me.LatinNameControlLabel.Size = New System.Drawing.Size(87, 14)
        Me.LatinNameControlLabel.TabIndex = 4
        '
        'LatinNameTextBox
        '
        Me.LatinNameTextBox.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.LatinNameTextBox.Binding.DataBinder = Me.SectionDataBinder
        Me.LatinNameTextBox.Binding.ReadColumnName = "rstsNameE"
        Me.LatinNameTextBox.Binding.WriteColumnName = "NameE"
        Me.LatinNameTextBox.Location = New System.Drawing.Point(16, 56)
        Me.LatinNameTextBox.Name = "LatinNameTextBox"
        Me.LatinNameTextBox.Size = New System.Drawing.Size(368, 20)
        Me.LatinNameTextBox.TabIndex = 5
        '
        'CodeTextBox
        '
        Me.CodeTextBox.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.CodeTextBox.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.Unique
        Me.CodeTextBox.Binding.DataBinder = Me.SectionDataBinder
        Me.CodeTextBox.Binding.ReadColumnName = "rstsCode"
        Me.CodeTextBox.Binding.WriteColumnName = "Code"
        Me.CodeTextBox.Location = New System.Drawing.Point(224, 8)
        Me.CodeTextBox.Name = "CodeTextBox"
        Me.CodeTextBox.Size = New System.Drawing.Size(160, 20)
        Me.CodeTextBox.TabIndex = 1
        '
        'CodeControlLabel
        '
        Me.CodeControlLabel.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.CodeControlLabel.Caption = New SharedLibrary.DualStrings("الرمز:", "Code:")
        Me.CodeControlLabel.Control = Me.CodeTextBox
        Me.CodeControlLabel.Location = New System.Drawing.Point(384, 11)
        Me.CodeControlLabel.Name = "CodeControlLabel"
        Me.CodeControlLabel.Size = New System.Drawing.Size(87, 14)
        Me.CodeControlLabel.TabIndex = 0
        '
        'NameControlLabel
        '
        Me.NameControlLabel.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.NameControlLabel.Caption = New SharedLibrary.DualStrings("الاسم:", "Name:")
        Me.NameControlLabel.Control = Me.NameTextBox
        Me.NameControlLabel.Location = New System.Drawing.Point(384, 35)
        Me.NameControlLabel.Name = "NameControlLabel"
        Me.NameControlLabel.Size = New System.Drawing.Size(87, 14)
        Me.NameControlLabel.TabIndex = 2
        '
        'NameTextBox
        '
        Me.NameTextBox.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.NameTextBox.Binding.DataBinder = Me.SectionDataBinder
        Me.NameTextBox.Binding.ReadColumnName = "rstsNameA"
        Me.NameTextBox.Binding.WriteColumnName = "NameA"
        Me.NameTextBox.Location = New System.Drawing.Point(16, 32)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(368, 20)
        Me.NameTextBox.TabIndex = 3
        '
        'MnGroupBox1
        '
        Me.MnGroupBox1.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.MnGroupBox1.Caption = New SharedLibrary.DualStrings("الطاولات", "Tables")
        Me.MnGroupBox1.Controls.Add(Me.MnDataGrid1)
        Me.MnGroupBox1.Location = New System.Drawing.Point(8, 152)
        Me.MnGroupBox1.Name = "MnGroupBox1"
        Me.MnGroupBox1.Size = New System.Drawing.Size(464, 240)
        Me.MnGroupBox1.TabIndex = 12
        Me.MnGroupBox1.TabStop = False
        '
        'MnDataGrid1
        '
        Me.MnDataGrid1.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.MnDataGrid1.BufferedRowsCount = 50
        Me.MnDataGrid1.GridBinder.DatabaseSideCommitter.InsertStatementLockLevel = SharedLibrary.SLDatabaseSideCommitter.DmlLockLevel.TableLock
        Me.MnDataGrid1.GridBinder.DisplayName = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.MnDataGrid1.GridBinder.ForiegnKeyName = New SharedLibrary.DualColumns("rsttrstSection_ID", "rstSection_ID")
        Me.MnDataGrid1.GridBinder.MasterDataBinder = Me.SectionDataBinder
        Me.MnDataGrid1.GridBinder.ParentMenuAlternativeCaption = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.MnDataGrid1.GridBinder.ParentMenuItemPermission = ""
        Me.MnDataGrid1.GridBinder.QueryStatment = "SELECT * FROM vrrstTable"
        Me.MnDataGrid1.GridBinder.TimeStampColumnName = New SharedLibrary.DualColumns(Nothing, Nothing)
        Me.MnDataGrid1.GridBinder.UniqueTableName = "rstTable"
        Me.MnDataGrid1.GridBinder.Visible = False
        Me.MnDataGrid1.HiddenColumnNames = New String() {"rsttrstSection_ID_Value"}
        Me.MnDataGrid1.Location = New System.Drawing.Point(8, 16)
        Me.MnDataGrid1.Name = "MnDataGrid1"
        Me.MnDataGrid1.Size = New System.Drawing.Size(448, 216)
        Me.MnDataGrid1.TabIndex = 28
        '
        'RstStatusComboBoxGrid
        '
        Me.RstStatusComboBoxGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RstStatusComboBoxGrid.Binding.ReadColumnName = "rsttStatus"
        Me.RstStatusComboBoxGrid.Binding.WriteColumnName = "Status"
        Me.RstStatusComboBoxGrid.Caption = New SharedLibrary.DualStrings("الحالة", "Status")
        Me.RstStatusComboBoxGrid.DropDownWidth = 100
        Me.RstStatusComboBoxGrid.GridHosting.HostGrid = Me.MnDataGrid1
        Me.RstStatusComboBoxGrid.Location = New System.Drawing.Point(0, 60)
        Me.RstStatusComboBoxGrid.Name = "RstStatusComboBoxGrid"
        Me.RstStatusComboBoxGrid.TabIndex = 6
        '
        'PersonNoNumberBoxGrid
        '
        Me.PersonNoNumberBoxGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PersonNoNumberBoxGrid.Binding.ReadColumnName = "rsttPersonNo"
        Me.PersonNoNumberBoxGrid.Binding.WriteColumnName = "PersonNo"
        Me.PersonNoNumberBoxGrid.Caption = New SharedLibrary.DualStrings("عدد الأشخاص", "Persons No.")
        Me.PersonNoNumberBoxGrid.GridHosting.HostGrid = Me.MnDataGrid1
        Me.PersonNoNumberBoxGrid.Location = New System.Drawing.Point(0, 0)
        Me.PersonNoNumberBoxGrid.Name = "PersonNoNumberBoxGrid"
        Me.PersonNoNumberBoxGrid.NumberFormat = SharedLibrary.NumberFormatEnum.Integer
        Me.PersonNoNumberBoxGrid.NumberType = SharedLibrary.NumberTypeEnum.PositiveInteger
        Me.PersonNoNumberBoxGrid.ShowUpDown = True
        Me.PersonNoNumberBoxGrid.TabIndex = 3
        '
        'MaxPersonNoNumberBoxGrid
        '
        Me.MaxPersonNoNumberBoxGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaxPersonNoNumberBoxGrid.Binding.ReadColumnName = "rsttMaxPersonNo"
        Me.MaxPersonNoNumberBoxGrid.Binding.WriteColumnName = "MaxPersonNo"
        Me.MaxPersonNoNumberBoxGrid.Caption = New SharedLibrary.DualStrings("الحد الأعلى للأشخاص", "Max Persons No")
        Me.MaxPersonNoNumberBoxGrid.GridHosting.HostGrid = Me.MnDataGrid1
        Me.MaxPersonNoNumberBoxGrid.Location = New System.Drawing.Point(0, 20)
        Me.MaxPersonNoNumberBoxGrid.Name = "MaxPersonNoNumberBoxGrid"
        Me.MaxPersonNoNumberBoxGrid.NumberFormat = SharedLibrary.NumberFormatEnum.Integer
        Me.MaxPersonNoNumberBoxGrid.NumberType = SharedLibrary.NumberTypeEnum.PositiveInteger
        Me.MaxPersonNoNumberBoxGrid.ShowUpDown = True
        Me.MaxPersonNoNumberBoxGrid.TabIndex = 4
        '
        'CurrentPersonNoNumberBoxGrid
        '
        Me.CurrentPersonNoNumberBoxGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CurrentPersonNoNumberBoxGrid.Binding.ReadColumnName = "rsttCurrentPersonNo"
        Me.CurrentPersonNoNumberBoxGrid.Binding.WriteColumnName = "CurrentPersonNo"
        Me.CurrentPersonNoNumberBoxGrid.Caption = New SharedLibrary.DualStrings("عدد الأشخاص الحالي", "Current Person No")
        Me.CurrentPersonNoNumberBoxGrid.GridHosting.HostGrid = Me.MnDataGrid1
        Me.CurrentPersonNoNumberBoxGrid.Location = New System.Drawing.Point(0, 40)
        Me.CurrentPersonNoNumberBoxGrid.Name = "CurrentPersonNoNumberBoxGrid"
        Me.CurrentPersonNoNumberBoxGrid.NumberFormat = SharedLibrary.NumberFormatEnum.Integer
        Me.CurrentPersonNoNumberBoxGrid.NumberType = SharedLibrary.NumberTypeEnum.PositiveInteger
        Me.CurrentPersonNoNumberBoxGrid.ShowUpDown = True
        Me.CurrentPersonNoNumberBoxGrid.TabIndex = 5
        '
        'StatusTimeDateBoxGrid
        '
        Me.StatusTimeDateBoxGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusTimeDateBoxGrid.Binding.ReadColumnName = "rsttStatusTime"
        Me.StatusTimeDateBoxGrid.Binding.WriteColumnName = "StatusTime"
        Me.StatusTimeDateBoxGrid.Caption = New SharedLibrary.DualStrings("تاريخ/وقت الحالة", "Status Date\Time")
        Me.StatusTimeDateBoxGrid.DateFormat = SharedLibrary.DateFormatEnum.LongDateShortTime
        Me.StatusTimeDateBoxGrid.GridHosting.HostGrid = Me.MnDataGrid1
        Me.StatusTimeDateBoxGrid.Location = New System.Drawing.Point(0, 80)
        Me.StatusTimeDateBoxGrid.Name = "StatusTimeDateBoxGrid"
        Me.StatusTimeDateBoxGrid.SupportsTime = True
        Me.StatusTimeDateBoxGrid.TabIndex = 7
        '
        'CodeTextBoxGrid
        '
        Me.CodeTextBoxGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CodeTextBoxGrid.Binding.ReadColumnName = "rsttCode"
        Me.CodeTextBoxGrid.Binding.WriteColumnName = "Code"
        Me.CodeTextBoxGrid.Caption = New SharedLibrary.DualStrings("الرقم", "No.")
        Me.CodeTextBoxGrid.GridHosting.HostGrid = Me.MnDataGrid1
        Me.CodeTextBoxGrid.Location = New System.Drawing.Point(144, 0)
        Me.CodeTextBoxGrid.Name = "CodeTextBoxGrid"
        Me.CodeTextBoxGrid.TabIndex = 0
        '
        'RemarksTextBoxGrid
        '
        Me.RemarksTextBoxGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemarksTextBoxGrid.Binding.ReadColumnName = "rsttRemarks"
        Me.RemarksTextBoxGrid.Binding.WriteColumnName = "Remarks"
        Me.RemarksTextBoxGrid.Caption = New SharedLibrary.DualStrings("ملاحظات", "Remarks")
        Me.RemarksTextBoxGrid.GridHosting.HostGrid = Me.MnDataGrid1
        Me.RemarksTextBoxGrid.Location = New System.Drawing.Point(144, 20)
        Me.RemarksTextBoxGrid.Name = "RemarksTextBoxGrid"
        Me.RemarksTextBoxGrid.TabIndex = 1
        '
        'RstSectionsAccordingRestaurantComboBoxGrid
        '
        Me.RstSectionsAccordingRestaurantComboBoxGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RstSectionsAccordingRestaurantComboBoxGrid.Binding.ReadColumnName = "rsttrstSection_ID"
        Me.RstSectionsAccordingRestaurantComboBoxGrid.Binding.WriteColumnName = "rstSection_ID"
        Me.RstSectionsAccordingRestaurantComboBoxGrid.DropDownWidth = 100
        Me.RstSectionsAccordingRestaurantComboBoxGrid.GridHosting.HostGrid = Me.MnDataGrid1
        Me.RstSectionsAccordingRestaurantComboBoxGrid.Location = New System.Drawing.Point(144, 40)
        Me.RstSectionsAccordingRestaurantComboBoxGrid.Name = "RstSectionsAccordingRestaurantComboBoxGrid"
        Me.RstSectionsAccordingRestaurantComboBoxGrid.TabIndex = 2
        '
        'lkpCostCenter1
        '
        Me.lkpCostCenter1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkpCostCenter1.Binding.DataBinder = Me.SectionDataBinder
        Me.lkpCostCenter1.Binding.ReadColumnName = "rstsCostCenter_ID"
        Me.lkpCostCenter1.Binding.WriteColumnName = "CostCenter_ID"
        Me.lkpCostCenter1.Location = New System.Drawing.Point(16, 104)
        Me.lkpCostCenter1.Name = "lkpCostCenter1"
        Me.lkpCostCenter1.Size = New System.Drawing.Size(368, 20)
        Me.lkpCostCenter1.TabIndex = 9
        '
        'MnControlLabel25
        '
        Me.MnControlLabel25.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.MnControlLabel25.Caption = New SharedLibrary.DualStrings("مركز الكلفة:", "Cost Center:")
        Me.MnControlLabel25.Control = Me.lkpCostCenter1
        Me.MnControlLabel25.Location = New System.Drawing.Point(384, 107)
        Me.MnControlLabel25.Name = "MnControlLabel25"
        Me.MnControlLabel25.Size = New System.Drawing.Size(88, 14)
        Me.MnControlLabel25.TabIndex = 8
        '
        'RSTSectionForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Caption = New SharedLibrary.DualStrings("الصالة", "Section")
        Me.ClientSize = New System.Drawing.Size(480, 425)
        Me.Controls.Add(Me.lkpCostCenter1)
        Me.Controls.Add(Me.MnControlLabel25)
        Me.Controls.Add(Me.MnGroupBox1)
        Me.Controls.Add(Me.RstRestaurantLookup1)
        Me.Controls.Add(Me.SectionDataBinder)
        Me.Controls.Add(Me.RemarksTextBox)
        Me.Controls.Add(Me.lblBranch_ID)
        Me.Controls.Add(Me.RemarksControlLabel)
        Me.Controls.Add(Me.LatinNameControlLabel)
        Me.Controls.Add(Me.LatinNameTextBox)
        Me.Controls.Add(Me.CodeTextBox)
        Me.Controls.Add(Me.CodeControlLabel)
        Me.Controls.Add(Me.NameControlLabel)
        Me.Controls.Add(Me.NameTextBox)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MinimumSize = New System.Drawing.Size(496, 464)
        Me.Name = "RSTSectionForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CType(Me.SectionDataBinder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnGroupBox1.ResumeLayout(False)
        CType(Me.MnDataGrid1.GridBinder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MnDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnDataGrid1.ResumeLayout(False)
        CType(Me.RstStatusComboBoxGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RstSectionsAccordingRestaurantComboBoxGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RstRestaurantLookup1 As RSTRestaurantLookup
    Protected WithEvents SectionDataBinder As MNCommonLibrary.MNDataBinder
    Friend WithEvents MnGroupBox1 As MNCommonLibrary.MNGroupBox
    Friend WithEvents MnDataGrid1 As MNCommonLibrary.MNDataGrid
    Friend WithEvents RstStatusComboBoxGrid As ZendeRio.RSTStatusComboBox
    Friend WithEvents PersonNoNumberBoxGrid As MNCommonLibrary.MNNumberBox
    Friend WithEvents MaxPersonNoNumberBoxGrid As MNCommonLibrary.MNNumberBox
    Friend WithEvents CurrentPersonNoNumberBoxGrid As MNCommonLibrary.MNNumberBox
    Friend WithEvents StatusTimeDateBoxGrid As MNCommonLibrary.MNDateBox
    Friend WithEvents CodeTextBoxGrid As MNCommonLibrary.MNTextBox
    Friend WithEvents RemarksTextBoxGrid As MNCommonLibrary.MNTextBox
    Friend WithEvents RstSectionsAccordingRestaurantComboBoxGrid As ZendeRio.RSTSectionsAccordingRestaurantComboBox
    Friend WithEvents lkpCostCenter1 As MNAccounting.ACCostCenterLookupBox
    Friend WithEvents MnControlLabel25 As MNCommonLibrary.MNControlLabel

End Class
