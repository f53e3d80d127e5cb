Public Class ListTests

    <Fact>
    Public Sub SectionsNarrowToTheChosenRestaurant()
        Dim lFirst As Guid() = AddRestaurantSectionTable("NR1")
        Dim lSecond As Guid() = AddRestaurantSectionTable("NR2")
        OnUi(Sub()
                 Dim lForm As New RSTTableForm
                 lForm.Show()
                 Pump()
                 lForm.DataBinder.NewButton.PerformClick()
                 Dim lAll As Integer = lForm.RstSectionsAccordingRestaurantComboBox1.Items.Count
                 lForm.RstRestaurantLookup1.Text = "NR2"
                 Assert.Equal(lSecond(0), lForm.RstRestaurantLookup1.Value)
                 Dim lSections = lForm.RstSectionsAccordingRestaurantComboBox1.Items.OfType(Of SharedLibrary.SLListBoxBase.ValueItem)().ToList()
                 Assert.Equal(1, lSections.Count)
                 Assert.Equal(lSecond(1), lSections(0).Value)
                 lForm.RstRestaurantLookup1.Value = Nothing
                 lForm.RstRestaurantLookup1.ShowValue(Nothing)
                 Assert.Equal(lAll, lForm.RstSectionsAccordingRestaurantComboBox1.Items.Count)
                 lForm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAnAgentFillsMr()
        Dim lAccount As Guid = Guid.NewGuid()
        Execute("INSERT INTO dbo.Acc (ID, Code, NameA) VALUES (@p1, 'AG1', 'حساب')", lAccount)
        Execute("INSERT INTO acAgent (ID, Acc_ID, NameA) VALUES (@p1, @p2, 'أحمد')", Guid.NewGuid(), lAccount)
        Execute("INSERT INTO dbo.Acc (ID, Code, NameA) VALUES (@p1, 'NA1', 'ليس عميلا')", Guid.NewGuid())
        OnUi(Sub()
                 Dim lForm As New RSTTableActionForm
                 lForm.Show()
                 Pump()
                 Assert.Equal(0, lForm.AgentAccLookupBox.Rows.Select("Code = 'NA1'").Length)
                 lForm.AgentAccLookupBox.Text = "AG1"
                 Assert.Equal("أحمد", lForm.cboMr.Text)
                 lForm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub NewItemOnALookupSavesAndSelectsIt()
        OnUi(Sub()
                 Dim lForm As New RSTSectionForm
                 lForm.Show()
                 Pump()
                 Dim lTimer As New System.Windows.Forms.Timer With {.Interval = 100}
                 AddHandler lTimer.Tick, Sub()
                                             Dim lCard = OpenForm(Of RSTRestaurantForm)()
                                             If lCard Is Nothing OrElse Not lCard.Visible Then Return
                                             lTimer.Stop()
                                             lCard.txtCodeTextBox.Text = "NEW1"
                                             SharedLibrary.SLForm.FindAll(Of SharedLibrary.SLDataBinder)(lCard).First().SaveButton.PerformClick()
                                             lCard.Close()
                                         End Sub
                 lTimer.Start()
                 lForm.RstRestaurantLookup1.Text = "مطعم جديد"
                 lForm.RstRestaurantLookup1.SelectedIndex = lForm.RstRestaurantLookup1.Items.Count - 1
                 Dim lRow As DataRow = Query("SELECT ID, NameA FROM rstRestaurant WHERE Code = 'NEW1'").Rows(0)
                 Assert.Equal("مطعم جديد", lRow("namea"))
                 Assert.Equal(lRow("id"), lForm.RstRestaurantLookup1.Value)
                 lForm.Close()
             End Sub)
    End Sub

End Class
