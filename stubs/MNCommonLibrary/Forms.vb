' Stand-in for the forms, record navigator and plain controls of the maker's MNCommonLibrary.
Imports System.ComponentModel
Imports SharedLibrary
Imports HSSecurity

Namespace MNCommonLibrary

    Public Class MNForm
        Inherits SLForm
        Public Property SecurityName As String = ""

        Public Property HSIcon As Image
    End Class

    ''' <summary>A card with its own record navigator docked at its foot.</summary>
    Public Class MNDataForm
        Inherits MNForm

        Protected Friend WithEvents gDataBinder As MNDataBinder

        Public Sub New()
            gDataBinder = New MNDataBinder With {.Name = "gDataBinder", .Dock = DockStyle.Bottom, .ShowActionButton = True}
            Controls.Add(gDataBinder)
        End Sub

        Public ReadOnly Property DataBinder As MNDataBinder
            Get
                Return gDataBinder
            End Get
        End Property

        Public ReadOnly Property SecurityDataBinder As MNDataBinder
            Get
                Return gDataBinder
            End Get
        End Property

        Protected Overridable Sub EnableEventHandlersOnMasterDataBinder(ByVal pEnable As Boolean)
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            EnableEventHandlersOnMasterDataBinder(True)
            MyBase.OnLoad(e)
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            EnableEventHandlersOnMasterDataBinder(False)
            MyBase.OnFormClosed(e)
        End Sub
    End Class

    Public Class MNDataBinder
        Inherits SLDataBinder

        Public ReadOnly Property PermissionsVerifier As New SeDataBinderPermissionsVerifier
        Public Property SecurityLevelColumnName As DualColumns
        Public ReadOnly Property SecurityLevelPermissions As New List(Of SePermissionsVerifier.PermissionListItem)
        Public Property SecurityLevelTableName As String = ""
        Public ReadOnly SecurityLevelButton As Button = New Button With {.Text = SLLocalization.SwitchStrings("المستوى", "Level"), .AutoSize = True, .Visible = False}
        Public ReadOnly AttachmentButton As Button = New Button With {.Text = SLLocalization.SwitchStrings("المرفقات", "Attachments"), .AutoSize = True, .Visible = False}

        Public Sub New()
            ButtonPanel.Controls.Add(SecurityLevelButton)
            ButtonPanel.Controls.Add(AttachmentButton)
            AddHandler SecurityLevelButton.Click, AddressOf ChooseSecurityLevel
            AddHandler AttachmentButton.Click, AddressOf ShowAttachments
        End Sub

        ''' <summary>Asks for a level of seSecurityLevel; it is kept in the current row and written with it.</summary>
        Private Sub ChooseSecurityLevel()
            Dim lRow As DataRow = CurrentRow
            If lRow Is Nothing OrElse SecurityLevelColumnName Is Nothing Then Return
            Using lForm As New Form With {.Name = "SecurityLevelForm", .Text = SecurityLevelButton.Text, .ClientSize = New Size(240, 56), .StartPosition = FormStartPosition.CenterParent}
                Dim lLevels As New ComboBox With {.Name = "LevelComboBox", .Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "Name", .ValueMember = "Level",
                    .DataSource = SLDb.Fill("SELECT Level, Name FROM seSecurityLevel ORDER BY Level").Tables(0)}
                lForm.Controls.Add(lLevels)
                lForm.Controls.Add(New Button With {.Name = "OKButton", .Text = SLLocalization.SwitchStrings("موافق", "OK"), .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK})
                AddHandler lForm.Shown, Sub() If Not IsDBNull(lRow(SecurityLevelColumnName.Arabic)) Then lLevels.SelectedValue = lRow(SecurityLevelColumnName.Arabic)
                If lForm.ShowDialog(FindForm()) = DialogResult.OK AndAlso lLevels.SelectedValue IsNot Nothing Then lRow(SecurityLevelColumnName.Arabic) = lLevels.SelectedValue
            End Using
        End Sub

        Protected Overrides Function WriteValues(ByVal pIsNew As Boolean) As Dictionary(Of String, Object)
            Dim lValues As Dictionary(Of String, Object) = MyBase.WriteValues(pIsNew)
            If SecurityLevelColumnName IsNot Nothing Then lValues(SecurityLevelColumnName.English) = CurrentRow(SecurityLevelColumnName.Arabic)
            Return lValues
        End Function

        ''' <summary>Lists the current row's files in seAttachment; Add stores a chosen file with them.</summary>
        Private Sub ShowAttachments()
            If CurrentRow Is Nothing OrElse IsNewRow Then Return
            Using lForm As New AttachmentForm(UniqueTableName, SLData.nzGUID(CurrentRowID))
                lForm.ShowDialog(FindForm())
            End Using
        End Sub

        Public Property ShowSecurityLevelButton As Boolean
            Get
                Return SecurityLevelButton.Visible
            End Get
            Set(ByVal value As Boolean)
                SecurityLevelButton.Visible = value
            End Set
        End Property

        Public Property ShowAttachmentButton As Boolean
            Get
                Return AttachmentButton.Visible
            End Get
            Set(ByVal value As Boolean)
                AttachmentButton.Visible = value
            End Set
        End Property
    End Class

    ''' <summary>The files attached to one row of a table.</summary>
    Public Class AttachmentForm
        Inherits Form
        Private ReadOnly gTableName As String
        Private ReadOnly gRowID As Guid
        Public ReadOnly FileList As New ListBox With {.Name = "FileList", .Dock = DockStyle.Fill}
        Public ReadOnly AddButton As New Button With {.Name = "AddButton", .Text = SLLocalization.SwitchStrings("إضافة", "Add"), .Dock = DockStyle.Bottom}

        Public Sub New(ByVal pTableName As String, ByVal pRowID As Guid)
            gTableName = pTableName
            gRowID = pRowID
            Name = "AttachmentForm"
            Text = SLLocalization.SwitchStrings("المرفقات", "Attachments")
            ClientSize = New Size(300, 240)
            StartPosition = FormStartPosition.CenterParent
            Controls.Add(FileList)
            Controls.Add(AddButton)
            AddHandler AddButton.Click, Sub()
                                            Using lDialog As New OpenFileDialog
                                                If lDialog.ShowDialog(Me) = DialogResult.OK Then AddFile(lDialog.FileName)
                                            End Using
                                        End Sub
            LoadFiles()
        End Sub

        Public Sub AddFile(ByVal pPath As String)
            SLDb.Execute("INSERT INTO seAttachment (ID, TableName, Row_ID, FileName, Content) VALUES (?, ?, ?, ?, ?)",
                         Guid.NewGuid(), gTableName, gRowID, IO.Path.GetFileName(pPath), IO.File.ReadAllBytes(pPath))
            LoadFiles()
        End Sub

        Private Sub LoadFiles()
            FileList.Items.Clear()
            For Each lRow As DataRow In SLDb.Fill("SELECT FileName FROM seAttachment WHERE TableName = ? AND Row_ID = ? ORDER BY FileName", gTableName, gRowID).Tables(0).Rows
                FileList.Items.Add(lRow(0))
            Next
        End Sub
    End Class

    Public Class MNTextBox
        Inherits SLTextBox
    End Class

    Public Class MNTimeBox
        Inherits SLTimeBox
    End Class

    ''' <summary>A date box: Value is the typed date (with its time where SupportsTime).</summary>
    Public Class MNDateBox
        Inherits SLTextBox
        Public Property DateFormat As DateFormatEnum
        Public Property SupportsTime As Boolean

        Private ReadOnly Property Pattern As String
            Get
                Return If(SupportsTime, "dd/MM/yyyy HH:mm", "dd/MM/yyyy")
            End Get
        End Property

        Public Overrides Property Value As Object
            Get
                Dim lDate As DateTime
                If DateTime.TryParseExact(Text.Trim(), New String() {Pattern, "dd/MM/yyyy", "d/M/yyyy", "yyyy-MM-dd"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, lDate) Then Return lDate
                Return Nothing
            End Get
            Set(ByVal value As Object)
                Text = DisplayText(value)
            End Set
        End Property

        Public Overrides Function DisplayText(ByVal pValue As Object) As String
            If SLData.IsVoid(pValue) OrElse Not TypeOf pValue Is DateTime Then Return If(TypeOf pValue Is String, CStr(pValue), "")
            Return CDate(pValue).ToString(Pattern, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class MNNumberBox
        Inherits SLTextBox
        Public Property NumberFormat As NumberFormatEnum
        Public Property NumberType As NumberTypeEnum
        Public Property CustomNumberFormat As String = ""
        Public Property ShowUpDown As Boolean

        Public Overrides Property Value As Object
            Get
                Dim lNumber As Decimal
                If Decimal.TryParse(Text.Trim(), lNumber) Then Return lNumber
                Return Nothing
            End Get
            Set(ByVal value As Object)
                Text = DisplayText(value)
            End Set
        End Property

        Public Overrides Function DisplayText(ByVal pValue As Object) As String
            Dim lNumber As Decimal
            If SLData.IsVoid(pValue) OrElse Not Decimal.TryParse(pValue.ToString(), lNumber) Then Return ""
            Return lNumber.ToString(If(String.IsNullOrEmpty(CustomNumberFormat), "0.##", CustomNumberFormat))
        End Function
    End Class

    Public Class MNControlLabel
        Inherits Label
        Private gCaption As DualStrings
        Public Property Control As Control
        Public Property KeywordCategories As SLKeywords.KeywordCategories

        Public Property Caption As DualStrings
            Get
                Return gCaption
            End Get
            Set(ByVal value As DualStrings)
                gCaption = value
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

    Public Class MNGroupBox
        Inherits GroupBox
        Private gCaption As DualStrings

        Public Property Caption As DualStrings
            Get
                Return gCaption
            End Get
            Set(ByVal value As DualStrings)
                gCaption = value
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

    Public Class MNButton
        Inherits Button
        Private gCaption As DualStrings
        Public ReadOnly Property ToolTip As New SLToolTip
        Public ReadOnly Property PermissionsVerifier As New SePermissionsVerifier
        Public ReadOnly Property VisualStyle As New SLVisualStyle

        Public Property Caption As DualStrings
            Get
                Return gCaption
            End Get
            Set(ByVal value As DualStrings)
                gCaption = value
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        Public Property HSImage As Image
            Get
                Return Image
            End Get
            Set(ByVal value As Image)
                Image = value
            End Set
        End Property
    End Class

    ''' <summary>A button that closes its form.</summary>
    Public Class MNActionButton
        Inherits MNButton
        Implements ISupportInitialize
        Public Property Action As SLActionButton.ActionType

        Public Sub New()
            Caption = New DualStrings("إغلاق", "Close")
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If Action <> SLActionButton.ActionType.None AndAlso FindForm() IsNot Nothing Then FindForm().Close()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class MNMenuItem
        Inherits MenuItem
        Private gCaption As DualStrings
        Public ReadOnly Property PermissionsVerifier As New SePermissionsVerifier
        Public Property HSImage As Image

        Public Property Caption As DualStrings
            Get
                Return gCaption
            End Get
            Set(ByVal value As DualStrings)
                gCaption = value
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

    Public Class MNContextMenu
        Inherits ContextMenu

        Public Sub New()
        End Sub

        Public Sub New(ByVal pContainer As IContainer)
            pContainer.Add(Me)
        End Sub
    End Class

    Public Class MNImageContainer
        Inherits SLImageContainer

        Public Sub New(ByVal pContainer As IContainer)
            MyBase.New(pContainer)
        End Sub
    End Class

    Public Class MNDataGrid
        Inherits SLDataGrid
    End Class

    Public Class MNPictureBox
        Inherits SLPictureBox
        Public ReadOnly Property Binding As New SLDataBindingBase(Nothing)
        Public Property HSNullImage As Image
        Public Property BoundColumnType As SLPictureBox.BoundColumnTypesEnum
        Public ReadOnly Property ImageTable As New DataTable
    End Class

    Public Enum AutoTextKeyEnum
        None
        Entity
    End Enum

    Public Class ContextInfo
        Public ReadOnly Text As String

        Public Sub New(ByVal pText As String)
            Text = pText
        End Sub
    End Class

    Public Class MNCommon
        Public Class MNGetAssetPermissionNameEventArg
            Inherits EventArgs
            Public PermissionName As String
        End Class
    End Class

End Namespace
