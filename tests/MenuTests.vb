''' <summary>
''' Opens the main window, then the menu form inside it, and clicks each menu button in turn. After
''' each click it checks that a visible child of the expected form type is among the main window's
''' MDI children. The match uses Is on GetType, so a form whose type is a subclass would not count.
''' CloseAll ends the test.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub EachMenuButtonOpensItsFormInsideTheMainWindow()
        OnUi(Sub()
                 Dim lMain As Form = ZendeRio.Program.CreateMainWindow()
                 lMain.Show()
                 Dim lMenu As MnuForm = OpenForm(Of MnuForm)()
                 Assert.Same(lMain, lMenu.MdiParent)
                 Dim lButtons As New Dictionary(Of Button, Type) From {
                     {lMenu.Button1, GetType(RSTRestaurantTreeForm)}, {lMenu.MnButton1, GetType(RSTRestaurantForm)},
                     {lMenu.MnButton2, GetType(RSTSectionForm)}, {lMenu.MnButton3, GetType(RSTTableForm)},
                     {lMenu.MnButton4, GetType(RSTTableActionForm)}, {lMenu.MnButton5, GetType(RSTTableActionProccessForm)},
                     {lMenu.MnButton6, GetType(RSTTableActionTypeForm)}, {lMenu.MnButton7, GetType(RSTChiefForm)}}
                 For Each lPair In lButtons
                     lPair.Key.PerformClick()
                     Pump()
                     Dim lOpened As Form = lMain.MdiChildren.FirstOrDefault(Function(f) f.GetType() Is lPair.Value)
                     ' The message names the form type, so a failure points to its button.
                     Assert.True(lOpened IsNot Nothing, lPair.Value.Name & " did not open")
                     Assert.True(lOpened.Visible)
                 Next
                 CloseAll()
             End Sub)
    End Sub

End Class
