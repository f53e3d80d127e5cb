' Holds a menu of buttons, each of which builds a new restaurant-related form and passes it to
' ShowForm. ShowForm picks how the form is displayed based on whether a modal form is active. A
' docking manager bound to this menu is created once in the constructor.
Imports MNCommonLibrary

Public Class MnuForm
    ''' <summary>
    ''' Created in the constructor with the Office2007 visual style and attached to this form.
    ''' </summary>
    Private gDockingManager As CSLibrary.Magic.Docking.DockingManager

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        gDockingManager = New CSLibrary.Magic.Docking.DockingManager(Me, CSLibrary.Magic.Common.VisualStyle.Office2007)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ShowRestaurantTree()
    End Sub


    Private Sub MnButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnButton1.Click
        ShowForm(New RSTRestaurantForm)
    End Sub

    Private Sub MnButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnButton2.Click
        ShowForm(New RSTSectionForm)

    End Sub

    Private Sub MnButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnButton3.Click
        ShowForm(New RSTTableForm)
    End Sub

    ''' <summary>
    ''' Public, so other code can open the tree form without going through the button.
    ''' </summary>
    Public Sub ShowRestaurantTree()
        ShowForm(New RSTRestaurantTreeForm)
    End Sub

    ''' <summary>
    ''' If the active form is modal, a modeless child could not be used until it closes, so the new
    ''' form runs as a dialog instead. Otherwise it becomes a child of this menu's own MdiParent,
    ''' and shows top-level when that is Nothing.
    ''' </summary>
    Private Sub ShowForm(ByVal pForm As Form)
        If Form.ActiveForm IsNot Nothing AndAlso Form.ActiveForm.Modal Then
            pForm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            pForm.Dispose()
        Else
            pForm.MdiParent = MdiParent
            pForm.Show()
        End If
    End Sub

    Private Sub MnButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnButton4.Click
        ShowForm(New RSTTableActionForm)
    End Sub

    Private Sub MnButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnButton5.Click
        ShowForm(New RSTTableActionProccessForm)
    End Sub

    Private Sub MnButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnButton6.Click
        ShowForm(New RSTTableActionTypeForm)
    End Sub

    Private Sub MnButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnButton7.Click
        ShowForm(New RSTChiefForm)
    End Sub

End Class
