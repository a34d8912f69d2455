' The form works out a fill volume from dimension text boxes for one of three shapes: a circular
' ring, a rectangle minus an opening, or a joint. It writes that volume to TotalTxt and divides it
' by a package volume chosen from the selected calc-type code and the UnitTrack unit, rounding up
' into numberTxt. Choosing a product loads its calc types through the shared Con and ds into
' ListCalcType. Binding or changing that list then sends control to the calculator chosen by
' TypeTrack. TypeTrack itself only switches which group of inputs is visible.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.ComponentModel
Imports System.Security
Imports Microsoft.VisualBasic.Logging
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Fields"


    ''' <summary>
    ''' OleDbDataAdapter.Fill opens a closed connection and closes it again afterwards, so the query
    ''' code never opens Con itself.
    ''' </summary>
    Dim Con As New OleDbConnection
    ''' <summary>
    ''' Holds the single "calcType" table, which is cleared and refilled each time the product
    ''' changes.
    ''' </summary>
    Dim ds As New DataSet

#End Region

#Region "Unhandled exceptions"
    ''' <summary>
    ''' Both handlers are attached before InitializeComponent, so errors raised while the designer
    ''' controls are built are reported too.
    ''' </summary>
    Public Sub New()

        AddHandler Application.ThreadException, AddressOf Me.OnThreadException
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf Me.UnhandledExceptionEventRaised

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Shows only the message, and the form stays running afterwards.
    ''' </summary>
    Private Sub OnThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        ' Handle the exception
        MessageBox.Show(e.Exception.Message)
    End Sub
    Private Sub UnhandledExceptionEventRaised(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        ' The full ToString, including the stack trace, is shown only when the runtime is about to
        ' end the process.
        If e.IsTerminating Then

            ' Handle the exception
            MessageBox.Show(e.ExceptionObject.ToString())
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The index argument is not read, so every index reads and writes the same _textHeight value.
    ''' </summary>
    Private Property TextHeight(ByVal index As Integer) As Integer
        Get
            Return _textHeight
        End Get
        Set(ByVal value As Integer)
            _textHeight = value
        End Set
    End Property

#Region "Circular Calc"
    ''' <summary>
    ''' Ring volume is PI × count × depth × ((outer/2)² − (inner/2)²) × SideTrack. For example,
    ''' NA=2, PD=10, DH=4 and DP=2 give PI×2×10×(4−1) ≈ 188.5 when SideTrack is 1.
    ''' </summary>
    Private Function CalculateCircular() _
 As Single


        Dim packageVolume As Integer
        Dim result As Single

        ' Avoid a miscalculation if we have nothing
        If NAtxt.Text = "" Then NAtxt.Text = 0
        ' Empty boxes are written back as 0 so CDbl can parse them and the user sees the value
        ' that was assumed. Non-numeric text still makes CDbl throw.
        If PDtxt.Text = "" Then PDtxt.Text = 0
        If DHtxt.Text = "" Then DHtxt.Text = 0
        If DPtxt.Text = "" Then DPtxt.Text = 0

        ' The Double product is narrowed into a Single here.
        result = Math.PI * CDbl(NAtxt.Text) * CDbl(PDtxt.Text) * ((((CDbl(DHtxt.Text)) / 2) ^ 2) - (((CDbl(DPtxt.Text)) / 2) ^ 2)) * SideTrack.Value
        TotalTxt.Text = result

        ' The package volume depends on both the calc-type code and the UnitTrack unit (0 or 1).
        ' The same table is repeated in all three calculators.
        Select Case ListCalcType.SelectedValue

            Case 1 'For a pipe
                If UnitTrack.Value = 0 Then
                    packageVolume = 18
                Else
                    packageVolume = 295


                End If
                'joint
            Case 2
                If UnitTrack.Value = 0 Then
                    packageVolume = 36
                Else
                    packageVolume = 590


                End If
                ' column
            Case 3
                If UnitTrack.Value = 0 Then
                    packageVolume = 54
                Else
                    packageVolume = 885


                End If
                'Slurry wall
            Case 4
                If UnitTrack.Value = 0 Then
                    packageVolume = 1155
                Else
                    packageVolume = 18927

                End If
                'bored piles
            Case 5
                If UnitTrack.Value = 0 Then
                    packageVolume = 600
                Else
                    packageVolume = 9832

                End If
                'Circular Main Routing
            Case 6
                If UnitTrack.Value = 0 Then
                    packageVolume = 1350
                Else
                    packageVolume = 22120

                End If
            ' Codes outside 1–6, or a list with nothing selected, give a package volume of 0.
            Case Else
                packageVolume = 0


        End Select


        ' A zero package volume shows a count of 0 instead of dividing by zero.
        If packageVolume = 0 Then
            numberTxt.Text = 0
        Else
            ' Partial packages are rounded up. With the ring example and code 1 at unit 0,
            ' 188.5/18 ≈ 10.47 becomes 11.
            numberTxt.Text = Math.Ceiling(result / packageVolume)
        End If


        ' The dispatcher ignores this return value; the visible result comes from TotalTxt and
        ' numberTxt.
        Return result

    End Function



