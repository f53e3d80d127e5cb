Imports MNCommonLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MnuForm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Button1 As MNButton
    Friend WithEvents MnButton1 As MNButton
    Friend WithEvents MnButton2 As MNButton
    Friend WithEvents MnButton3 As MNButton
    Friend WithEvents MnButton4 As MNButton
    Friend WithEvents MnButton5 As MNButton
    Friend WithEvents MnButton6 As MNButton
    Friend WithEvents MnButton7 As MNButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Button1 = New MNCommonLibrary.MNButton
        Me.MnButton1 = New MNCommonLibrary.MNButton
        Me.MnButton2 = New MNCommonLibrary.MNButton
        Me.MnButton3 = New MNCommonLibrary.MNButton
        Me.MnButton4 = New MNCommonLibrary.MNButton
        Me.MnButton5 = New MNCommonLibrary.MNButton
        Me.MnButton6 = New MNCommonLibrary.MNButton
        Me.MnButton7 = New MNCommonLibrary.MNButton
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Caption = New SharedLibrary.DualStrings("شجرة المطاعم")
        Me.Button1.Location = New System.Drawing.Point(8, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(272, 23)
        Me.Button1.TabIndex = 0
        '
        'MnButton1
        '
        Me.MnButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnButton1.Caption = New SharedLibrary.DualStrings("المطعم")
        Me.MnButton1.Location = New System.Drawing.Point(8, 40)
        Me.MnButton1.Name = "MnButton1"
        Me.MnButton1.Size = New System.Drawing.Size(272, 23)
        Me.MnButton1.TabIndex = 0
        '
        'MnButton2
        '
        Me.MnButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnButton2.Caption = New SharedLibrary.DualStrings("الصالة")
        Me.MnButton2.Location = New System.Drawing.Point(8, 72)
        Me.MnButton2.Name = "MnButton2"
        Me.MnButton2.Size = New System.Drawing.Size(272, 23)
        Me.MnButton2.TabIndex = 0
        '
        'MnButton3
        '
        Me.MnButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnButton3.Caption = New SharedLibrary.DualStrings("الطاولة")
        Me.MnButton3.Location = New System.Drawing.Point(8, 104)
        Me.MnButton3.Name = "MnButton3"
        Me.MnButton3.Size = New System.Drawing.Size(272, 23)
        Me.MnButton3.TabIndex = 0
        '
        'MnButton4
        '
        Me.MnButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnButton4.Caption = New SharedLibrary.DualStrings("عمليات الطاولة", "عمليات الطاولة")
        Me.MnButton4.Location = New System.Drawing.Point(8, 168)
        Me.MnButton4.Name = "MnButton4"
        Me.MnButton4.Size = New System.Drawing.Size(272, 23)
        Me.MnButton4.TabIndex = 0
        '
        'MnButton5
        '
        Me.MnButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnButton5.Caption = New SharedLibrary.DualStrings("معالجة عمليات الطاولة", "عمليات الطاولة")
        Me.MnButton5.Location = New System.Drawing.Point(8, 200)
        Me.MnButton5.Name = "MnButton5"
        Me.MnButton5.Size = New System.Drawing.Size(272, 23)
        Me.MnButton5.TabIndex = 1
        '
        'MnButton6
        '
        Me.MnButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnButton6.Caption = New SharedLibrary.DualStrings("نوع العمليات", "نوع العمليات")
        Me.MnButton6.Location = New System.Drawing.Point(8, 136)
        Me.MnButton6.Name = "MnButton6"
        Me.MnButton6.Size = New System.Drawing.Size(272, 23)
        Me.MnButton6.TabIndex = 0
        '
        'MnButton7
        '
        Me.MnButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MnButton7.Caption = New SharedLibrary.DualStrings("شيف", "Chief")
        Me.MnButton7.Location = New System.Drawing.Point(8, 232)
        Me.MnButton7.Name = "MnButton7"
        Me.MnButton7.Size = New System.Drawing.Size(272, 23)
        Me.MnButton7.TabIndex = 2
        '
        'MnuForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Caption = New SharedLibrary.DualStrings("Menu", "")
        Me.ClientSize = New System.Drawing.Size(284, 259)
        Me.Controls.Add(Me.MnButton5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MnButton1)
        Me.Controls.Add(Me.MnButton2)
        Me.Controls.Add(Me.MnButton3)
        Me.Controls.Add(Me.MnButton4)
        Me.Controls.Add(Me.MnButton6)
        Me.Controls.Add(Me.MnButton7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MnuForm"
        Me.ResumeLayout(False)

    End Sub

End Class
