''' <summary>
''' Base class MNForm and all controls come from the designer file.
''' </summary>
Public Class RSTChiefForm

#Region "Constructor"

    Public Sub New()
        MyBase.new()
        'This call is required by the Windows Form Designer.
		Me.InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
End Class