#End Region


#Region "Rectangular Calc"

    ''' <summary>
    ''' Volume is count × depth × (outer width × outer length − opening width × opening length).
    ''' Unlike the other two calculators, it has no SideTrack factor. For example, 1 × 2 × (10×5 −
    ''' 2×3) = 88.
    ''' </summary>
    Private Function Rectangular()


        Dim packageVolume As Integer
        Dim result

        ' An empty count defaults to 1, not 0, so empty dimension boxes yield 0 volume instead of
        ' hiding the count.
        If na2txt.Text = "" Then na2txt.Text = 1
        If pd2txt.Text = "" Then pd2txt.Text = 0
        If hsizeTxt.Text = "" Then hsizeTxt.Text = 0
        If lsizeTxt.Text = "" Then lsizeTxt.Text = 0
        If Pwidth.Text = "" Then Pwidth.Text = 0
        If Plength.Text = "" Then Plength.Text = 0


        result = (CDbl(na2txt.Text) * CDbl(pd2txt.Text)) _
       * (((CDbl(hsizeTxt.Text) * CDbl(lsizeTxt.Text)) - _
       (CDbl(Pwidth.Text) * CDbl(Plength.Text))))


        TotalTxt.Text = result

        Select Case ListCalcType.SelectedValue

            Case 1 'For a pipe
                If UnitTrack.Value = 0 Then
                    packageVolume = 18
                Else
                    packageVolume = 295


                End If
                'joint
            Case 2
                If UnitTrack.Value = 0 Then
                    packageVolume = 36
                Else
                    packageVolume = 590


                End If
                ' column
            Case 3
                If UnitTrack.Value = 0 Then
                    packageVolume = 54
                Else
                    packageVolume = 885


                End If
                'Slurry wall
            Case 4
                If UnitTrack.Value = 0 Then
                    packageVolume = 1155
                Else
                    packageVolume = 18927

                End If
                'bored piles
            Case 5
                If UnitTrack.Value = 0 Then
                    packageVolume = 600
                Else
                    packageVolume = 9832

                End If
                'Circular Main Routing
            Case 6
                If UnitTrack.Value = 0 Then
                    packageVolume = 1350
                Else
                    packageVolume = 22120

                End If
            Case Else

                packageVolume = 0

        End Select
        If packageVolume = 0 Then
            numberTxt.Text = 0


        Else
            ' With the rectangle example and code 2 at unit 0, 88/36 ≈ 2.44 rounds up to 3.
            numberTxt.Text = Math.Ceiling(result / packageVolume)
        End If

        Return result

    End Function
#End Region

#Region "Calculate Joint"
    '/// Joint

    Private Function CalcJoint()

        ' A Single is used here so the fractional package sizes for unit 1 are kept, while the
        ' other calculators use whole numbers.
        Dim packageVolume As Single
        Dim result


        If NaJoint.Text = "" Then NaJoint.Text = 1
        If JointDepth.Text = "" Then JointDepth.Text = 0
        If lenJoint.Text = "" Then lenJoint.Text = 0
        If AvgJoint.Text = "" Then AvgJoint.Text = 0
        ' This is useful for yards
        If UnitTrack.Value = 0 Then 'foot

            ' Unit 0 multiplies by 12 and unit 1 by 100. For example, 1 × 0.5 × 10 × 0.25 ×
            ' SideTrack 2 × 12 = 30, and with code 2 that gives Ceiling(30/36) = 1 package.
            result = CDbl(NaJoint.Text) * CDbl(JointDepth.Text) * CDbl(lenJoint.Text) * CDbl(AvgJoint.Text) * SideTrack.Value * (12)
        Else
            result = CDbl(NaJoint.Text) * CDbl(JointDepth.Text) * CDbl(lenJoint.Text) * CDbl(AvgJoint.Text) * SideTrack.Value * (100)
        End If


        TotalTxt.Text = result

        Select Case ListCalcType.SelectedValue

            Case 1 'For a pipe
                If UnitTrack.Value = 0 Then
                    packageVolume = 18.0
                Else
                    packageVolume = 294.967

                End If
                'joint
            Case 2
                If UnitTrack.Value = 0 Then
                    packageVolume = 36.0
                Else
                    packageVolume = 589.934

                End If
                ' column
            Case 3
                If UnitTrack.Value = 0 Then
                    packageVolume = 54.00
                Else
                    packageVolume = 884.9

                End If
                'Slurry wall
            Case 4
                If UnitTrack.Value = 0 Then
                    packageVolume = 1155.0
                Else
                    packageVolume = 18927
                End If
                'bored piles
            Case 5
                If UnitTrack.Value = 0 Then
                    packageVolume = 600.0
                Else
                    packageVolume = 9832
                End If
                'Circular Main Routing
            Case 6
                If UnitTrack.Value = 0 Then
                    packageVolume = 1350.0
                Else
                    packageVolume = 22120
                End If
            Case Else
                packageVolume = 0


        End Select
        If packageVolume = 0 Then
            numberTxt.Text = 0
        Else
            numberTxt.Text = Math.Ceiling(result / packageVolume)
        End If
        Return result

    End Function

#End Region


#Region "Calculator choices"

    Private Sub ListCalcProd_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListCalcProd.SelectedIndexChanged
        ' Tag is 0 while Form1_Load binds the list.
        If ListCalcProd.Tag = 1 Then
            ' OleDb placeholders are positional, so the "?" parameter name does not matter; only
            ' the order of the added values does.
            Dim sSql As String = "select code, name from calc_type where product_id = ? order by code"
            da = New OleDb.OleDbDataAdapter(sSql, Con)
            da.SelectCommand.Parameters.AddWithValue("?", ListCalcProd.SelectedValue)
            ' Without clearing first, Fill would add the new product's rows to the previous
            ' product's rows.
            If Not (ds.Tables("calcType") Is Nothing) Then
                ds.Tables("calcType").Clear()
            End If
            da.Fill(ds, "calcType")
            ' The members come first: binding selects the first type, which runs the calculation.
            ListCalcType.DisplayMember = "name"
            ListCalcType.ValueMember = "code"
            ListCalcType.DataSource = ds.Tables("calcType")
        End If
    End Sub

    ''' <summary>
    ''' TypeTrack 0 is circular, 1 rectangular and 2 construction joint: each shows its own frame
    ''' and inputs.
    ''' </summary>
    Private Sub TypeTrack_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TypeTrack.ValueChanged
        ' Each call shows one group and hides the other two, so a value outside 0–2 would hide
        ' every group.
        ShowInputs(TypeTrack.Value = 0, Rect1, dhlbl, DHtxt, dplbl, DPtxt, pdlbl, PDtxt, nalbl, NAtxt)
        ShowInputs(TypeTrack.Value = 1, Rect2, HZlbl, hswidLbl, hsizeTxt, hslenlbl, lsizeTxt, psizelbl, Label26, Pwidth, Label25, Plength, pd2lbl, pd2txt, na2lbl, na2txt)
        ShowInputs(TypeTrack.Value = 2, Rect3, lenJointLbl, lenJoint, avgjointLbl, AvgJoint, JointdepthLbl, JointDepth, NAJointLbl, NaJoint)
    End Sub

    ''' <summary>
    ''' The items are handled late-bound as Object, so any control with a Visible property works. An
    ''' item without one fails at run time.
    ''' </summary>
    Private Sub ShowInputs(ByVal show As Boolean, ByVal ParamArray items() As Object)
        For Each item In items
            item.Visible = show
        Next
    End Sub

    Private Sub ListCalcType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListCalcType.SelectedIndexChanged
        ' Any TypeTrack value other than 0 or 1 goes to the joint calculator.
        Select Case TypeTrack.Value
            Case 0
                CalculateCircular()
            Case 1
                Rectangular()
            Case Else
                CalcJoint()
        End Select
    End Sub

    ' The box around the unit choice switches between inches and centimeters.
    Private Sub RectangleShape2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RectangleShape2.Click
        ' This flips between 0 and 1 only, assuming UnitTrack never holds any other value.
        UnitTrack.Value = 1 - UnitTrack.Value
    End Sub

#End Region

#Region " Designer code "

#End Region

End Class
