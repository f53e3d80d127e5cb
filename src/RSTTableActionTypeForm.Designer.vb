<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSTTableActionTypeForm
    Inherits MNCommonLibrary.MNForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents CodeTextBox As MNCommonLibrary.MNNumberBox
    Friend WithEvents CodeControlLabel As MNCommonLibrary.MNControlLabel
    Friend WithEvents RemarksTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents MnControlLabel3 As MNCommonLibrary.MNControlLabel
    Friend WithEvents NameETextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents MnControlLabel2 As MNCommonLibrary.MNControlLabel
    Friend WithEvents NameATextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents MnControlLabel1 As MNCommonLibrary.MNControlLabel
    Friend WithEvents lblColor1 As MNCommonLibrary.MNControlLabel
    Friend WithEvents ActionTypeDataBinder As MNCommonLibrary.MNDataBinder
    Friend WithEvents MnControlLabel4 As MNCommonLibrary.MNControlLabel
    Friend WithEvents ActionCatComboBox As RSTActionCategoryComboBox
    Friend WithEvents MnControlLabel5 As MNCommonLibrary.MNControlLabel
    Friend WithEvents ActionColorComboBox As MNCommonLibrary.MNColorComboBox
    Friend WithEvents EndActionRequestColorComboBox As MNCommonLibrary.MNColorComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CodeTextBox = New MNCommonLibrary.MNNumberBox
        Me.ActionTypeDataBinder = New MNCommonLibrary.MNDataBinder
        Me.CodeControlLabel = New MNCommonLibrary.MNControlLabel
        Me.RemarksTextBox = New MNCommonLibrary.MNTextBox
        Me.MnControlLabel3 = New MNCommonLibrary.MNControlLabel
        Me.NameETextBox = New MNCommonLibrary.MNTextBox
        Me.MnControlLabel2 = New MNCommonLibrary.MNControlLabel
        Me.NameATextBox = New MNCommonLibrary.MNTextBox
        Me.MnControlLabel1 = New MNCommonLibrary.MNControlLabel
        Me.ActionColorComboBox = New MNCommonLibrary.MNColorComboBox
        Me.lblColor1 = New MNCommonLibrary.MNControlLabel
        Me.ActionCatComboBox = New RSTActionCategoryComboBox
        Me.MnControlLabel4 = New MNCommonLibrary.MNControlLabel
        Me.EndActionRequestColorComboBox = New MNCommonLibrary.MNColorComboBox
        Me.MnControlLabel5 = New MNCommonLibrary.MNControlLabel
        CType(Me.ActionTypeDataBinder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionCatComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodeTextBox
        '
        Me.CodeTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.CodeTextBox.Binding.Attributes = CType(2, SharedLibrary.SLDataBindingBase.BindingAttributeEnum)
        Me.CodeTextBox.Binding.DataBinder = Me.ActionTypeDataBinder
        Me.CodeTextBox.Binding.ReadColumnName = "TATCode"
        Me.CodeTextBox.Binding.WriteColumnName = "Code"
        Me.CodeTextBox.CustomNumberFormat = "0"
        Me.CodeTextBox.Location = New System.Drawing.Point(280, 8)
        Me.CodeTextBox.Name = "CodeTextBox"
        Me.CodeTextBox.NumberFormat = SharedLibrary.NumberFormatEnum.CustomNumberFormat
        Me.CodeTextBox.Size = New System.Drawing.Size(80, 20)
        Me.CodeTextBox.TabIndex = 1
        '
        'ActionTypeDataBinder
        '
        Me.ActionTypeDataBinder.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.ActionTypeDataBinder.DisplayName = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.ActionTypeDataBinder.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ActionTypeDataBinder.Location = New System.Drawing.Point(0, 169)
        Me.ActionTypeDataBinder.Name = "ActionTypeDataBinder"
        Me.ActionTypeDataBinder.ParentMenuAlternativeCaption = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.ActionTypeDataBinder.ParentMenuItemPermission = ""
        Me.ActionTypeDataBinder.PermissionsVerifier.AddPermissions.AddRange(New HSSecurity.SeDataBinderPermissionsVerifier.AddPermissionListItem() {New HSSecurity.SeDataBinderPermissionsVerifier.AddPermissionListItem(PermissionName, HSSecurity.SeTypes.SeAction.Add, Nothing, Nothing, False, Nothing)})
        Me.ActionTypeDataBinder.PermissionsVerifier.DeletePermissions.AddRange(New HSSecurity.SePermissionsVerifier.PermissionListItem() {New HSSecurity.SePermissionsVerifier.PermissionListItem(PermissionName, HSSecurity.SeTypes.SeAction.Delete, Nothing, Nothing, Nothing)})
        Me.ActionTypeDataBinder.PermissionsVerifier.ReadPermissions.AddRange(New HSSecurity.SePermissionsVerifier.PermissionListItem() {New HSSecurity.SePermissionsVerifier.PermissionListItem(PermissionName, HSSecurity.SeTypes.SeAction.Read, Nothing, Nothing, Nothing)})
        Me.ActionTypeDataBinder.PermissionsVerifier.WritePermissions.AddRange(New HSSecurity.SePermissionsVerifier.PermissionListItem() {New HSSecurity.SePermissionsVerifier.PermissionListItem(PermissionName, HSSecurity.SeTypes.SeAction.Write, Nothing, Nothing, Nothing)})
        Me.ActionTypeDataBinder.QueryStatment = "Select * from vrrstTableActionType"
        Me.ActionTypeDataBinder.ShowActionButton = True
        Me.ActionTypeDataBinder.Size = New System.Drawing.Size(442, 26)
        Me.ActionTypeDataBinder.TimeStampColumnName = New SharedLibrary.DualColumns(Nothing, Nothing)
        Me.ActionTypeDataBinder.UniqueTableName = "rstTableActionType"
        '
        'CodeControlLabel
        '
        Me.CodeControlLabel.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.CodeControlLabel.Caption = New SharedLibrary.DualStrings("الرمز:", "Code:")
        Me.CodeControlLabel.Control = Me.CodeTextBox
        Me.CodeControlLabel.Location = New System.Drawing.Point(360, 10)
        Me.CodeControlLabel.Name = "CodeControlLabel"
        Me.CodeControlLabel.Size = New System.Drawing.Size(72, 16)
        Me.CodeControlLabel.TabIndex = 0
        '
        'RemarksTextBox
        '
        Me.RemarksTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.RemarksTextBox.Binding.DataBinder = Me.ActionTypeDataBinder
        Me.RemarksTextBox.Binding.ReadColumnName = "TATRemarks"
        Me.RemarksTextBox.Binding.WriteColumnName = "Remarks"
        Me.RemarksTextBox.Location = New System.Drawing.Point(8, 144)
        Me.RemarksTextBox.Name = "RemarksTextBox"
        Me.RemarksTextBox.Size = New System.Drawing.Size(352, 20)
        Me.RemarksTextBox.TabIndex = 13
        '
        'MnControlLabel3
        '
        Me.MnControlLabel3.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.MnControlLabel3.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
        Me.MnControlLabel3.Control = Me.RemarksTextBox
        Me.MnControlLabel3.Location = New System.Drawing.Point(360, 146)
        Me.MnControlLabel3.Name = "MnControlLabel3"
        Me.MnControlLabel3.Size = New System.Drawing.Size(72, 16)
        Me.MnControlLabel3.TabIndex = 12
        '
        'NameETextBox
        '
        Me.NameETextBox.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.NameETextBox.Binding.DataBinder = Me.ActionTypeDataBinder
        Me.NameETextBox.Binding.ReadColumnName = "TATNameE"
        Me.NameETextBox.Binding.WriteColumnName = "NameE"
        Me.NameETextBox.Location = New System.Drawing.Point(8, 56)
        Me.NameETextBox.Name = "NameETextBox"
        Me.NameETextBox.Size = New System.Drawing.Size(352, 20)
        Me.NameETextBox.TabIndex = 5
        '
        'MnControlLabel2
        '
        Me.MnControlLabel2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.MnControlLabel2.Caption = New SharedLibrary.DualStrings("الاسم اللاتيني:", "Latin Name:")
        Me.MnControlLabel2.Control = Me.NameETextBox
        Me.MnControlLabel2.Location = New System.Drawing.Point(360, 58)
        Me.MnControlLabel2.Name = "MnControlLabel2"
        Me.MnControlLabel2.Size = New System.Drawing.Size(72, 16)
        Me.MnControlLabel2.TabIndex = 4
        '
        'NameATextBox
        '
        Me.NameATextBox.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.NameATextBox.Binding.Attributes = CType(1, SharedLibrary.SLDataBindingBase.BindingAttributeEnum)
        Me.NameATextBox.Binding.DataBinder = Me.ActionTypeDataBinder
        Me.NameATextBox.Binding.ReadColumnName = "TATNameA"
        Me.NameATextBox.Binding.WriteColumnName = "NameA"
        Me.NameATextBox.Location = New System.Drawing.Point(8, 32)
        Me.NameATextBox.Name = "NameATextBox"
        Me.NameATextBox.Size = New System.Drawing.Size(352, 20)
        Me.NameATextBox.TabIndex = 3
        '
        'MnControlLabel1
        '
        Me.MnControlLabel1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.MnControlLabel1.Caption = New SharedLibrary.DualStrings("الاسم:", "Name:")
        Me.MnControlLabel1.Control = Me.NameATextBox
        Me.MnControlLabel1.Location = New System.Drawing.Point(360, 34)
        Me.MnControlLabel1.Name = "MnControlLabel1"
        Me.MnControlLabel1.Size = New System.Drawing.Size(72, 16)
        Me.MnControlLabel1.TabIndex = 2
        '
        'ActionColorComboBox
        '
        Me.ActionColorComboBox.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.ActionColorComboBox.Binding.DataBinder = Me.ActionTypeDataBinder
        Me.ActionColorComboBox.Binding.ReadColumnName = "TATActionColor"
        Me.ActionColorComboBox.Binding.WriteColumnName = "ActionColor"
        Me.ActionColorComboBox.Caption = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.ActionColorComboBox.Location = New System.Drawing.Point(248, 112)
        Me.ActionColorComboBox.Name = "ActionColorComboBox"
        Me.ActionColorComboBox.Size = New System.Drawing.Size(112, 21)
        Me.ActionColorComboBox.TabIndex = 9
        '
        'lblColor1
        '
        Me.lblColor1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblColor1.Caption = New SharedLibrary.DualStrings("لون العملية:", "Action Color:")
        Me.lblColor1.KeywordCategories = SharedLibrary.SLKeywords.KeywordCategories.Color
        Me.lblColor1.Location = New System.Drawing.Point(352, 115)
        Me.lblColor1.Name = "lblColor1"
        Me.lblColor1.Size = New System.Drawing.Size(80, 16)
        Me.lblColor1.TabIndex = 8
        '
        'ActionCatComboBox
        '
        Me.ActionCatComboBox.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.ActionCatComboBox.Binding.Attributes = CType(1, SharedLibrary.SLDataBindingBase.BindingAttributeEnum)
        Me.ActionCatComboBox.Binding.DataBinder = Me.ActionTypeDataBinder
        Me.ActionCatComboBox.Binding.ReadColumnName = "TATActionCat"
        Me.ActionCatComboBox.Binding.WriteColumnName = "ActionCat"
        Me.ActionCatComboBox.Location = New System.Drawing.Point(8, 83)
        Me.ActionCatComboBox.Name = "ActionCatComboBox"
        Me.ActionCatComboBox.Size = New System.Drawing.Size(352, 20)
        Me.ActionCatComboBox.TabIndex = 7
        '
        'MnControlLabel4
        '
        Me.MnControlLabel4.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.MnControlLabel4.Caption = New SharedLibrary.DualStrings("فئة العملية:", "Action Cat.:")
        Me.MnControlLabel4.Control = Me.ActionCatComboBox
        Me.MnControlLabel4.Location = New System.Drawing.Point(360, 85)
        Me.MnControlLabel4.Name = "MnControlLabel4"
        Me.MnControlLabel4.Size = New System.Drawing.Size(72, 16)
        Me.MnControlLabel4.TabIndex = 6
        '
        'EndActionRequestColorComboBox
        '
        Me.EndActionRequestColorComboBox.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.EndActionRequestColorComboBox.Binding.DataBinder = Me.ActionTypeDataBinder
        Me.EndActionRequestColorComboBox.Binding.ReadColumnName = "TATEndActionRequestColor"
        Me.EndActionRequestColorComboBox.Binding.WriteColumnName = "EndActionRequestColor"
        Me.EndActionRequestColorComboBox.Caption = New SharedLibrary.DualStrings(Nothing, Nothing)
        Me.EndActionRequestColorComboBox.Location = New System.Drawing.Point(8, 112)
        Me.EndActionRequestColorComboBox.Name = "EndActionRequestColorComboBox"
        Me.EndActionRequestColorComboBox.Size = New System.Drawing.Size(104, 21)
        Me.EndActionRequestColorComboBox.TabIndex = 11
        '
        'MnControlLabel5
        '
        Me.MnControlLabel5.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.MnControlLabel5.Caption = New SharedLibrary.DualStrings("لون نهاية طلب العملية:", "End Action Request Color:")
        Me.MnControlLabel5.KeywordCategories = SharedLibrary.SLKeywords.KeywordCategories.Color
        Me.MnControlLabel5.Location = New System.Drawing.Point(104, 115)
        Me.MnControlLabel5.Name = "MnControlLabel5"
        Me.MnControlLabel5.Size = New System.Drawing.Size(136, 16)
        Me.MnControlLabel5.TabIndex = 10
        '
        'RSTTableActionTypeForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Caption = New SharedLibrary.DualStrings("نوع العملية", "Action Type")
        Me.ClientSize = New System.Drawing.Size(442, 195)
        Me.Controls.Add(Me.EndActionRequestColorComboBox)
        Me.Controls.Add(Me.MnControlLabel5)
        Me.Controls.Add(Me.ActionCatComboBox)
        Me.Controls.Add(Me.MnControlLabel4)
        Me.Controls.Add(Me.ActionColorComboBox)
        Me.Controls.Add(Me.lblColor1)
        Me.Controls.Add(Me.CodeTextBox)
        Me.Controls.Add(Me.ActionTypeDataBinder)
        Me.Controls.Add(Me.CodeControlLabel)
        Me.Controls.Add(Me.RemarksTextBox)
        Me.Controls.Add(Me.MnControlLabel3)
        Me.Controls.Add(Me.NameETextBox)
        Me.Controls.Add(Me.MnControlLabel2)
        Me.Controls.Add(Me.NameATextBox)
        Me.Controls.Add(Me.MnControlLabel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "RSTTableActionTypeForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CType(Me.ActionTypeDataBinder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionCatComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
