''' <summary>
''' Checks the first tab's state at opening and the confirmation asked before the window closes. The
''' sample data gives 5 applications, 10 systems with RL-C-4001 first and its path in column 8, and
''' 6 products. Ui.Answering clicks No on each message box that comes up, and the title it returns
''' proves the box was titled Attention. The window must stay shown after every such No, and only
''' Ui.Close, which answers Yes, disposes it. Each button's name goes into both sides of the
''' assertion, so a failure message names the button.
''' </summary>
Public Class StartTests
    <Fact>
    Sub FirstTabListsTheSampleData()
        Dim form = Ui.Open()
        Dim applications = Ui.Find(Of ComboBox)(form, "cmBPenetrating")
        Assert.Equal(5, applications.Items.Count)
        Assert.Equal("Cable Bundle", applications.GetItemText(applications.Items(0)))
        Dim grid = Ui.Find(Of DataGridView)(form, "DtgridSys")
        Assert.Equal("10", Ui.Find(Of TextBox)(form, "NbOfSys").Text)
        Assert.Equal("RL-C-4001", grid.Item(0, 0).Value)
        Assert.Equal("c:\renrilia\sys_10.pdf", grid.Item(8, 0).Value)
        Dim products = Ui.Find(Of ListBox)(form, "ListProd")
        Assert.Equal(6, products.Items.Count)
        Assert.Equal("2 RL Intumescent Sealant", products.Items(0))
        Ui.Close(form)
    End Sub

    <Fact>
    Sub ClosingAsksFirstAndNoKeepsTheWindow()
        Dim form = Ui.Open()
        Dim seen = Ui.Answering(DialogResult.No, AddressOf form.Close)
        Assert.Equal("Attention", seen)
        Assert.True(form.Visible)
        Ui.Close(form)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Sub EveryCloseButtonAsksFirst()
        Dim form = Ui.Open()
        For Each name In {"Button1", "Button6", "Button8", "Button9"}
            Assert.Equal(name & " Attention", name & " " & Ui.Answering(DialogResult.No, Sub() Ui.Press(form, name)))
            Assert.True(form.Visible)
        Next
        Ui.Close(form)
    End Sub
End Class
