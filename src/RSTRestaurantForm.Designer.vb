Partial Class RSTRestaurantForm
    Inherits MNCommonLibrary.MNForm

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

    Friend WithEvents CodeControlLabel As MNCommonLibrary.MNControlLabel
    Friend WithEvents NameControlLabel As MNCommonLibrary.MNControlLabel
    Friend WithEvents CboBranch_ID As MNAccounting.ACBranchComboBox
    Friend WithEvents lblBranch_ID As MNCommonLibrary.MNControlLabel
    Friend WithEvents lkpCostCenter1 As MNAccounting.ACCostCenterLookupBox
    Friend WithEvents MnControlLabel25 As MNCommonLibrary.MNControlLabel
    Friend WithEvents RemarksControlLabel As MNCommonLibrary.MNControlLabel
    Protected WithEvents RestaurantDataBinder As MNCommonLibrary.MNDataBinder
    Friend WithEvents txtLatinNameTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents txtCodeTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents txtNameTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents txtRemarksTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents LatinNameControlLabel As MNCommonLibrary.MNControlLabel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtLatinNameTextBox = New MNCommonLibrary.MNTextBox
        Me.RestaurantDataBinder = New MNCommonLibrary.MNDataBinder
        Me.txtCodeTextBox = New MNCommonLibrary.MNTextBox
        Me.CodeControlLabel = New MNCommonLibrary.MNControlLabel
        Me.NameControlLabel = New MNCommonLibrary.MNControlLabel
        Me.txtNameTextBox = New MNCommonLibrary.MNTextBox
        Me.CboBranch_ID = New MNAccounting.ACBranchComboBox
        Me.lblBranch_ID = New MNCommonLibrary.MNControlLabel
        Me.lkpCostCenter1 = New MNAccounting.ACCostCenterLookupBox
        Me.MnControlLabel25 = New MNCommonLibrary.MNControlLabel
        Me.txtRemarksTextBox = New MNCommonLibrary.MNTextBox
        Me.RemarksControlLabel = New MNCommonLibrary.MNControlLabel
        Me.LatinNameControlLabel = New MNCommonLibrary.MNControlLabel
        DirectCast(Me.RestaurantDataBinder, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.CboBranch_ID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtLatinNameTextBox
        '
        Me.txtLatinNameTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLatinNameTextBox.Binding.DataBinder = Me.RestaurantDataBinder
        Me.txtLatinNameTextBox.Binding.ReadColumnName = "rstrNameE"
        Me.txtLatinNameTextBox.Binding.WriteColumnName = "NameE"
        Me.txtLatinNameTextBox.Location = New System.Drawing.Point(8, 56)
        Me.txtLatinNameTextBox.Name = "txtLatinNameTextBox"
        Me.txtLatinNameTextBox.Size = New System.Drawing.Size(368, 20)
        Me.txtLatinNameTextBox.TabIndex = 5
        '
        'RestaurantDataBinder
        '
        Me.RestaurantDataBinder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RestaurantDataBinder.DatabaseSideCommitter.DeleteStoredProcedureName = ""
        Me.RestaurantDataBinder.DatabaseSideCommitter.SaveStoredProcedureName = ""
        Me.RestaurantDataBinder.DisplayName = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.RestaurantDataBinder.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RestaurantDataBinder.Location = New System.Drawing.Point(0, 153)
        Me.RestaurantDataBinder.Name = "RestaurantDataBinder"
        Me.RestaurantDataBinder.ParentMenuAlternativeCaption = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.RestaurantDataBinder.ParentMenuItemPermission = ""
        Me.RestaurantDataBinder.QueryStatment = "Select * from vrrstRestaurant"
        Me.RestaurantDataBinder.ShowActionButton = True
        Me.RestaurantDataBinder.Size = New System.Drawing.Size(450, 26)
        Me.RestaurantDataBinder.TimeStampColumnName = New SharedLibrary.DualColumns(Nothing, Nothing)
        Me.RestaurantDataBinder.UniqueTableName = "rstRestaurant"
        '
        'txtCodeTextBox
        '
        Me.txtCodeTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodeTextBox.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.Key
        Me.txtCodeTextBox.Binding.DataBinder = Me.RestaurantDataBinder
        Me.txtCodeTextBox.Binding.ReadColumnName = "rstrCode"
        Me.txtCodeTextBox.Binding.WriteColumnName = "Code"
        Me.txtCodeTextBox.Location = New System.Drawing.Point(296, 8)
        Me.txtCodeTextBox.Name = "txtCodeTextBox"
        Me.txtCodeTextBox.Size = New System.Drawing.Size(80, 20)
        Me.txtCodeTextBox.TabIndex = 1
        '
        'CodeControlLabel
        '
        Me.CodeControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CodeControlLabel.Caption = New SharedLibrary.DualStrings("الرمز:", "Code:")
        Me.CodeControlLabel.Control = Me.txtCodeTextBox
        Me.CodeControlLabel.Location = New System.Drawing.Point(376, 11)
        Me.CodeControlLabel.Name = "CodeControlLabel"
        Me.CodeControlLabel.Size = New System.Drawing.Size(64, 14)
        Me.CodeControlLabel.TabIndex = 0
        '
        'NameControlLabel
        '
        Me.NameControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NameControlLabel.Caption = New SharedLibrary.DualStrings("الاسم:", "Name:")
        Me.NameControlLabel.Control = Me.txtNameTextBox
        Me.NameControlLabel.Location = New System.Drawing.Point(376, 35)
        Me.NameControlLabel.Name = "NameControlLabel"
        Me.NameControlLabel.Size = New System.Drawing.Size(64, 14)
        Me.NameControlLabel.TabIndex = 2
        '
        'txtNameTextBox
        '
        Me.txtNameTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNameTextBox.Binding.DataBinder = Me.RestaurantDataBinder
        Me.txtNameTextBox.Binding.ReadColumnName = "rstrNameA"
        Me.txtNameTextBox.Binding.WriteColumnName = "NameA"
        Me.txtNameTextBox.Location = New System.Drawing.Point(8, 32)
        Me.txtNameTextBox.Name = "txtNameTextBox"
        Me.txtNameTextBox.Size = New System.Drawing.Size(368, 20)
        Me.txtNameTextBox.TabIndex = 3
        '
        'CboBranch_ID
        '
        Me.CboBranch_ID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboBranch_ID.Binding.DataBinder = Me.RestaurantDataBinder
        Me.CboBranch_ID.Binding.ReadColumnName = "rstrBranch_ID"
        Me.CboBranch_ID.Binding.WriteColumnName = "Branch_ID"
        Me.CboBranch_ID.Location = New System.Drawing.Point(8, 80)
        Me.CboBranch_ID.Name = "CboBranch_ID"
        Me.CboBranch_ID.Size = New System.Drawing.Size(368, 20)
        Me.CboBranch_ID.TabIndex = 7
        '
        'lblBranch_ID
        '
        Me.lblBranch_ID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBranch_ID.Caption = New SharedLibrary.DualStrings("الفرع:", "Branch:")
        Me.lblBranch_ID.Control = Me.CboBranch_ID
        Me.lblBranch_ID.Location = New System.Drawing.Point(376, 83)
        Me.lblBranch_ID.Name = "lblBranch_ID"
        Me.lblBranch_ID.Size = New System.Drawing.Size(64, 14)
        Me.lblBranch_ID.TabIndex = 6
        '
        'lkpCostCenter1
        '
        Me.lkpCostCenter1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lkpCostCenter1.Binding.DataBinder = Me.RestaurantDataBinder
        Me.lkpCostCenter1.Binding.ReadColumnName = "rstrCostCenter_ID"
        Me.lkpCostCenter1.Binding.WriteColumnName = "CostCenter_ID"
        Me.lkpCostCenter1.Location = New System.Drawing.Point(8, 104)
        Me.lkpCostCenter1.Name = "lkpCostCenter1"
        Me.lkpCostCenter1.Size = New System.Drawing.Size(368, 20)
        Me.lkpCostCenter1.TabIndex = 9
        '
        'MnControlLabel25
        '
        Me.MnControlLabel25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnControlLabel25.Caption = New SharedLibrary.DualStrings("مركز الكلفة:", "Cost Center:")
        Me.MnControlLabel25.Control = Me.lkpCostCenter1
        Me.MnControlLabel25.Location = New System.Drawing.Point(376, 107)
        Me.MnControlLabel25.Name = "MnControlLabel25"
        Me.MnControlLabel25.Size = New System.Drawing.Size(64, 14)
        Me.MnControlLabel25.TabIndex = 8
        '
        'txtRemarksTextBox
        '
        Me.txtRemarksTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRemarksTextBox.Binding.DataBinder = Me.RestaurantDataBinder
        Me.txtRemarksTextBox.Binding.ReadColumnName = "rstrRemarks"
        Me.txtRemarksTextBox.Binding.WriteColumnName = "Remarks"
        Me.txtRemarksTextBox.Location = New System.Drawing.Point(8, 128)
        Me.txtRemarksTextBox.Name = "txtRemarksTextBox"
        Me.txtRemarksTextBox.Size = New System.Drawing.Size(368, 20)
        Me.txtRemarksTextBox.TabIndex = 11
        '
        'RemarksControlLabel
        '
        Me.RemarksControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RemarksControlLabel.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
        Me.RemarksControlLabel.Control = Me.txtRemarksTextBox
        Me.RemarksControlLabel.Location = New System.Drawing.Point(376, 131)
        Me.RemarksControlLabel.Name = "RemarksControlLabel"
        Me.RemarksControlLabel.Size = New System.Drawing.Size(64, 14)
        Me.RemarksControlLabel.TabIndex = 10
        '
        'LatinNameControlLabel
        '
        Me.LatinNameControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LatinNameControlLabel.Caption = New SharedLibrary.DualStrings("لاتيني:", "Latin:")
        Me.LatinNameControlLabel.Control = Me.txtLatinNameTextBox
        Me.LatinNameControlLabel.Location = New System.Drawing.Point(376, 59)
        Me.LatinNameControlLabel.Name = "LatinNameControlLabel"
        Me.LatinNameControlLabel.Size = New System.Drawing.Size(64, 14)
        Me.LatinNameControlLabel.TabIndex = 2
        '
        'RSTRestaurantForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Caption = New SharedLibrary.DualStrings("تعريف المطعم", "Restaurant")
        Me.ClientSize = New System.Drawing.Size(450, 179)
        Me.Controls.Add(Me.RestaurantDataBinder)
        Me.Controls.Add(Me.txtRemarksTextBox)
        Me.Controls.Add(Me.RemarksControlLabel)
        Me.Controls.Add(Me.CboBranch_ID)
        Me.Controls.Add(Me.lblBranch_ID)
        Me.Controls.Add(Me.lkpCostCenter1)
        Me.Controls.Add(Me.MnControlLabel25)
        Me.Controls.Add(Me.txtLatinNameTextBox)
        Me.Controls.Add(Me.txtCodeTextBox)
        Me.Controls.Add(Me.CodeControlLabel)
        Me.Controls.Add(Me.NameControlLabel)
        Me.Controls.Add(Me.txtNameTextBox)
        Me.Controls.Add(Me.LatinNameControlLabel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "RSTRestaurantForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SecurityName = "RSTRestaurant_Form"
        DirectCast(Me.RestaurantDataBinder, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.CboBranch_ID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
