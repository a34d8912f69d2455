Imports iTextSharp.text.pdf

' Submittals tab.
Public Class SubmittalTests
    ''' <summary>
    ''' Each item goes through CStr so a list can be compared with a string array. CheckedListBox
    ''' derives from ListBox, so this helper serves both kinds of list.
    ''' </summary>
    Private Shared Function Items(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray()
    End Function

    ' Checks an item as a click does; the lists follow once the form has handled its messages.
    Private Shared Sub Check(ByVal list As CheckedListBox, ByVal item As String, ByVal value As Boolean)
        ' IndexOf gives -1 for text that is not in the list, and SetItemChecked then throws
        ' ArgumentOutOfRangeException, so a misspelled item fails the test at once.
        list.SetItemChecked(list.Items.IndexOf(item), value)
        Application.DoEvents()
    End Sub

    Private Shared Function OpenOnPenetrations() As Form1
        Dim form = Ui.Open()
        ' Index 1 is Through Penetrations. Index 0, Joints, has only Floor Joints below it.
        Ui.Find(Of ListBox)(form, "ListPenetrating").SelectedIndex = 1 ' Through Penetrations
        Return form
    End Function

    <Fact>
    Sub ChoosingACategoryListsItsSubCategories()
        Dim form = OpenOnPenetrations()
        Assert.Equal({"Cables", "Metallic Pipes", "Plastic Pipes"}, Items(Ui.Find(Of CheckedListBox)(form, "CheckSub")))
        Ui.Find(Of ListBox)(form, "ListPenetrating").SelectedIndex = 0 ' Joints
        Assert.Equal({"Floor Joints"}, Items(Ui.Find(Of CheckedListBox)(form, "CheckSub")))
        Ui.Close(form)
    End Sub

    <Fact>
    Sub CheckedSubCategoriesListTheirSystems()
        Dim form = OpenOnPenetrations()
        Dim subs = Ui.Find(Of CheckedListBox)(form, "CheckSub")
        Dim systems = Ui.Find(Of CheckedListBox)(form, "ListSystems")
        Check(subs, "Metallic Pipes", True)
        Assert.Equal({"RL-F-1001", "RL-W-1001", "RL-W-1004"}, Items(systems))
        Check(subs, "Plastic Pipes", True)
        ' RL-W-1004 is listed twice, once for each checked sub-category. Entries are not merged,
        ' and the list keeps code order.
        Assert.Equal({"RL-F-1001", "RL-F-2001", "RL-W-1001", "RL-W-1004", "RL-W-1004", "RL-W-2001"}, Items(systems))
        Check(subs, "Metallic Pipes", False)
        ' Unchecking Metallic Pipes removes RL-F-1001, RL-W-1001 and one of the two RL-W-1004
        ' entries, leaving the Plastic Pipes systems only.
        Assert.Equal({"RL-F-2001", "RL-W-1004", "RL-W-2001"}, Items(systems))
        Ui.Close(form)
    End Sub

    <Fact>
    Sub CheckedSystemsListTheirProductsWithTheirMsds()
        Dim form = OpenOnPenetrations()
        Dim systems = Ui.Find(Of CheckedListBox)(form, "ListSystems")
        Dim products = Ui.Find(Of CheckedListBox)(form, "ListProducts")
        Dim safety = Ui.Find(Of ListBox)(form, "ListSafety")
        Check(Ui.Find(Of CheckedListBox)(form, "CheckSub"), "Plastic Pipes", True)
        ' A system has to be checked before its products appear. Checking sub-categories only
        ' fills ListSystems.
        Check(systems, "RL-W-2001", True)
        Assert.Equal({"RL Pipe Collar"}, Items(products))
        Check(systems, "RL-W-1004", True)
        Assert.Equal({"RL Intumescent Sealant", "RL Pipe Collar"}, Items(products))
        ' ListSafety follows the products, showing one msds file for each product listed.
        Assert.Equal({"msds_2.pdf", "msds_4.pdf"}, Items(safety))
        Check(systems, "RL-W-2001", False)
        Assert.Equal({"RL Intumescent Sealant"}, Items(products))
        Assert.Equal({"msds_2.pdf"}, Items(safety))
        Ui.Close(form)
    End Sub

    <Fact>
    Sub ASystemWithOnlyASecondProductListsIt()
        Dim form = OpenOnPenetrations()
        Check(Ui.Find(Of CheckedListBox)(form, "CheckSub"), "Cables", True)
        ' RL-C-4001 has a second product but no first one, so this checks that the second
        ' product's slot is read too.
        Check(Ui.Find(Of CheckedListBox)(form, "ListSystems"), "RL-C-4001", True)
        Assert.Equal({"RL Spray Coating"}, Items(Ui.Find(Of CheckedListBox)(form, "ListProducts")))
        Assert.Equal({"msds_7.pdf"}, Items(Ui.Find(Of ListBox)(form, "ListSafety")))
        Ui.Close(form)
    End Sub

    <Fact>
    Sub CheckAllListsAndChecksOverTwoHundredFiftyFiveSystems()
        Dim form = Ui.Open()
        Dim categories = Ui.Find(Of ListBox)(form, "ListPenetrating")
        Dim systems = Ui.Find(Of CheckedListBox)(form, "ListSystems")
        ' Index 1 is set before 0 so that selecting Joints is a change and the systems are
        ' refilled.
        categories.SelectedIndex = 1
        categories.SelectedIndex = 0 ' Joints: 301 floor joint systems
        ' Answering clicks OK on any message box that comes while either box is checked. CheckBox1
        ' checks every sub-category and CheckBox2 every system.
        Ui.Answering(DialogResult.OK, Sub()
                                          Ui.Find(Of CheckBox)(form, "CheckBox1").Checked = True
                                          Application.DoEvents()
                                          Ui.Find(Of CheckBox)(form, "CheckBox2").Checked = True
                                          Application.DoEvents()
                                      End Sub)
        ' All 301 systems are listed and checked, more than the 255 the test title names.
        Assert.Equal(301, systems.Items.Count)
        Assert.Equal(301, systems.CheckedItems.Count)
        ' 301 checked systems give only 3 products, so a product shared by several systems is
        ' listed once.
        Assert.Equal({"RL Silicone Sealant", "RL Firestop Mortar", "RL Spray Coating"}, Items(Ui.Find(Of CheckedListBox)(form, "ListProducts")))
        Ui.Close(form)
    End Sub

    <Fact>
    Sub CheckUncheckAllActsOnItsList()
        Dim form = OpenOnPenetrations()
        Dim products = Ui.Find(Of CheckedListBox)(form, "ListProducts")
        Ui.Find(Of CheckBox)(form, "CheckBox1").Checked = True
        Application.DoEvents()
        Assert.Equal(3, Ui.Find(Of CheckedListBox)(form, "CheckSub").CheckedItems.Count)
        ' Checking all three sub-categories gives the six pipe entries from the checks above plus
        ' RL-C-4001 for Cables, making 7.
        Assert.Equal(7, Ui.Find(Of CheckedListBox)(form, "ListSystems").Items.Count)
        Ui.Find(Of CheckBox)(form, "CheckBox2").Checked = True
        Application.DoEvents()
        Assert.Equal(7, Ui.Find(Of CheckedListBox)(form, "ListSystems").CheckedItems.Count)
        Assert.Equal(4, products.Items.Count)
        ' No DoEvents is needed here, since the assertion right after finds the products already
        ' checked.
        Ui.Find(Of CheckBox)(form, "CheckBox3").Checked = True
        Assert.Equal(4, products.CheckedItems.Count)
        Ui.Find(Of CheckBox)(form, "CheckBox3").Checked = False
        Assert.Equal(0, products.CheckedItems.Count)
        Ui.Close(form)
    End Sub

    <Fact>
    Sub DoubleClickOnASystemOpensItsDocument()
        Dim form = OpenOnPenetrations()
        Dim systems = Ui.Find(Of CheckedListBox)(form, "ListSystems")
        Check(Ui.Find(Of CheckedListBox)(form, "CheckSub"), "Cables", True)
        systems.SelectedIndex = 0
        ' Raise calls the protected OnDoubleClick, as a real double-click on the selected system
        ' would.
        Ui.AssertOpensDocument(Sub() Ui.Raise(systems, "OnDoubleClick", EventArgs.Empty))
        Ui.Close(form)
    End Sub

    Private Shared Function PageWidths(ByVal file As String) As Single()
        ' File.ReadAllBytes reads the whole file and closes it, so the reader holds no handle on a
        ' file the form writes again later.
        Dim reader As New PdfReader(IO.File.ReadAllBytes(file))
        ' iTextSharp numbers pages from 1, so pages 1 to NumberOfPages give one width for each
        ' page.
        Dim widths = Enumerable.Range(1, reader.NumberOfPages).Select(Function(p) reader.GetPageSize(p).Width).ToArray()
        reader.Close()
        Return widths
    End Function

    ' The page widths of the sample documents, which all differ.
    Private Shared Function Expected(ByVal ParamArray files() As String) As Single()
        ' Only each sample's first page is taken. The comparisons below can match only if each
        ' sample document has a single page, and since the widths differ, the sequence shows which
        ' documents were joined and in what order.
        Return files.Select(Function(f) PageWidths("c:\renrilia\" & f & ".pdf")(0)).ToArray()
    End Function

    <Fact>
    Sub CreateSubmittalJoinsTheCheckedDocumentsInOrder()
        Dim form = OpenOnPenetrations()
        Dim output = "c:\Renrilia\Pdf\Submittal.pdf"
        ' The old output is deleted first, so the next check can't be fooled by a file left from
        ' an earlier run.
        IO.File.Delete(output)
        ' With nothing checked, Button5 still shows a box titled Submittal, yet it writes no file.
        Assert.Equal("Submittal", Ui.Answering(DialogResult.OK, Sub() Ui.Press(form, "Button5")))
        Assert.False(IO.File.Exists(output))

        Dim systems = Ui.Find(Of CheckedListBox)(form, "ListSystems")
        Check(Ui.Find(Of CheckedListBox)(form, "CheckSub"), "Metallic Pipes", True)
        Check(systems, "RL-F-1001", True)
        Check(systems, "RL-W-1001", True)
        ' CheckBox3 checks every listed product, so both products of the two checked systems go
        ' into the submittal.
        Ui.Find(Of CheckBox)(form, "CheckBox3").Checked = True
        Assert.Equal({"RL Intumescent Sealant", "RL Firestop Mortar"}, Items(Ui.Find(Of CheckedListBox)(form, "ListProducts")))

        Assert.Equal("Submittal", Ui.Answering(DialogResult.OK, Sub() Ui.Press(form, "Button5")))
        ' The systems' documents come first in list order, then the product files in list order.
        Assert.Equal(Expected("sys_1", "sys_3", "prod_2", "prod_6"), PageWidths(output))

        ' msdsChk appends the msds file of each checked product after the product files.
        Ui.Find(Of CheckBox)(form, "msdsChk").Checked = True
        Ui.Answering(DialogResult.OK, Sub() Ui.Press(form, "Button5"))
        Assert.Equal(Expected("sys_1", "sys_3", "prod_2", "prod_6", "msds_2", "msds_6"), PageWidths(output))
        Ui.Close(form)
    End Sub
End Class
