' Holds the designer-side declarations of a Windows Forms form: the Dispose override that frees
' the form's component container, and the fields for every control the form hosts, including
' grids, combo boxes, list boxes, checked lists, text boxes, tabs, a timer, picture boxes and
' PowerPacks rectangle shapes. Each control field is declared WithEvents, so any handler with a
' Handles clause naming it is attached when the control is assigned to the field. The last few
' fields hold a connection string, a data adapter, a text height and an untyped property.
Imports System.Data.OleDb
Imports itextsharp.text.pdf
Imports itextsharp.text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the component container
        ' throws, so the form's window handle and child controls are still released.
        Try
            ' The container is disposed only when disposing is True, on an explicit Dispose call,
            ' and only if it was ever created; a form whose controls need no container leaves
            ' components as Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base Form decide whether to release managed
            ' children or only unmanaged resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The grid's Column1 is a link column, so its cells raise content-click events rather than
    ''' accepting typed text.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents submittal As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents level7Lbl As System.Windows.Forms.Label
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so CmbLevel7, CmbLevel6, Cmblevel5 and CmbLevel4
    ''' must stay distinct by more than letter case; renaming one to differ only in case would clash
    ''' with another declaration.
    ''' </summary>
    Friend WithEvents CmbLevel7 As System.Windows.Forms.ComboBox
    Friend WithEvents level6Lbl As System.Windows.Forms.Label
    Friend WithEvents CmbLevel6 As System.Windows.Forms.ComboBox
    Friend WithEvents level5Lbl As System.Windows.Forms.Label
    Friend WithEvents Cmblevel5 As System.Windows.Forms.ComboBox
    Friend WithEvents Level4lbl As System.Windows.Forms.Label
    Friend WithEvents CmbLevel4 As System.Windows.Forms.ComboBox
    Friend WithEvents subtypelbl As System.Windows.Forms.Label
    Friend WithEvents CmbSubType As System.Windows.Forms.ComboBox
    Friend WithEvents typelbl As System.Windows.Forms.Label
    Friend WithEvents CmbType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The combo box cmBPenetrating and the list box ListPenetrating are separate controls, so any
    ''' selection kept in one is not reflected in the other.
    ''' </summary>
    Friend WithEvents cmBPenetrating As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents NbOfSys As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ListProd As System.Windows.Forms.ListBox
    Friend WithEvents shAllBtn As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The columns declared after this grid, systems through img, are typed column fields: eight
    ''' text columns, one link column and one image column, so image cells take Image values rather
    ''' than text.
    ''' </summary>
    Friend WithEvents DtgridSys As System.Windows.Forms.DataGridView
    Friend WithEvents systems As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Product As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PipeSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Insulation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sealant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxHole As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Backing As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Click As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents img As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents test As System.Windows.Forms.TextBox
    Friend WithEvents test3 As System.Windows.Forms.TextBox
    Friend WithEvents TestCode As System.Windows.Forms.TextBox
    Friend WithEvents Test7 As System.Windows.Forms.TextBox
    Friend WithEvents Test6 As System.Windows.Forms.TextBox
    Friend WithEvents test5 As System.Windows.Forms.TextBox
    Friend WithEvents test4 As System.Windows.Forms.TextBox
    Friend WithEvents test2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Because the timer is declared WithEvents, a Tick handler bound by Handles fires only while
    ''' the timer is enabled.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ListPenetrating As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents code As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents syscode As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' These CheckedListBox controls allow many items to be checked at once, so the checked items
    ''' are a set, not a single selection.
    ''' </summary>
    Friend WithEvents CheckSub As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ListSystems As System.Windows.Forms.CheckedListBox
    Friend WithEvents ListProducts As System.Windows.Forms.CheckedListBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' PowerPacks rectangle shapes are not controls on their own and must sit inside a
    ''' ShapeContainer to be drawn, which is why several ShapeContainer fields appear among the
    ''' shapes.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents pd2txt As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Plength As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Pwidth As System.Windows.Forms.TextBox
    Friend WithEvents psizelbl As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents numberTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TotalTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents RectangleShape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents RectangleShape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    ''' <summary>
    ''' A CheckBox reports a Boolean Checked value, with a third Indeterminate state only when
    ''' ThreeState is enabled.
    ''' </summary>
    Friend WithEvents msdsChk As System.Windows.Forms.CheckBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents lenJointLbl As System.Windows.Forms.Label
    Friend WithEvents lenJoint As System.Windows.Forms.TextBox
    Friend WithEvents avgjointLbl As System.Windows.Forms.Label
    Friend WithEvents AvgJoint As System.Windows.Forms.TextBox
    Friend WithEvents NAJointLbl As System.Windows.Forms.Label
    Friend WithEvents NaJoint As System.Windows.Forms.TextBox
    Friend WithEvents JointdepthLbl As System.Windows.Forms.Label
    Friend WithEvents JointDepth As System.Windows.Forms.TextBox
    Friend WithEvents RectangleShape6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Starts as Nothing, so any read before it is assigned yields Nothing.
    ''' </summary>
    Private connectionString As String
    Dim da As OleDbDataAdapter
    ''' <summary>
    ''' An Integer field defaults to 0 until assigned.
    ''' </summary>
    Private _textHeight As Integer
    ''' <summary>
    ''' As an auto-implemented property typed Object, it accepts any value, starts as Nothing, and
    ''' its members are resolved by late binding when used.
    ''' </summary>
    Private Property mcstrAlphabet As Object

End Class
