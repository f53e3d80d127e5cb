' Stand-in for the common helpers of the maker's SharedLibrary: dual (Arabic, English) strings,
' localisation, value tests, message boxes, menus, the main window and the type-edit form contract.
Namespace SharedLibrary

    Public Class DualStrings
        Public Arabic As String
        Public English As String

        Public Sub New(ByVal pArabic As String)
            Me.New(pArabic, pArabic)
        End Sub

        Public Sub New(ByVal pArabic As String, ByVal pEnglish As String)
            Arabic = pArabic
            English = pEnglish
        End Sub

        Public Overrides Function ToString() As String
            Return SLLocalization.SwitchStrings(Arabic, English)
        End Function
    End Class

    Public Class DualColumns
        Inherits DualStrings

        Public Sub New(ByVal pArabic As String, ByVal pEnglish As String)
            MyBase.New(pArabic, pEnglish)
        End Sub
    End Class

    Public Class SLLocalization
        Public Shared IsEnglish As Boolean = False

        Public Shared Function SwitchStrings(ByVal pArabic As String, ByVal pEnglish As String) As String
            If IsEnglish AndAlso Not String.IsNullOrEmpty(pEnglish) Then Return pEnglish
            If String.IsNullOrEmpty(pArabic) Then Return pEnglish
            Return pArabic
        End Function
    End Class

    Public Class SLDesign
        Public Shared ReadOnly Property IsDesignTime As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    Public Class SLData
        ''' <summary>Nothing, DBNull, an empty or blank string, an empty Guid and an unset date are void.</summary>
        Public Shared Function IsVoid(ByVal pValue As Object) As Boolean
            If pValue Is Nothing OrElse IsDBNull(pValue) Then Return True
            If TypeOf pValue Is String Then Return CStr(pValue).Trim().Length = 0
            If TypeOf pValue Is Guid Then Return CType(pValue, Guid) = Guid.Empty
            If TypeOf pValue Is DateTime Then Return CDate(pValue) = DateTime.MinValue
            Return False
        End Function

        Public Shared Function nzInteger(ByVal pValue As Object) As Integer
            If IsVoid(pValue) Then Return 0
            Return CInt(pValue)
        End Function

        Public Shared Function nzGUID(ByVal pValue As Object) As Guid
            If IsVoid(pValue) Then Return Guid.Empty
            If TypeOf pValue Is Guid Then Return CType(pValue, Guid)
            Return New Guid(pValue.ToString())
        End Function
    End Class

    Public Class SLCommon
        Public Enum VisualStyleEnum
            VS2003
            VS2005
            Office2007
        End Enum

        ''' <summary>Shows the text in a dialog and answers the button pressed.</summary>
        Public Shared Function SLMsgBox(ByVal pText As DualStrings, ByVal pStyle As MsgBoxStyle) As MsgBoxResult
            Using lForm As New SLMessageForm(pText.ToString(), (pStyle And MsgBoxStyle.YesNo) = MsgBoxStyle.YesNo)
                Return If(lForm.ShowDialog() = DialogResult.Yes, MsgBoxResult.Yes, If((pStyle And MsgBoxStyle.YesNo) = MsgBoxStyle.YesNo, MsgBoxResult.No, MsgBoxResult.Ok))
            End Using
        End Function
    End Class

    ''' <summary>The message dialog of SLMsgBox: the text in MessageLabel, OK or Yes and No.</summary>
    Public Class SLMessageForm
        Inherits Form
        Public ReadOnly MessageLabel As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New(ByVal pText As String, ByVal pYesNo As Boolean)
            Name = "SLMessageForm"
            Text = Application.ProductName
            ClientSize = New Size(360, 120)
            StartPosition = FormStartPosition.CenterScreen
            MessageLabel.Text = pText
            Dim lButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            If pYesNo Then
                lButtons.Controls.Add(New Button With {.Name = "YesButton", .Text = SLLocalization.SwitchStrings("نعم", "Yes"), .DialogResult = DialogResult.Yes})
                lButtons.Controls.Add(New Button With {.Name = "NoButton", .Text = SLLocalization.SwitchStrings("لا", "No"), .DialogResult = DialogResult.No})
            Else
                lButtons.Controls.Add(New Button With {.Name = "OKButton", .Text = SLLocalization.SwitchStrings("موافق", "OK"), .DialogResult = DialogResult.OK})
            End If
            Controls.Add(MessageLabel)
            Controls.Add(lButtons)
        End Sub
    End Class

    Public Class SLMenu
        Public Shared Sub SetChildMenuItemsVisible(ByVal pMenu As Menu, ByVal pVisible As Boolean)
            For Each lItem As MenuItem In pMenu.MenuItems
                lItem.Visible = pVisible
            Next
        End Sub
    End Class

    Public Class SLApplication
        ''' <summary>The MDI container the program's forms open in.</summary>
        Public Shared MainForm As Form
    End Class

    Public Class SLGlobalEventRaiser
        Public Shared Event GlobalEvent(ByVal pArg As Object)

        Public Shared Sub RaiseGlobalEvent(ByVal pArg As Object)
            RaiseEvent GlobalEvent(pArg)
        End Sub
    End Class

    ''' <summary>A card that a lookup or combo box opens to add a new item.</summary>
    Public Interface SLITypeEditForm
        ReadOnly Property AddActionButtons As Boolean
        ReadOnly Property MasterDataBinder As SLDataBinder
        ReadOnly Property NameTextBox As SLTextBox
    End Interface

    Public Class SLSpecializeHelper
        Public Enum ActionEnum
            None
            AddNew
            Edit
        End Enum
    End Class

    Public Class SLKeywords
        Public Enum KeywordCategories
            None
            Color
            [To]
        End Enum
    End Class

    Public Enum NumberTypeEnum
        DecimalNumber
        IntegerNumber
        PositiveInteger
    End Enum

    Public Enum NumberFormatEnum
        [Default]
        [Integer]
        IntegerFormat
        CustomNumberFormat
    End Enum

    Public Enum DateFormatEnum
        ShortDate
        LongDateShortTime
        ddMMyyyHHmm
    End Enum

    Public Class SLToolTip
        Public Property Tip As DualStrings
    End Class

    Public Class SLVisualStyle
        Public Property Style As SLCommon.VisualStyleEnum
        Public Property UseApplicationStyle As Boolean = True
    End Class

End Namespace
