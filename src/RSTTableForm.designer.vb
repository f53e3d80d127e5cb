Partial Class RSTTableForm
    Inherits MNCommonLibrary.MNDataForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.RstRestaurantLookup1 = New ZendeRio.RSTRestaurantLookup()
        Me.RstSectionsAccordingRestaurantComboBox1 = New ZendeRio.RSTSectionsAccordingRestaurantComboBox()
        Me.CodeTextBox = New MNCommonLibrary.MNTextBox()
        Me.CodeControlLabel = New MNCommonLibrary.MNControlLabel()
        Me.PersonsNoNumberBox = New MNCommonLibrary.MNNumberBox()
        Me.MnControlLabel1 = New MNCommonLibrary.MNControlLabel()
        Me.MnControlLabel2 = New MNCommonLibrary.MNControlLabel()
        Me.MaxPersonNoNumberBox1 = New MNCommonLibrary.MNNumberBox()
        Me.MnControlLabel3 = New MNCommonLibrary.MNControlLabel()
        Me.CurrentPersonsNumberBox = New MNCommonLibrary.MNNumberBox()
        Me.tblStatusComboBox1 = New ZendeRio.RSTStatusComboBox()
        Me.MnControlLabel4 = New MNCommonLibrary.MNControlLabel()
        Me.StatusDateBox = New MNCommonLibrary.MNDateBox()
        Me.MnControlLabel5 = New MNCommonLibrary.MNControlLabel()
        Me.RemarksTextBox = New MNCommonLibrary.MNTextBox()
        Me.RemarksControlLabel = New MNCommonLibrary.MNControlLabel()
        Me.MnControlLabel6 = New MNCommonLibrary.MNControlLabel()
        Me.MnControlLabel7 = New MNCommonLibrary.MNControlLabel()
        Me.MnGroupBox2 = New MNCommonLibrary.MNGroupBox()
        Me.MnGroupBox3 = New MNCommonLibrary.MNGroupBox()
        Me.MnPictureBox1 = New MNCommonLibrary.MNPictureBox()
        Me.MnGroupBox1 = New MNCommonLibrary.MNGroupBox()
        CType(Me.gDataBinder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RstSectionsAccordingRestaurantComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblStatusComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MnGroupBox2.SuspendLayout()
        Me.MnGroupBox3.SuspendLayout()
        Me.MnGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gDataBinder
        '
        Me.gDataBinder.DatabaseSideCommitter.InsertStatementLockLevel = SharedLibrary.SLDatabaseSideCommitter.DmlLockLevel.LLOracleApplicationRow
        Me.gDataBinder.Location = New System.Drawing.Point(0, 287)
        Me.gDataBinder.Name = "gDataBinder"
        Me.gDataBinder.QueryStatment = "Select * From vrrstTable order by len(rsttCode), rsttCode "
        Me.gDataBinder.Size = New System.Drawing.Size(448, 26)
        Me.gDataBinder.UniqueTableName = "rstTable"
        '
        'RstRestaurantLookup1
        '
        Me.RstRestaurantLookup1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RstRestaurantLookup1.Binding.DataBinder = Me.gDataBinder
        Me.RstRestaurantLookup1.Binding.ReadColumnName = "rstsrstRestaurant_ID"
        Me.RstRestaurantLookup1.Binding.WriteColumnName = ""
        Me.RstRestaurantLookup1.Location = New System.Drawing.Point(8, 16)
        Me.RstRestaurantLookup1.Name = "RstRestaurantLookup1"
        Me.RstRestaurantLookup1.Size = New System.Drawing.Size(360, 20)
        Me.RstRestaurantLookup1.TabIndex = 1
        '
        'RstSectionsAccordingRestaurantComboBox1
        '
        Me.RstSectionsAccordingRestaurantComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RstSectionsAccordingRestaurantComboBox1.Binding.DataBinder = Me.gDataBinder
        Me.RstSectionsAccordingRestaurantComboBox1.Binding.ReadColumnName = "rsttrstSection_ID"
        Me.RstSectionsAccordingRestaurantComboBox1.Binding.WriteColumnName = "rstSection_ID"
        Me.RstSectionsAccordingRestaurantComboBox1.Location = New System.Drawing.Point(8, 40)
        Me.RstSectionsAccordingRestaurantComboBox1.MasterControl = Me.RstRestaurantLookup1
        Me.RstSectionsAccordingRestaurantComboBox1.Name = "RstSectionsAccordingRestaurantComboBox1"
        Me.RstSectionsAccordingRestaurantComboBox1.Size = New System.Drawing.Size(360, 20)
        Me.RstSectionsAccordingRestaurantComboBox1.TabIndex = 3
        '
        'CodeTextBox
        '
        Me.CodeTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CodeTextBox.Binding.Attributes = CType(SharedLibrary.SLDataBindingBase.BindingAttributeEnum.TextChangedProcessing, SharedLibrary.SLDataBindingBase.BindingAttributeEnum)
        Me.CodeTextBox.Binding.DataBinder = Me.gDataBinder
        Me.CodeTextBox.Binding.ReadColumnName = "rsttCode"
        Me.CodeTextBox.Binding.WriteColumnName = "Code"
        Me.CodeTextBox.Location = New System.Drawing.Point(288, 8)
        Me.CodeTextBox.Name = "CodeTextBox"
        Me.CodeTextBox.Size = New System.Drawing.Size(112, 20)
        Me.CodeTextBox.TabIndex = 1
        '
        'CodeControlLabel
        '
        Me.CodeControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CodeControlLabel.Caption = New SharedLibrary.DualStrings("الرقم:", "No.")
        Me.CodeControlLabel.Control = Me.CodeTextBox
        Me.CodeControlLabel.Location = New System.Drawing.Point(400, 11)
        Me.CodeControlLabel.Name = "CodeControlLabel"
        Me.CodeControlLabel.Size = New System.Drawing.Size(40, 14)
        Me.CodeControlLabel.TabIndex = 0
        '
        'PersonsNoNumberBox
        '
        Me.PersonsNoNumberBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PersonsNoNumberBox.Binding.DataBinder = Me.gDataBinder
        Me.PersonsNoNumberBox.Binding.ReadColumnName = "rsttPersonNo"
        Me.PersonsNoNumberBox.Binding.WriteColumnName = "PersonNo"
        Me.PersonsNoNumberBox.CustomNumberFormat = "0"
        Me.PersonsNoNumberBox.Location = New System.Drawing.Point(224, 16)
        Me.PersonsNoNumberBox.Name = "PersonsNoNumberBox"
        Me.PersonsNoNumberBox.NumberFormat = SharedLibrary.NumberFormatEnum.IntegerFormat
        Me.PersonsNoNumberBox.NumberType = SharedLibrary.NumberTypeEnum.IntegerNumber
        Me.PersonsNoNumberBox.ShowUpDown = True
        Me.PersonsNoNumberBox.Size = New System.Drawing.Size(128, 20)
        Me.PersonsNoNumberBox.TabIndex = 1
        '
        'MnControlLabel1
        '
        Me.MnControlLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel1.Caption = New SharedLibrary.DualStrings("العدد النظامي:", "Regulars No.")
        Me.MnControlLabel1.Control = Me.PersonsNoNumberBox
        Me.MnControlLabel1.Location = New System.Drawing.Point(352, 19)
        Me.MnControlLabel1.Name = "MnControlLabel1"
        Me.MnControlLabel1.Size = New System.Drawing.Size(72, 14)
        Me.MnControlLabel1.TabIndex = 0
        '
        'MnControlLabel2
        '
        Me.MnControlLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel2.Caption = New SharedLibrary.DualStrings("الحد الاعلى:", "Max No.")
        Me.MnControlLabel2.Control = Me.MaxPersonNoNumberBox1
        Me.MnControlLabel2.Location = New System.Drawing.Point(136, 19)
        Me.MnControlLabel2.Name = "MnControlLabel2"
        Me.MnControlLabel2.Size = New System.Drawing.Size(64, 14)
        Me.MnControlLabel2.TabIndex = 2
        '
        'MaxPersonNoNumberBox1
        '
        Me.MaxPersonNoNumberBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaxPersonNoNumberBox1.Binding.DataBinder = Me.gDataBinder
        Me.MaxPersonNoNumberBox1.Binding.ReadColumnName = "rsttMaxPersonNo"
        Me.MaxPersonNoNumberBox1.Binding.WriteColumnName = "MaxPersonNo"
        Me.MaxPersonNoNumberBox1.CustomNumberFormat = "0"
        Me.MaxPersonNoNumberBox1.Location = New System.Drawing.Point(8, 16)
        Me.MaxPersonNoNumberBox1.Name = "MaxPersonNoNumberBox1"
        Me.MaxPersonNoNumberBox1.NumberFormat = SharedLibrary.NumberFormatEnum.IntegerFormat
        Me.MaxPersonNoNumberBox1.NumberType = SharedLibrary.NumberTypeEnum.IntegerNumber
        Me.MaxPersonNoNumberBox1.ShowUpDown = True
        Me.MaxPersonNoNumberBox1.Size = New System.Drawing.Size(128, 20)
        Me.MaxPersonNoNumberBox1.TabIndex = 3
        '
        'MnControlLabel3
        '
        Me.MnControlLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel3.Caption = New SharedLibrary.DualStrings("عدد الأشخاص:", "Persons No.")
        Me.MnControlLabel3.Control = Me.CurrentPersonsNumberBox
        Me.MnControlLabel3.Location = New System.Drawing.Point(352, 43)
        Me.MnControlLabel3.Name = "MnControlLabel3"
        Me.MnControlLabel3.Size = New System.Drawing.Size(72, 14)
        Me.MnControlLabel3.TabIndex = 2
        '
        'CurrentPersonsNumberBox
        '
        Me.CurrentPersonsNumberBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CurrentPersonsNumberBox.Binding.DataBinder = Me.gDataBinder
        Me.CurrentPersonsNumberBox.Binding.ReadColumnName = "rsttCurrentPersonNo"
        Me.CurrentPersonsNumberBox.Binding.WriteColumnName = "CurrentPersonNo"
        Me.CurrentPersonsNumberBox.Caption = New SharedLibrary.DualStrings("العدد الحالي للأشخاص", "Current Persons")
        Me.CurrentPersonsNumberBox.CustomNumberFormat = "0"
        Me.CurrentPersonsNumberBox.Location = New System.Drawing.Point(8, 40)
        Me.CurrentPersonsNumberBox.Name = "CurrentPersonsNumberBox"
        Me.CurrentPersonsNumberBox.NumberFormat = SharedLibrary.NumberFormatEnum.IntegerFormat
        Me.CurrentPersonsNumberBox.NumberType = SharedLibrary.NumberTypeEnum.IntegerNumber
        Me.CurrentPersonsNumberBox.ShowUpDown = True
        Me.CurrentPersonsNumberBox.Size = New System.Drawing.Size(344, 20)
        Me.CurrentPersonsNumberBox.TabIndex = 3
        '
        'tblStatusComboBox1
        '
        Me.tblStatusComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblStatusComboBox1.Binding.DataBinder = Me.gDataBinder
        Me.tblStatusComboBox1.Binding.ReadColumnName = "rsttStatus"
        Me.tblStatusComboBox1.Binding.WriteColumnName = "Status"
        Me.tblStatusComboBox1.Location = New System.Drawing.Point(8, 16)
        Me.tblStatusComboBox1.Name = "tblStatusComboBox1"
        Me.tblStatusComboBox1.Size = New System.Drawing.Size(344, 20)
        Me.tblStatusComboBox1.TabIndex = 1
        '
        'MnControlLabel4
        '
        Me.MnControlLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel4.Caption = New SharedLibrary.DualStrings("حالة الطاولة:", "Table Status:")
        Me.MnControlLabel4.Control = Me.tblStatusComboBox1
        Me.MnControlLabel4.Location = New System.Drawing.Point(352, 19)
        Me.MnControlLabel4.Name = "MnControlLabel4"
        Me.MnControlLabel4.Size = New System.Drawing.Size(72, 14)
        Me.MnControlLabel4.TabIndex = 0
        '
        'StatusDateBox
        '
        Me.StatusDateBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusDateBox.Binding.DataBinder = Me.gDataBinder
        Me.StatusDateBox.Binding.ReadColumnName = "rsttStatusTime"
        Me.StatusDateBox.Binding.WriteColumnName = "StatusTime"
        Me.StatusDateBox.DateFormat = SharedLibrary.DateFormatEnum.ddMMyyyHHmm
        Me.StatusDateBox.Location = New System.Drawing.Point(8, 64)
        Me.StatusDateBox.Name = "StatusDateBox"
        Me.StatusDateBox.Size = New System.Drawing.Size(344, 20)
        Me.StatusDateBox.SupportsTime = True
        Me.StatusDateBox.TabIndex = 5
        '
        'MnControlLabel5
        '
        Me.MnControlLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel5.Caption = New SharedLibrary.DualStrings("من تاريخ/وقت:", "From Date\Time:")
        Me.MnControlLabel5.Control = Me.StatusDateBox
        Me.MnControlLabel5.Location = New System.Drawing.Point(352, 67)
        Me.MnControlLabel5.Name = "MnControlLabel5"
        Me.MnControlLabel5.Size = New System.Drawing.Size(72, 14)
        Me.MnControlLabel5.TabIndex = 4
        '
        'RemarksTextBox
        '
        Me.RemarksTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemarksTextBox.Binding.DataBinder = Me.gDataBinder
        Me.RemarksTextBox.Binding.ReadColumnName = "rsttRemarks"
        Me.RemarksTextBox.Binding.WriteColumnName = "Remarks"
        Me.RemarksTextBox.Location = New System.Drawing.Point(8, 256)
        Me.RemarksTextBox.Name = "RemarksTextBox"
        Me.RemarksTextBox.Size = New System.Drawing.Size(368, 20)
        Me.RemarksTextBox.TabIndex = 6
        '
        'RemarksControlLabel
        '
        Me.RemarksControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemarksControlLabel.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
        Me.RemarksControlLabel.Control = Me.RemarksTextBox
        Me.RemarksControlLabel.Location = New System.Drawing.Point(376, 259)
        Me.RemarksControlLabel.Name = "RemarksControlLabel"
        Me.RemarksControlLabel.Size = New System.Drawing.Size(64, 14)
        Me.RemarksControlLabel.TabIndex = 5
        '
        'MnControlLabel6
        '
        Me.MnControlLabel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel6.Caption = New SharedLibrary.DualStrings("المطعم:", "Restaurant:")
        Me.MnControlLabel6.Control = Me.RstRestaurantLookup1
        Me.MnControlLabel6.Location = New System.Drawing.Point(368, 19)
        Me.MnControlLabel6.Name = "MnControlLabel6"
        Me.MnControlLabel6.Size = New System.Drawing.Size(56, 14)
        Me.MnControlLabel6.TabIndex = 0
        '
        'MnControlLabel7
        '
        Me.MnControlLabel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel7.Caption = New SharedLibrary.DualStrings("الصالة:", "Section:")
        Me.MnControlLabel7.Control = Me.RstSectionsAccordingRestaurantComboBox1
        Me.MnControlLabel7.Location = New System.Drawing.Point(368, 43)
        Me.MnControlLabel7.Name = "MnControlLabel7"
        Me.MnControlLabel7.Size = New System.Drawing.Size(56, 14)
        Me.MnControlLabel7.TabIndex = 2
        '
        'MnGroupBox2
        '
        Me.MnGroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnGroupBox2.Caption = New SharedLibrary.DualStrings("يتبع لـ", "Follow To")
        Me.MnGroupBox2.Controls.Add(Me.RstRestaurantLookup1)
        Me.MnGroupBox2.Controls.Add(Me.MnControlLabel6)
        Me.MnGroupBox2.Controls.Add(Me.RstSectionsAccordingRestaurantComboBox1)
        Me.MnGroupBox2.Controls.Add(Me.MnControlLabel7)
        Me.MnGroupBox2.Location = New System.Drawing.Point(8, 32)
        Me.MnGroupBox2.Name = "MnGroupBox2"
        Me.MnGroupBox2.Size = New System.Drawing.Size(432, 68)
        Me.MnGroupBox2.TabIndex = 2
        Me.MnGroupBox2.TabStop = False
        '
        'MnGroupBox3
        '
        Me.MnGroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnGroupBox3.Caption = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.MnGroupBox3.Controls.Add(Me.tblStatusComboBox1)
        Me.MnGroupBox3.Controls.Add(Me.MnControlLabel4)
        Me.MnGroupBox3.Controls.Add(Me.StatusDateBox)
        Me.MnGroupBox3.Controls.Add(Me.MnControlLabel5)
        Me.MnGroupBox3.Controls.Add(Me.CurrentPersonsNumberBox)
        Me.MnGroupBox3.Controls.Add(Me.MnControlLabel3)
        Me.MnGroupBox3.Location = New System.Drawing.Point(8, 104)
        Me.MnGroupBox3.Name = "MnGroupBox3"
        Me.MnGroupBox3.Size = New System.Drawing.Size(432, 93)
        Me.MnGroupBox3.TabIndex = 3
        Me.MnGroupBox3.TabStop = False
        '
        'MnPictureBox1
        '
        Me.MnPictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnPictureBox1.Binding.ReadColumnName = "bldImages_ID"
        Me.MnPictureBox1.Binding.WriteColumnName = "Images_ID"
        Me.MnPictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MnPictureBox1.BoundColumnType = SharedLibrary.SLPictureBox.BoundColumnTypesEnum.ImageObject
        Me.MnPictureBox1.HSImage = HSResources.Images.Restaurant
        Me.MnPictureBox1.HSNullImage = HSResources.Images.Restaurant
        Me.MnPictureBox1.ImageTable.TableName = "Images"
        Me.MnPictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.MnPictureBox1.Name = "MnPictureBox1"
        Me.MnPictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.MnPictureBox1.TabIndex = 0
        Me.MnPictureBox1.TabStop = False
        '
        'MnGroupBox1
        '
        Me.MnGroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnGroupBox1.Caption = New SharedLibrary.DualStrings("عدد الأشخاص:", "Persons No.")
        Me.MnGroupBox1.Controls.Add(Me.PersonsNoNumberBox)
        Me.MnGroupBox1.Controls.Add(Me.MnControlLabel1)
        Me.MnGroupBox1.Controls.Add(Me.MaxPersonNoNumberBox1)
        Me.MnGroupBox1.Controls.Add(Me.MnControlLabel2)
        Me.MnGroupBox1.Location = New System.Drawing.Point(8, 200)
        Me.MnGroupBox1.Name = "MnGroupBox1"
        Me.MnGroupBox1.Size = New System.Drawing.Size(432, 48)
        Me.MnGroupBox1.TabIndex = 4
        Me.MnGroupBox1.TabStop = False
        '
        'RSTTableForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Caption = New SharedLibrary.DualStrings("الطاولة", "Table")
        Me.ClientSize = New System.Drawing.Size(448, 313)
        Me.Controls.Add(Me.MnGroupBox1)
        Me.Controls.Add(Me.MnPictureBox1)
        Me.Controls.Add(Me.MnGroupBox3)
        Me.Controls.Add(Me.MnGroupBox2)
        Me.Controls.Add(Me.RemarksTextBox)
        Me.Controls.Add(Me.RemarksControlLabel)
        Me.Controls.Add(Me.CodeTextBox)
        Me.Controls.Add(Me.CodeControlLabel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "RSTTableForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Controls.SetChildIndex(Me.CodeControlLabel, 0)
        Me.Controls.SetChildIndex(Me.CodeTextBox, 0)
        Me.Controls.SetChildIndex(Me.RemarksControlLabel, 0)
        Me.Controls.SetChildIndex(Me.RemarksTextBox, 0)
        Me.Controls.SetChildIndex(Me.MnGroupBox2, 0)
        Me.Controls.SetChildIndex(Me.MnGroupBox3, 0)
        Me.Controls.SetChildIndex(Me.MnPictureBox1, 0)
        Me.Controls.SetChildIndex(Me.MnGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.gDataBinder, 0)
        CType(Me.gDataBinder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RstSectionsAccordingRestaurantComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblStatusComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MnGroupBox2.ResumeLayout(False)
        Me.MnGroupBox3.ResumeLayout(False)
        Me.MnGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RstRestaurantLookup1 As ZendeRio.RSTRestaurantLookup
    Friend WithEvents RstSectionsAccordingRestaurantComboBox1 As ZendeRio.RSTSectionsAccordingRestaurantComboBox
    Friend WithEvents CodeTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents CodeControlLabel As MNCommonLibrary.MNControlLabel
    Friend WithEvents PersonsNoNumberBox As MNCommonLibrary.MNNumberBox
    Friend WithEvents MnControlLabel1 As MNCommonLibrary.MNControlLabel
    Friend WithEvents MnControlLabel2 As MNCommonLibrary.MNControlLabel
    Friend WithEvents MaxPersonNoNumberBox1 As MNCommonLibrary.MNNumberBox
    Friend WithEvents MnControlLabel3 As MNCommonLibrary.MNControlLabel
    Friend WithEvents CurrentPersonsNumberBox As MNCommonLibrary.MNNumberBox
    Friend WithEvents tblStatusComboBox1 As ZendeRio.RSTStatusComboBox
    Friend WithEvents MnControlLabel4 As MNCommonLibrary.MNControlLabel
    Friend WithEvents StatusDateBox As MNCommonLibrary.MNDateBox
    Friend WithEvents MnControlLabel5 As MNCommonLibrary.MNControlLabel
    Friend WithEvents RemarksTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents RemarksControlLabel As MNCommonLibrary.MNControlLabel
    Friend WithEvents MnControlLabel6 As MNCommonLibrary.MNControlLabel
    Friend WithEvents MnControlLabel7 As MNCommonLibrary.MNControlLabel
    Friend WithEvents MnGroupBox2 As MNCommonLibrary.MNGroupBox
    Friend WithEvents MnGroupBox3 As MNCommonLibrary.MNGroupBox
    Public WithEvents MnPictureBox1 As MNCommonLibrary.MNPictureBox
    Friend WithEvents MnGroupBox1 As MNCommonLibrary.MNGroupBox
End Class
