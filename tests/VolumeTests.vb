' Volume Calculator tab.
Public Class VolumeTests
    ' Sets text boxes: name, value, name, value...
    Private Shared Sub Enter(ByVal form As Form, ByVal ParamArray pairs() As String)
        ' The array has to hold name and value pairs. An odd length makes pairs(i + 1) fail on the
        ' last name.
        For i As Integer = 0 To pairs.Length - 1 Step 2
            Ui.Find(Of TextBox)(form, pairs(i)).Text = pairs(i + 1)
        Next
    End Sub

    ' Chooses a type afresh, so that the calculation runs on the inputs as they are now.
    Private Shared Sub ChooseType(ByVal form As Form, ByVal index As Integer)
        Dim types = Ui.Find(Of ListBox)(form, "ListCalcType")
        ' Clearing the selection first makes setting the index a change even when the same type is
        ' already chosen, so the calculation runs again.
        types.SelectedIndex = -1
        types.SelectedIndex = index
    End Sub

    Private Shared Function Total(ByVal form As Form) As Double
        ' CDbl throws on empty or non-numeric text, so an unfilled total fails the test here.
        Return CDbl(Ui.Find(Of TextBox)(form, "TotalTxt").Text)
    End Function

    Private Shared Function Containers(ByVal form As Form) As String
        Return Ui.Find(Of TextBox)(form, "numberTxt").Text
    End Function

    <Fact>
    Sub ChoosingAProductListsItsTypes()
        Dim form = Ui.Open()
        Dim types = Ui.Find(Of ListBox)(form, "ListCalcType")
        Ui.Find(Of ListBox)(form, "ListCalcProd").SelectedIndex = 3 ' RL Spray Coating
        ' GetItemText gives each item's display text, whatever object the list holds.
        Assert.Equal({"Joint", "Circular main routing"}, types.Items.Cast(Of Object).Select(Function(t) types.GetItemText(t)))
        Ui.Find(Of ListBox)(form, "ListCalcProd").SelectedIndex = 1 ' RL Intumescent Sealant
        Assert.Equal({"Pipe", "Joint", "Column"}, types.Items.Cast(Of Object).Select(Function(t) types.GetItemText(t)))
        Ui.Close(form)
    End Sub

    <Fact>
    Sub CircularVolumeAndContainers()
        Dim form = Ui.Open()
        ' The inputs are typed before the product is chosen, so the first calculation already uses
        ' them.
        Enter(form, "DHtxt", "6", "DPtxt", "4", "PDtxt", "10", "NAtxt", "2")
        Ui.Find(Of ListBox)(form, "ListCalcProd").SelectedIndex = 1
        ' The last argument makes xUnit compare the two values rounded to 2 decimal places.
        Assert.Equal(Math.PI * 100, Total(form), 2)
        ' 314.16 / 18 is 17.45 yet shows as 18, so the count is rounded up, not to the nearest
        ' whole number. 314.16 / 54 = 5.82 gives 6 the same way.
        Assert.Equal("18", Containers(form)) ' pipe: 314.16 / 18
        ChooseType(form, 2)
        Assert.Equal("6", Containers(form)) ' column: 314.16 / 54
        Ui.Close(form)
    End Sub

    <Fact>
    Sub TheShapeShowsItsOwnFrameAndInputs()
        Dim form = Ui.Open()
        Dim track = Ui.Find(Of TrackBar)(form, "TypeTrack")
        ' Control.Visible reads false while a parent is hidden, so the tab page holding the shapes
        ' must be selected before visibility is asserted.
        Ui.Find(Of TabControl)(form, "submittal").SelectedTab = CType(track.Parent, TabPage)
        Dim container = Ui.Find(Of Microsoft.VisualBasic.PowerPacks.ShapeContainer)(form, "ShapeContainer2")
        ' First throws if no shape carries that name.
        Dim frames = {"Rect1", "Rect2", "Rect3"}.Select(Function(n) container.Shapes.First(Function(s) s.Name = n)).ToArray()
        Dim inputs = {Ui.Find(Of TextBox)(form, "DHtxt"), Ui.Find(Of TextBox)(form, "hsizeTxt"), Ui.Find(Of TextBox)(form, "lenJoint")}
        ' Counting down from 2 makes each assignment after the first a change in Value.
        For shape As Integer = 2 To 0 Step -1
            track.Value = shape
            For other As Integer = 0 To 2
                ' For each track value only the frame and the input at that index show: 0 DHtxt, 1
                ' hsizeTxt, 2 lenJoint.
                Assert.Equal(other = shape, frames(other).Visible)
                Assert.Equal(other = shape, inputs(other).Visible)
            Next
        Next
        Ui.Close(form)
    End Sub

    <Fact>
    Sub RectangularAndJointVolumes()
        Dim form = Ui.Open()
        Ui.Find(Of ListBox)(form, "ListCalcProd").SelectedIndex = 1
        ' Track value 1 selects the rectangular inputs, as the previous test maps it.
        Ui.Find(Of TrackBar)(form, "TypeTrack").Value = 1
        Enter(form, "na2txt", "1", "pd2txt", "5", "hsizeTxt", "10", "lsizeTxt", "8", "Pwidth", "4", "Plength", "3")
        ChooseType(form, 0)
        ' With the pipe type, 340 / 18 = 18.9 rounds up to 19 containers.
        Assert.Equal(340, Total(form))
        Assert.Equal("19", Containers(form))
        Ui.Find(Of TrackBar)(form, "TypeTrack").Value = 2
        Enter(form, "lenJoint", "10", "AvgJoint", "0.5", "JointDepth", "2", "NaJoint", "1")
        ChooseType(form, 1)
        Assert.Equal(120, Total(form)) ' 1 x 2 x 10 x 0.5 x 12
        Assert.Equal("4", Containers(form)) ' joint: 120 / 36
        Ui.Close(form)
    End Sub

    <Fact>
    Sub ClickingTheUnitBoxSwitchesTheUnit()
        Dim form = Ui.Open()
        Dim unit = Ui.Find(Of TrackBar)(form, "UnitTrack")
        Dim container = Ui.Find(Of Microsoft.VisualBasic.PowerPacks.ShapeContainer)(form, "ShapeContainer2")
        ' The stub container raises Click for each visible shape containing (200, 80). One click
        ' moves UnitTrack from 0 to 1 and a second moves it back.
        Ui.Raise(container, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 200, 80, 0)) ' inside RectangleShape2
        Assert.Equal(1, unit.Value)
        Ui.Raise(container, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 200, 80, 0))
        Assert.Equal(0, unit.Value)
        Ui.Close(form)
    End Sub

    <Fact>
    Sub UnitSideEmptyInputsAndNoTypeBranches()
        Dim form = Ui.Open()
        Enter(form, "DHtxt", "6", "DPtxt", "4", "PDtxt", "10", "NAtxt", "2")
        Ui.Find(Of ListBox)(form, "ListCalcProd").SelectedIndex = 1
        ' UnitTrack stays at 1 until this test ends, so the joint case below is in centimeters as
        ' well.
        Ui.Find(Of TrackBar)(form, "UnitTrack").Value = 1
        ChooseType(form, 0)
        Assert.Equal("2", Containers(form)) ' centimeters: 314.16 / 295
        ' With the same inputs, SideTrack at 2 doubles the total from 100π to 200π.
        Ui.Find(Of TrackBar)(form, "SideTrack").Value = 2
        ChooseType(form, 0)
        Assert.Equal(Math.PI * 200, Total(form), 2)
        ' With no type chosen the container count falls to 0 rather than keeping the last result.
        Ui.Find(Of ListBox)(form, "ListCalcType").SelectedIndex = -1
        Assert.Equal("0", Containers(form)) ' no type
        Enter(form, "NAtxt", "")
        ChooseType(form, 0)
        ' An empty NAtxt is filled with 0 and gives a total of 0, unlike the joint count below,
        ' which an empty box turns into 1.
        Assert.Equal("0", Ui.Find(Of TextBox)(form, "NAtxt").Text)
        Assert.Equal(0, Total(form))
        Ui.Find(Of TrackBar)(form, "SideTrack").Value = 1
        Ui.Find(Of TrackBar)(form, "TypeTrack").Value = 2
        Enter(form, "lenJoint", "10", "AvgJoint", "0.5", "JointDepth", "2", "NaJoint", "")
        ChooseType(form, 1)
        Assert.Equal("1", Ui.Find(Of TextBox)(form, "NaJoint").Text) ' an empty count is one
        Assert.Equal(1000, Total(form)) ' centimeters: x 100
        Assert.Equal("2", Containers(form)) ' joint: 1000 / 589.934
        Ui.Close(form)
    End Sub
End Class
