Imports SharedLibrary
Imports MNCommonLibrary

Partial Public Class RSTRestaurantTreeForm
    Inherits MNTreeForm

    'Form overrides dispose to clean up the component list.

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RSTRestaurantTreeForm))
        Me.imcIcons = New SharedLibrary.SLImageContainer(Me.components)
        Me.mnuNewSection = New MNCommonLibrary.MNMenuItem()
        Me.mnuNewTable = New MNCommonLibrary.MNMenuItem()
        Me.mnuActionTable = New MNCommonLibrary.MNMenuItem()
        Me.OKButton = New MNCommonLibrary.MNButton()
        Me.CloseButton1 = New MNCommonLibrary.MNActionButton()
        CType(Me.lvwMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvwMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        CType(Me.imcIcons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(8, 6)
        Me.btnSearch.Name = "btnSearch"
        '
        'btnUp
        '
        Me.btnUp.Location = New System.Drawing.Point(409, 2)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(50, 36)
        Me.btnUp.TabIndex = 7
        Me.btnUp.ToolTip.Tip = New SharedLibrary.DualStrings("الانتقال للأعلى", "Up")
        '
        'btnProperties
        '
        Me.btnProperties.Location = New System.Drawing.Point(203, 2)
        Me.btnProperties.Name = "btnProperties"
        Me.btnProperties.Size = New System.Drawing.Size(50, 36)
        Me.btnProperties.ToolTip.Tip = New SharedLibrary.DualStrings("بطاقة", "Card")
        '
        'btnNew
        '
        Me.btnNew.Caption = New SharedLibrary.DualStrings("مطعم", "Item")
        Me.btnNew.HSImage = HSResources.Images.icoRECard
        Me.btnNew.Location = New System.Drawing.Point(100, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(50, 36)
        Me.btnNew.TabIndex = 3
        Me.btnNew.ToolTip.Tip = New SharedLibrary.DualStrings("إضافة", "Add")
        '
        'btnList
        '
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(50, 36)
        Me.btnList.TabIndex = 1
        Me.btnList.ToolTip.Tip = New SharedLibrary.DualStrings("إظهار القائمة", "Show List")
        '
        'lvwMain
        '
        Me.lvwMain.Name = "lvwMain"
        '
        'tvwMain
        '
        Me.tvwMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwMain.Location = New System.Drawing.Point(0, 0)
        Me.tvwMain.Name = "tvwMain"
        Me.tvwMain.Size = New System.Drawing.Size(468, 366)
        '
        'mnuDelete
        '
        Me.mnuDelete.Enabled = True
        '
        'tbs3
        '
        Me.tbs3.Location = New System.Drawing.Point(459, 2)
        Me.tbs3.Name = "tbs3"
        '
        'tbMain
        '
        Me.tbMain.Name = "tbMain"
        Me.tbMain.Size = New System.Drawing.Size(468, 40)
        '
        'tbMain.Controls
        '
        Me.tbMain.Controls.SetChildIndex(Me.tbs4, 0)
        Me.tbMain.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.tbMain.Controls.SetChildIndex(Me.tbs3, 0)
        Me.tbMain.Controls.SetChildIndex(Me.tbs2, 0)
        Me.tbMain.Controls.SetChildIndex(Me.btnView, 0)
        Me.tbMain.Controls.SetChildIndex(Me.btnUp, 0)
        Me.tbMain.Controls.SetChildIndex(Me.btnProperties, 0)
        Me.tbMain.Controls.SetChildIndex(Me.btnNew, 0)
        Me.tbMain.Controls.SetChildIndex(Me.btnRefresh, 0)
        Me.tbMain.Controls.SetChildIndex(Me.btnList, 0)
        Me.tbMain.Controls.SetChildIndex(Me.tbs1, 0)
        Me.tbMain.Controls.SetChildIndex(Me.btnLevel, 0)
        '
        'sptMain
        '
        Me.sptMain.Name = "sptMain"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(50, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(50, 36)
        Me.btnRefresh.ToolTip.Tip = New SharedLibrary.DualStrings("تحديث", "Refresh")
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(306, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(50, 36)
        Me.btnDelete.ToolTip.Tip = New SharedLibrary.DualStrings("حذف", "Delete")
        '
        'pnlClient
        '
        Me.pnlClient.Name = "pnlClient"
        Me.pnlClient.Size = New System.Drawing.Size(468, 366)
        '
        'btnView
        '
        Me.btnView.Location = New System.Drawing.Point(356, 2)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(50, 36)
        Me.btnView.TabIndex = 8
        Me.btnView.ToolTip.Tip = New SharedLibrary.DualStrings("أنواع العرض", "Views")
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.CloseButton1)
        Me.pnlBottom.Controls.Add(Me.OKButton)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(468, 32)
        '
        'pnlBottom.Controls
        '
        Me.pnlBottom.Controls.SetChildIndex(Me.OKButton, 0)
        Me.pnlBottom.Controls.SetChildIndex(Me.CloseButton1, 0)
        Me.pnlBottom.Controls.SetChildIndex(Me.txtSearch, 0)
        Me.pnlBottom.Controls.SetChildIndex(Me.btnSearch, 0)
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(32, 8)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(426, 21)
        '
        'tbs1
        '
        Me.tbs1.Location = New System.Drawing.Point(253, 2)
        Me.tbs1.Name = "tbs1"
        '
        'tbs2
        '
        Me.tbs2.Location = New System.Drawing.Point(200, 2)
        Me.tbs2.Name = "tbs2"
        '
        'btnLevel
        '
        Me.btnLevel.Location = New System.Drawing.Point(150, 2)
        Me.btnLevel.Name = "btnLevel"
        Me.btnLevel.Size = New System.Drawing.Size(50, 36)
        Me.btnLevel.TabIndex = 0
        Me.btnLevel.ToolTip.Tip = New SharedLibrary.DualStrings("مستوى الشجرة", "Tree Level")
        '
        'tbs4
        '
        Me.tbs4.Location = New System.Drawing.Point(406, 2)
        Me.tbs4.Name = "tbs4"
        '
        'imcIcons
        '
        Me.imcIcons.GenerateImageLists = False
        Me.imcIcons.Items.Add(New SharedLibrary.SLImageContainer.Item(Nothing, HSResources.Images.coSSDERight, HSResources.Images.coSSDERight))
        '
        'mnuNewSection
        '
        Me.mnuNewSection.Enabled = False
        Me.mnuNewSection.Index = -1
        '
        'mnuNewTable
        '
        Me.mnuNewTable.Index = -1
        '
        'mnuActionTable
        '
        Me.mnuActionTable.Index = -1
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OKButton.Caption = New SharedLibrary.DualStrings("موافق", "OK")
        Me.OKButton.Location = New System.Drawing.Point(96, 6)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.TabIndex = 2
        '
        'CloseButton1
        '
        Me.CloseButton1.Action = SharedLibrary.SLActionButton.ActionType.CloseForm
        Me.CloseButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CloseButton1.Location = New System.Drawing.Point(8, 6)
        Me.CloseButton1.Name = "CloseButton1"
        Me.CloseButton1.TabIndex = 3
        '
        'RSTRestaurantTreeForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.CloseButton1
        Me.Caption = New SharedLibrary.DualStrings("شجرة المطاعم", "Restaurant Tree")
        Me.ClientSize = New System.Drawing.Size(468, 438)
        Me.HSIcon = HSResources.Images.icoSRBuilding
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RERealEstateTreeForm"
        CType(Me.lvwMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvwMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMain.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        CType(Me.imcIcons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseButton1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region
    Friend WithEvents imcIcons As SharedLibrary.SLImageContainer
    Protected Friend WithEvents mnuNewSection As MNMenuItem
    Friend WithEvents OKButton As MNCommonLibrary.MNButton
    Friend WithEvents CloseButton1 As MNCommonLibrary.MNActionButton
    Protected Friend WithEvents mnuActionTable As MNCommonLibrary.MNMenuItem
    Protected Friend WithEvents mnuNewTable As MNCommonLibrary.MNMenuItem
End Class
