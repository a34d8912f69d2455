' System Selection Guide tab.
Public Class GuideTests
    <Fact>
    Sub DrillDownNarrowsTheSystemsAtEachLevel()
        Dim form = Ui.Open()
        Dim count = Ui.Find(Of TextBox)(form, "NbOfSys")
        Dim products = Ui.Find(Of ListBox)(form, "ListProd")
        ' The counts asserted after each pick run 6, 4, 3, 2 and 1, so each level narrows what the
        ' level above left. Every pick sets SelectedIndex, which raises the combo's change event
        ' just as a user's choice does.
        Ui.Find(Of ComboBox)(form, "cmBPenetrating").SelectedIndex = 3 ' Metallic Pipe
        Assert.True(Ui.Find(Of ComboBox)(form, "CmbType").Visible)
        Assert.Equal("Select Type:", Ui.Find(Of Label)(form, "typelbl").Text)
        Assert.Equal("6", count.Text)
        ' Each product shows a leading number. It is the same number its prod_ and msds_ files
        ' carry in SubmittalTests: 2 for RL Intumescent Sealant, 6 for RL Firestop Mortar.
        Assert.Equal({"2 RL Intumescent Sealant", "5 RL Silicone Sealant", "6 RL Firestop Mortar", "3 RL Wrap Strip"}, products.Items.Cast(Of String)())
        Ui.Find(Of ComboBox)(form, "CmbType").SelectedIndex = 1 ' Wall
        Assert.True(Ui.Find(Of ComboBox)(form, "CmbSubType").Visible)
        Assert.Equal("Select a fire rated assembly:", Ui.Find(Of Label)(form, "subtypelbl").Text)
        Assert.Equal("4", count.Text)
        Ui.Find(Of ComboBox)(form, "CmbSubType").SelectedIndex = 1 ' Gypsum board
        Assert.True(Ui.Find(Of ComboBox)(form, "CmbLevel4").Visible)
        Assert.Equal("Select an assembly type:", Ui.Find(Of Label)(form, "Level4lbl").Text)
        Assert.Equal("3", count.Text)
        Ui.Find(Of ComboBox)(form, "CmbLevel4").SelectedIndex = 1 ' Uninsulated
        Assert.True(Ui.Find(Of ComboBox)(form, "Cmblevel5").Visible)
        Assert.Equal("Select the minimum fire rating:", Ui.Find(Of Label)(form, "level5Lbl").Text)
        Assert.Equal("2", count.Text)
        Ui.Find(Of ComboBox)(form, "Cmblevel5").SelectedIndex = 1 ' 2 Hours
        ' Only one choice is left below this level, so the sixth combo stays hidden and the count
        ' already reaches 1.
        Assert.False(Ui.Find(Of ComboBox)(form, "CmbLevel6").Visible) ' a single choice
        Assert.Equal("1", count.Text)
        ' DataGridView.Item takes the column first, so (0, 0) is the system code in the first row.
        Assert.Equal("RL-W-1004", Ui.Find(Of DataGridView)(form, "DtgridSys").Item(0, 0).Value)
        Assert.Equal({"2 RL Intumescent Sealant"}, products.Items.Cast(Of String)())
        Ui.Close(form)
    End Sub

    <Fact>
    Sub ChangingALevelHidesTheLevelsBelowIt()
        Dim form = Ui.Open()
        Ui.Find(Of ComboBox)(form, "cmBPenetrating").SelectedIndex = 3 ' Metallic Pipe
        Ui.Find(Of ComboBox)(form, "CmbType").SelectedIndex = 1 ' Wall
        Ui.Find(Of ComboBox)(form, "CmbSubType").SelectedIndex = 1 ' Gypsum board
        Dim level4 = Ui.Find(Of ComboBox)(form, "CmbLevel4")
        level4.SelectedIndex = 1 ' Uninsulated
        ' Index 1 is set first and then 0. This makes the second assignment a real change whatever
        ' index the combo started at, so its change event fires.
        Ui.Find(Of ComboBox)(form, "Cmblevel5").SelectedIndex = 1
        Ui.Find(Of ComboBox)(form, "Cmblevel5").SelectedIndex = 0 ' 1 Hour: two choices below
        Assert.True(Ui.Find(Of ComboBox)(form, "CmbLevel6").Visible)
        Ui.Find(Of ComboBox)(form, "CmbLevel6").SelectedIndex = 1
        Assert.True(Ui.Find(Of ComboBox)(form, "CmbLevel7").Visible)
        ' A change at the fourth level must hide both of the open levels below it, not just the
        ' next one.
        level4.SelectedIndex = 0 ' Insulated
        Assert.False(Ui.Find(Of ComboBox)(form, "CmbLevel6").Visible)
        Assert.False(Ui.Find(Of ComboBox)(form, "CmbLevel7").Visible)
        Ui.Close(form)
    End Sub

    <Fact>
    Sub ProductsOnlySecondInTheirSystemsAreListed()
        Dim form = Ui.Open()
        Dim applications = Ui.Find(Of ComboBox)(form, "cmBPenetrating")
        ' Another index is selected first so that the move to 0 is a change and the list is
        ' rebuilt, even if Cable Bundle was already selected.
        applications.SelectedIndex = 1
        applications.SelectedIndex = 0 ' Cable Bundle: RL-C-4001 has only a second product
        ' Only the second product of RL-C-4001 appears here. A product is therefore listed whether
        ' it stands first or second in its system.
        Assert.Equal({"7 RL Spray Coating"}, Ui.Find(Of ListBox)(form, "ListProd").Items.Cast(Of String)())
        Ui.Close(form)
    End Sub

    <Fact>
    Sub ALevelWithOneChoiceStaysHidden()
        Dim form = Ui.Open()
        Ui.Find(Of ComboBox)(form, "cmBPenetrating").SelectedIndex = 1 ' Construction Joint: one type
        ' The count drops straight to 1 without the type combo ever showing.
        Assert.False(Ui.Find(Of ComboBox)(form, "CmbType").Visible)
        Assert.Equal("1", Ui.Find(Of TextBox)(form, "NbOfSys").Text)
        Ui.Close(form)
    End Sub

    <Fact>
    Sub DocumentIconOpensTheRowsDocumentButNotTheSoonRows()
        Dim form = Ui.Open()
        Dim grid = Ui.Find(Of DataGridView)(form, "DtgridSys")
        ' At opening the first row is RL-C-4001. Column 9 is its document icon, beside the path
        ' that column 8 holds.
        Ui.AssertOpensDocument(Sub() Ui.ClickCell(grid, 9, 0))
        Ui.Find(Of ComboBox)(form, "cmBPenetrating").SelectedIndex = 2 ' Duct: no system yet
        Assert.True(Ui.Find(Of ComboBox)(form, "CmbType").Visible)
        ' Duct has no system yet, so the grid shows a placeholder row reading Soon and the count
        ' reads 0.
        Assert.Equal("Soon", grid.Item(0, 0).Value)
        Assert.Equal("0", Ui.Find(Of TextBox)(form, "NbOfSys").Text)
        ' The placeholder's icon must start nothing. AssertOpensDocument is not used here, so any
        ' exception this click throws fails the test.
        Ui.ClickCell(grid, 9, 0)
        Ui.Close(form)
    End Sub

    <Fact>
    Sub ShowAllListsEverythingAgainAndAPickNarrowsAgain()
        Dim form = Ui.Open()
        Dim applications = Ui.Find(Of ComboBox)(form, "cmBPenetrating")
        Dim count = Ui.Find(Of TextBox)(form, "NbOfSys")
        applications.SelectedIndex = 3
        Assert.Equal("6", count.Text)
        ' Show all brings back all 10 systems and all 6 products. A later pick then narrows from
        ' that full list again, down to 2 for Plastic Pipe.
        Ui.Press(form, "shAllBtn")
        Assert.Equal("10", count.Text)
        Assert.Equal(6, Ui.Find(Of ListBox)(form, "ListProd").Items.Count)
        applications.SelectedIndex = 4 ' Plastic Pipe
        Assert.Equal("2", count.Text)
        Ui.Close(form)
    End Sub

    <Fact>
    Sub ProductButtonsOpenThePickedProductsFiles()
        Dim form = Ui.Open()
        ' Index 5 is the last of the six products listed at opening.
        Ui.Find(Of ListBox)(form, "ListProd").SelectedIndex = 5 ' 3 RL Wrap Strip
        ' Button3 and Button4 each start a file for the product picked in ListProd.
        Ui.AssertOpensDocument(Sub() Ui.Press(form, "Button3"))
        Ui.AssertOpensDocument(Sub() Ui.Press(form, "Button4"))
        Ui.Close(form)
    End Sub
End Class
