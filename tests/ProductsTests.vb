' Products tab.
Public Class ProductsTests
    <Fact>
    Sub ChoosingAProductListsEverySystemThatUsesIt()
        Dim form = Ui.Open()
        Dim products = Ui.Find(Of ListBox)(form, "ListChooseProd")
        Dim grid = Ui.Find(Of DataGridView)(form, "DTgridChooseProd")
        products.SelectedIndex = 1 ' RL Wrap Strip: only the second product of RL-W-1002
        Assert.Equal("1", Ui.Find(Of TextBox)(form, "cnbofsys").Text)
        Assert.Equal("RL-W-1002", grid.Item(0, 0).Value)
        Assert.Equal("c:\renrilia\sys_4.pdf", grid.Item(7, 0).Value)
        products.SelectedIndex = 0 ' RL Intumescent Sealant: first in three systems, second in one
        Assert.Equal("4", Ui.Find(Of TextBox)(form, "cnbofsys").Text)
        Assert.Equal({"RL-F-1001", "RL-F-2001", "RL-W-1002", "RL-W-1004"}, Enumerable.Range(0, 4).Select(Function(r) CStr(grid.Item(0, r).Value)).OrderBy(Function(s) s))
        products.SelectedIndex = 3 ' RL Silicone Sealant: two guide systems and 300 floor joint systems
        Assert.Equal("302", Ui.Find(Of TextBox)(form, "cnbofsys").Text)
        Ui.Close(form)
    End Sub

    <Fact>
    Sub DescriptionMsdsAndDocumentIconOpenFiles()
        Dim form = Ui.Open()
        Ui.Find(Of ListBox)(form, "ListChooseProd").SelectedIndex = 2
        Ui.AssertOpensDocument(Sub() Ui.Press(form, "Button2"))
        Ui.AssertOpensDocument(Sub() Ui.Press(form, "Button7"))
        Ui.AssertOpensDocument(Sub() Ui.ClickCell(Ui.Find(Of DataGridView)(form, "DTgridChooseProd"), 8, 0))
        Ui.Close(form)
    End Sub
End Class
