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

        Public Sub New()
            PermissionsVerifier.Owner = Me
        End Sub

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

        Public Sub New()
            PermissionsVerifier.Owner = Me
        End Sub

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
