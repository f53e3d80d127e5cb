' Stand-in for the data binding of the maker's SharedLibrary: the binding of a control to a
' record navigator's columns, and the hosting of a control as a column of a grid.
Namespace SharedLibrary

    ''' <summary>A control that shows and edits one column of a navigator's current row.</summary>
    Public Interface SLIBoundControl
        ReadOnly Property Binding As SLDataBindingBase
        ReadOnly Property GridHosting As SLGridHosting
        Property Value As Object
        ''' <summary>Shows a value read from the database without counting as the user's change.</summary>
        Sub ShowValue(ByVal pValue As Object)
        ''' <summary>The text that a grid column shows for a value.</summary>
        Function DisplayText(ByVal pValue As Object) As String
        Event ValueUpdated(ByVal sender As Object)
    End Interface

    ''' <summary>A bound list: its grid column is named GridValueColumnName, shows the chosen item's text and offers the items' texts.</summary>
    Public Interface SLIListControl
        ReadOnly Property GridValueColumnName As String
        Function ItemTexts() As String()
    End Interface

    Public Class SLDataBindingBase
        <Flags()> Public Enum BindingAttributeEnum
            None = 0
            Required = 1
            Unique = 2
            Key = 4
            [ReadOnly] = 8
            NoUpdating = 16
            Formatted = 32
            FormattedAndSupressThousand = 64
            TextChangedProcessing = 128
            OnlyForSearchingInLookup = 256
        End Enum

        Public ReadOnly Owner As SLIBoundControl
        Private gDataBinder As SLDataBinder
        Public Property ReadColumnName As String = ""
        Public Property WriteColumnName As String = ""
        Public Property Attributes As BindingAttributeEnum
        Public Property DefaultValue As Object

        Public Sub New(ByVal pOwner As SLIBoundControl)
            Owner = pOwner
        End Sub

        Public Property DataBinder As SLDataBinder
            Get
                Return gDataBinder
            End Get
            Set(ByVal value As SLDataBinder)
                If gDataBinder IsNot Nothing Then gDataBinder.Bindings.Remove(Me)
                gDataBinder = value
                If value IsNot Nothing Then value.AddBinding(Me)
            End Set
        End Property

        Public Function HasAttribute(ByVal pAttribute As BindingAttributeEnum) As Boolean
            Return (Attributes And pAttribute) = pAttribute
        End Function
    End Class

    Public Class SLGridHosting
        Private ReadOnly gOwner As SLIBoundControl
        Private gHostGrid As SLDataGrid

        Public Sub New(ByVal pOwner As SLIBoundControl)
            gOwner = pOwner
        End Sub

        ''' <summary>The grid that shows this control as one of its columns.</summary>
        Public Property HostGrid As SLDataGrid
            Get
                Return gHostGrid
            End Get
            Set(ByVal value As SLDataGrid)
                gHostGrid = value
                If value IsNot Nothing Then value.HostedControls.Add(gOwner)
            End Set
        End Property
    End Class

End Namespace
