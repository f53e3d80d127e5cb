' Stand-in for the base forms and controls of the maker's SharedLibrary: bound text, time and
' colour boxes, list items and relations, image containers, picture boxes, action buttons and
' context menus. Look-only properties are kept and otherwise inert.
Imports System.ComponentModel

Namespace SharedLibrary

    Public Class SLForm
        Inherits Form
        Private gCaption As DualStrings

        ''' <summary>The window's text in the current language.</summary>
        Public Property Caption As DualStrings
            Get
                Return gCaption
            End Get
            Set(ByVal value As DualStrings)
                gCaption = value
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        ''' <summary>Every record navigator on the form loads its rows before the form's Load handlers run.</summary>
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            For Each lBinder As SLDataBinder In FindAll(Of SLDataBinder)(Me)
                If Not TypeOf lBinder Is SLGridBinder Then lBinder.EnsureLoaded()
            Next
            MyBase.OnLoad(e)
        End Sub

        Public Shared Function FindAll(Of T As Control)(ByVal pParent As Control) As List(Of T)
            Dim lFound As New List(Of T)
            For Each lChild As Control In pParent.Controls
                If TypeOf lChild Is T Then lFound.Add(CType(lChild, T))
                lFound.AddRange(FindAll(Of T)(lChild))
            Next
            Return lFound
        End Function
    End Class

    Public Class SLTextBox
        Inherits TextBox
        Implements SLIBoundControl

        Public Event ValueUpdated(ByVal sender As Object) Implements SLIBoundControl.ValueUpdated
        Private Shared ReadOnly gErrors As New ErrorProvider
        Public ReadOnly Property Binding As SLDataBindingBase Implements SLIBoundControl.Binding
        Public ReadOnly Property GridHosting As SLGridHosting Implements SLIBoundControl.GridHosting
        Protected gShowing As Boolean
        Public Property Caption As DualStrings
        Public Property CueBanner As DualStrings

        Public Sub New()
            Binding = New SLDataBindingBase(Me)
            GridHosting = New SLGridHosting(Me)
        End Sub

        Public Overridable Property Value As Object Implements SLIBoundControl.Value
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = DisplayText(value)
            End Set
        End Property

        Public Overridable Function DisplayText(ByVal pValue As Object) As String Implements SLIBoundControl.DisplayText
            If SLData.IsVoid(pValue) Then Return ""
            Return pValue.ToString()
        End Function

        Public Sub ShowValue(ByVal pValue As Object) Implements SLIBoundControl.ShowValue
            gShowing = True
            Try
                Value = pValue
            Finally
                gShowing = False
            End Try
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not gShowing Then RaiseEvent ValueUpdated(Me)
        End Sub

        Public Sub SetErrorText(ByVal pText As String)
            gErrors.SetError(Me, pText)
        End Sub
    End Class

    ''' <summary>A time box: Value is a DateTime, Text is its time (HH:mm).</summary>
    Public Class SLTimeBox
        Inherits SLTextBox

        Public Enum FormatEnum
            Normal
            HourAndMinuteOnly
            Hexadcimal
        End Enum

        Public Property TimeFormat As FormatEnum
        Private gValue As Object
        Private gSettingText As Boolean
        ''' <summary>The date a typed time lands on: the date of the last value given, kept while the text is retyped.</summary>
        Private gDay As DateTime?

        Public Overrides Property Value As Object
            Get
                Return gValue
            End Get
            Set(ByVal value As Object)
                If SLData.IsVoid(value) Then
                    gValue = Nothing
                ElseIf TypeOf value Is DateTime Then
                    gValue = CDate(value)
                Else
                    Dim lDate As DateTime
                    gValue = If(DateTime.TryParse(value.ToString(), lDate), CObj(lDate), Nothing)
                End If
                gDay = If(TypeOf gValue Is DateTime, CDate(gValue).Date, New DateTime?())
                gSettingText = True
                Try
                    Text = DisplayText(gValue)
                Finally
                    gSettingText = False
                End Try
            End Set
        End Property

        Public Overrides Function DisplayText(ByVal pValue As Object) As String
            If SLData.IsVoid(pValue) OrElse Not TypeOf pValue Is DateTime Then Return ""
            Return CDate(pValue).ToString("HH:mm")
        End Function

        ''' <summary>A typed time lands on the date of the value, or today's.</summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not gSettingText Then
                Dim lTime As DateTime
                If DateTime.TryParseExact(Text.Trim(), New String() {"H:mm", "HH:mm", "H:mm:ss", "HH:mm:ss"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, lTime) Then
                    gValue = gDay.GetValueOrDefault(DateTime.Today).Add(lTime.TimeOfDay)
                Else
                    gValue = Nothing
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub
    End Class

    Public Class SLColorComboBox
        Inherits ComboBox
        Public Enum Brightness
            Dark
            Light
        End Enum
        Public Property ColorBrightness As Brightness

        ''' <summary>The list holds the named colours, each shown by its name.</summary>
        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            DisplayMember = "Name"
            For Each lKnown As KnownColor In [Enum].GetValues(GetType(KnownColor))
                If Not Color.FromKnownColor(lKnown).IsSystemColor AndAlso lKnown <> KnownColor.Transparent Then Items.Add(Color.FromKnownColor(lKnown))
            Next
        End Sub

        ''' <summary>The chosen colour; a colour that is not in the list chooses none.</summary>
        Public Property Color As Color
            Get
                If TypeOf SelectedItem Is Color Then Return CType(SelectedItem, Color)
                Return Color.Empty
            End Get
            Set(ByVal value As Color)
                For i As Integer = 0 To Items.Count - 1
                    If TypeOf Items(i) Is Color AndAlso CType(Items(i), Color).ToArgb() = value.ToArgb() Then
                        SelectedIndex = i
                        Return
                    End If
                Next
                SelectedIndex = -1
            End Set
        End Property

        ''' <summary>Delete clears the choice.</summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Delete Then SelectedIndex = -1
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    Public Class SLListBoxBase
        Public Class ValueItem
            Public ReadOnly Value As Object
            Public ReadOnly Caption As DualStrings

            Public Sub New(ByVal pValue As Object, ByVal pCaption As DualStrings)
                Value = pValue
                Caption = pCaption
            End Sub

            Public Overrides Function ToString() As String
                Return Caption.ToString()
            End Function
        End Class
    End Class

    ''' <summary>A list whose value can narrow another list.</summary>
    Public Interface SLIDataRetrieverControl2
        ReadOnly Property MasterValue As Object
        Event ValueChanged(ByVal sender As Object)
    End Interface

    Public Class SLControlRelation
        Public Enum EmptyMasterValueActionEnum
            ShowNothing
            IgnoreRelation
        End Enum
        Public Property ForeignColumnName As String = ""
        Public Property EmptyMasterValueAction As EmptyMasterValueActionEnum
    End Class

    Public Class SLImageContainer
        Inherits Component
        Implements ISupportInitialize

        Public Class Item
            Public ReadOnly Image As Image

            Public Sub New(ByVal pImage As Image)
                Image = pImage
            End Sub

            Public Sub New(ByVal pKey As Object, ByVal pImage As Image, ByVal pSelectedImage As Image)
                Image = pImage
            End Sub
        End Class

        Public ReadOnly Items As New List(Of Item)
        Public Property GenerateImageLists As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal pContainer As IContainer)
            pContainer.Add(Me)
        End Sub

        ''' <summary>An image list of the items, in their order.</summary>
        Public Function GetImageList() As ImageList
            Dim lList As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit}
            For Each lItem As Item In Items
                lList.Images.Add(If(lItem.Image, New Bitmap(16, 16)))
            Next
            Return lList
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SLSimplePictureBox
        Inherits PictureBox

        Public Property HSImage As Image
            Get
                Return Image
            End Get
            Set(ByVal value As Image)
                Image = value
            End Set
        End Property
    End Class

    Public Class SLPictureBox
        Inherits SLSimplePictureBox
        Public Enum BoundColumnTypesEnum
            ImageID
            ImageObject
        End Enum
    End Class

    Public Class SLActionButton
        Public Enum ActionType
            None
            Close
            CloseForm
        End Enum
    End Class

    Public Class SLContextMenu
        Public Class MenuRequestedEventArgs
            Inherits EventArgs
            Public Menu As ContextMenu
        End Class
    End Class

End Namespace
