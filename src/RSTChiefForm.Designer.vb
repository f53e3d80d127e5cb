#Region " Designer "

Imports MNCommonLibrary
Imports SharedLibrary
Imports HSSecurity

Partial Class RSTChiefForm
    Inherits MNForm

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

    Protected WithEvents ChifeDataBinder As MNDataBinder
    Friend WithEvents RemarksTextBox As MNTextBox
    Friend WithEvents RemarksControlLabel As MNControlLabel
    Friend WithEvents LatinNameTextBox As MNTextBox
    Friend WithEvents LatinNameControlLabel As MNControlLabel
    Friend WithEvents CodeTextBox As MNTextBox
    Friend WithEvents CodeControlLabel As MNControlLabel

    Friend WithEvents NameTextBox As MNTextBox
    Friend WithEvents NameControlLabel As MNControlLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 	
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.ChifeDataBinder = New MNCommonLibrary.MNDataBinder
		Me.RemarksTextBox = New MNCommonLibrary.MNTextBox
		Me.RemarksControlLabel = New MNCommonLibrary.MNControlLabel
		Me.LatinNameTextBox = New MNCommonLibrary.MNTextBox
		Me.LatinNameControlLabel = New MNCommonLibrary.MNControlLabel
		Me.CodeTextBox = New MNCommonLibrary.MNTextBox
		Me.CodeControlLabel = New MNCommonLibrary.MNControlLabel
		Me.NameTextBox = New MNCommonLibrary.MNTextBox
		Me.NameControlLabel = New MNCommonLibrary.MNControlLabel
		CType(Me.ChifeDataBinder, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ChifeDataBinder
		'
		Me.ChifeDataBinder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.ChifeDataBinder.DatabaseSideCommitter.DeleteStoredProcedureName = ""
		Me.ChifeDataBinder.DatabaseSideCommitter.SaveStoredProcedureName = ""
		Me.ChifeDataBinder.DisplayName = New SharedLibrary.DualStrings(Nothing, Nothing)
		Me.ChifeDataBinder.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.ChifeDataBinder.Location = New System.Drawing.Point(0, 113)
		Me.ChifeDataBinder.Name = "ChifeDataBinder"
		Me.ChifeDataBinder.ParentMenuAlternativeCaption = New SharedLibrary.DualStrings(Nothing, Nothing)
		Me.ChifeDataBinder.ParentMenuItemPermission = ""
		Me.ChifeDataBinder.QueryStatment = "Select * from vrrstChief"
		Me.ChifeDataBinder.ShowActionButton = True
		Me.ChifeDataBinder.Size = New System.Drawing.Size(458, 26)
		Me.ChifeDataBinder.TimeStampColumnName = New SharedLibrary.DualColumns(Nothing, Nothing)
		Me.ChifeDataBinder.UniqueTableName = "rstChief"
		'
		'RemarksTextBox
		'
		Me.RemarksTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.RemarksTextBox.Binding.DataBinder = Me.ChifeDataBinder
		Me.RemarksTextBox.Binding.ReadColumnName = "rstcRemarks"
		Me.RemarksTextBox.Binding.WriteColumnName = "Remarks"
		Me.RemarksTextBox.Location = New System.Drawing.Point(8, 80)
		Me.RemarksTextBox.Name = "RemarksTextBox"
		Me.RemarksTextBox.Size = New System.Drawing.Size(360, 20)
		Me.RemarksTextBox.TabIndex = 7
		'
		'RemarksControlLabel
		'
		Me.RemarksControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.RemarksControlLabel.Caption = New SharedLibrary.DualStrings("ملاحظات:", "Remarks:")
		Me.RemarksControlLabel.Control = Me.RemarksTextBox
		Me.RemarksControlLabel.Location = New System.Drawing.Point(368, 88)
		Me.RemarksControlLabel.Name = "RemarksControlLabel"
		Me.RemarksControlLabel.Size = New System.Drawing.Size(80, 14)
		Me.RemarksControlLabel.TabIndex = 6
		'
		'LatinNameTextBox
		'
		Me.LatinNameTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.LatinNameTextBox.Binding.DataBinder = Me.ChifeDataBinder
		Me.LatinNameTextBox.Binding.ReadColumnName = "rstcNameE"
		Me.LatinNameTextBox.Binding.WriteColumnName = "NameE"
		Me.LatinNameTextBox.Location = New System.Drawing.Point(8, 56)
		Me.LatinNameTextBox.Name = "LatinNameTextBox"
		Me.LatinNameTextBox.Size = New System.Drawing.Size(360, 20)
		Me.LatinNameTextBox.TabIndex = 5
		'
		'LatinNameControlLabel
		'
		Me.LatinNameControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.LatinNameControlLabel.Caption = New SharedLibrary.DualStrings("الاسم اللاتيني:", "Latin Name:")
		Me.LatinNameControlLabel.Control = Me.LatinNameTextBox
		Me.LatinNameControlLabel.Location = New System.Drawing.Point(368, 64)
		Me.LatinNameControlLabel.Name = "LatinNameControlLabel"
		Me.LatinNameControlLabel.Size = New System.Drawing.Size(80, 14)
		Me.LatinNameControlLabel.TabIndex = 4
		'
		'CodeTextBox
		'
		Me.CodeTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CodeTextBox.Binding.Attributes = SharedLibrary.SLDataBindingBase.BindingAttributeEnum.ReadOnly
		Me.CodeTextBox.Binding.DataBinder = Me.ChifeDataBinder
		Me.CodeTextBox.Binding.ReadColumnName = "rstcCode"
		Me.CodeTextBox.Binding.WriteColumnName = "Code"
		Me.CodeTextBox.Location = New System.Drawing.Point(288, 8)
		Me.CodeTextBox.Name = "CodeTextBox"
		Me.CodeTextBox.Size = New System.Drawing.Size(80, 20)
		Me.CodeTextBox.TabIndex = 1
		'
		'CodeControlLabel
		'
		Me.CodeControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CodeControlLabel.Caption = New SharedLibrary.DualStrings("الرمز:", "Code:")
		Me.CodeControlLabel.Control = Me.CodeTextBox
		Me.CodeControlLabel.Location = New System.Drawing.Point(368, 16)
		Me.CodeControlLabel.Name = "CodeControlLabel"
		Me.CodeControlLabel.Size = New System.Drawing.Size(80, 14)
		Me.CodeControlLabel.TabIndex = 0
		'
		'NameTextBox
		'
		Me.NameTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.NameTextBox.Binding.DataBinder = Me.ChifeDataBinder
		Me.NameTextBox.Binding.ReadColumnName = "rstcNameA"
		Me.NameTextBox.Binding.WriteColumnName = "NameA"
		Me.NameTextBox.Location = New System.Drawing.Point(8, 32)
		Me.NameTextBox.Name = "NameTextBox"
		Me.NameTextBox.Size = New System.Drawing.Size(360, 20)
		Me.NameTextBox.TabIndex = 3
		'
		'NameControlLabel
		'
		Me.NameControlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.NameControlLabel.Caption = New SharedLibrary.DualStrings("الاسم:", "Name:")
		Me.NameControlLabel.Control = Me.NameTextBox
		Me.NameControlLabel.Location = New System.Drawing.Point(368, 40)
		Me.NameControlLabel.Name = "NameControlLabel"
		Me.NameControlLabel.Size = New System.Drawing.Size(80, 14)
		Me.NameControlLabel.TabIndex = 2
		'
		'RSTChiefForm
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.Caption = New SharedLibrary.DualStrings("شيف", "Chief")
		Me.ClientSize = New System.Drawing.Size(458, 139)
		Me.Controls.Add(Me.ChifeDataBinder)
		Me.Controls.Add(Me.RemarksTextBox)
		Me.Controls.Add(Me.RemarksControlLabel)
		Me.Controls.Add(Me.LatinNameTextBox)
		Me.Controls.Add(Me.LatinNameControlLabel)
		Me.Controls.Add(Me.CodeTextBox)
		Me.Controls.Add(Me.CodeControlLabel)
		Me.Controls.Add(Me.NameTextBox)
		Me.Controls.Add(Me.NameControlLabel)
		Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.Name = "RSTChiefForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		CType(Me.ChifeDataBinder, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
#End Region
