Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.submittal = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.level7Lbl = New System.Windows.Forms.Label()
        Me.CmbLevel7 = New System.Windows.Forms.ComboBox()
        Me.level6Lbl = New System.Windows.Forms.Label()
        Me.CmbLevel6 = New System.Windows.Forms.ComboBox()
        Me.level5Lbl = New System.Windows.Forms.Label()
        Me.Cmblevel5 = New System.Windows.Forms.ComboBox()
        Me.Level4lbl = New System.Windows.Forms.Label()
        Me.CmbLevel4 = New System.Windows.Forms.ComboBox()
        Me.subtypelbl = New System.Windows.Forms.Label()
        Me.CmbSubType = New System.Windows.Forms.ComboBox()
        Me.typelbl = New System.Windows.Forms.Label()
        Me.CmbType = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmBPenetrating = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.NbOfSys = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ListProd = New System.Windows.Forms.ListBox()
        Me.shAllBtn = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtgridSys = New System.Windows.Forms.DataGridView()
        Me.systems = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Product = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PipeSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Insulation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sealant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxHole = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Backing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Click = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.img = New System.Windows.Forms.DataGridViewImageColumn()
        Me.test = New System.Windows.Forms.TextBox()
        Me.test3 = New System.Windows.Forms.TextBox()
        Me.Test7 = New System.Windows.Forms.TextBox()
        Me.Test6 = New System.Windows.Forms.TextBox()
        Me.test5 = New System.Windows.Forms.TextBox()
        Me.test4 = New System.Windows.Forms.TextBox()
        Me.test2 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.msdsChk = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ListSafety = New System.Windows.Forms.ListBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ListProducts = New System.Windows.Forms.CheckedListBox()
        Me.ListSystems = New System.Windows.Forms.CheckedListBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckSub = New System.Windows.Forms.CheckedListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.syscode = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.code = New System.Windows.Forms.TextBox()
        Me.ListPenetrating = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Products = New System.Windows.Forms.TabPage()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.cnbofsys = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DTgridChooseProd = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewLinkColumn1 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ListChooseDoc = New System.Windows.Forms.ListBox()
        Me.ListChooseSafety = New System.Windows.Forms.ListBox()
        Me.ListChooseProd = New System.Windows.Forms.ListBox()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Volume = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.NAJointLbl = New System.Windows.Forms.Label()
        Me.NaJoint = New System.Windows.Forms.TextBox()
        Me.JointdepthLbl = New System.Windows.Forms.Label()
        Me.JointDepth = New System.Windows.Forms.TextBox()
        Me.avgjointLbl = New System.Windows.Forms.Label()
        Me.AvgJoint = New System.Windows.Forms.TextBox()
        Me.lenJointLbl = New System.Windows.Forms.Label()
        Me.lenJoint = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.numberTxt = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TotalTxt = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.na2lbl = New System.Windows.Forms.Label()
        Me.na2txt = New System.Windows.Forms.TextBox()
        Me.pd2lbl = New System.Windows.Forms.Label()
        Me.pd2txt = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Plength = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Pwidth = New System.Windows.Forms.TextBox()
        Me.psizelbl = New System.Windows.Forms.Label()
        Me.hslenlbl = New System.Windows.Forms.Label()
        Me.lsizeTxt = New System.Windows.Forms.TextBox()
        Me.hswidLbl = New System.Windows.Forms.Label()
        Me.hsizeTxt = New System.Windows.Forms.TextBox()
        Me.HZlbl = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ListCalcType = New System.Windows.Forms.ListBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.SideTrack = New System.Windows.Forms.TrackBar()
        Me.nalbl = New System.Windows.Forms.Label()
        Me.NAtxt = New System.Windows.Forms.TextBox()
        Me.pdlbl = New System.Windows.Forms.Label()
        Me.PDtxt = New System.Windows.Forms.TextBox()
        Me.dplbl = New System.Windows.Forms.Label()
        Me.DPtxt = New System.Windows.Forms.TextBox()
        Me.dhlbl = New System.Windows.Forms.Label()
        Me.DHtxt = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TypeTrack = New System.Windows.Forms.TrackBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.UnitTrack = New System.Windows.Forms.TrackBar()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ListCalcProd = New System.Windows.Forms.ListBox()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RectangleShape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Rect3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Rect2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Rect1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.TestCode = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TeamLBL = New System.Windows.Forms.Label()
        Me.submittal.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DtgridSys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Products.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTgridChooseProd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Volume.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'submittal
        '
        Me.submittal.Controls.Add(Me.TabPage1)
        Me.submittal.Controls.Add(Me.TabPage2)
        Me.submittal.Controls.Add(Me.Products)
        Me.submittal.Controls.Add(Me.Volume)
        Me.submittal.Location = New System.Drawing.Point(0, 46)
        Me.submittal.Name = "submittal"
        Me.submittal.SelectedIndex = 0
        Me.submittal.Size = New System.Drawing.Size(1370, 750)
        Me.submittal.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.PictureBox5)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.NbOfSys)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.shAllBtn)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.DtgridSys)
        Me.TabPage1.Controls.Add(Me.test)
        Me.TabPage1.Controls.Add(Me.test3)
        Me.TabPage1.Controls.Add(Me.Test7)
        Me.TabPage1.Controls.Add(Me.Test6)
        Me.TabPage1.Controls.Add(Me.test5)
        Me.TabPage1.Controls.Add(Me.test4)
        Me.TabPage1.Controls.Add(Me.test2)
        Me.TabPage1.Controls.Add(Me.ShapeContainer4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1362, 724)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "System Selection Guide"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(1228, 13)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(100, 101)
        Me.PictureBox5.TabIndex = 50
        Me.PictureBox5.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(360, -29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(292, 27)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "RenriLia Fire Stop Guide"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.level7Lbl)
        Me.GroupBox1.Controls.Add(Me.CmbLevel7)
        Me.GroupBox1.Controls.Add(Me.level6Lbl)
        Me.GroupBox1.Controls.Add(Me.CmbLevel6)
        Me.GroupBox1.Controls.Add(Me.level5Lbl)
        Me.GroupBox1.Controls.Add(Me.Cmblevel5)
        Me.GroupBox1.Controls.Add(Me.Level4lbl)
        Me.GroupBox1.Controls.Add(Me.CmbLevel4)
        Me.GroupBox1.Controls.Add(Me.subtypelbl)
        Me.GroupBox1.Controls.Add(Me.CmbSubType)
        Me.GroupBox1.Controls.Add(Me.typelbl)
        Me.GroupBox1.Controls.Add(Me.CmbType)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmBPenetrating)
        Me.GroupBox1.Location = New System.Drawing.Point(31, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(333, 255)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        '
        'level7Lbl
        '
        Me.level7Lbl.AutoSize = True
        Me.level7Lbl.BackColor = System.Drawing.Color.Silver
        Me.level7Lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.level7Lbl.Location = New System.Drawing.Point(2, 227)
        Me.level7Lbl.Name = "level7Lbl"
        Me.level7Lbl.Size = New System.Drawing.Size(182, 13)
        Me.level7Lbl.TabIndex = 21
        Me.level7Lbl.Text = "Select the minimum fire rating:"
        Me.level7Lbl.Visible = False
        '
        'CmbLevel7
        '
        Me.CmbLevel7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLevel7.FormattingEnabled = True
        Me.CmbLevel7.Location = New System.Drawing.Point(189, 224)
        Me.CmbLevel7.Name = "CmbLevel7"
        Me.CmbLevel7.Size = New System.Drawing.Size(134, 21)
        Me.CmbLevel7.TabIndex = 20
        Me.CmbLevel7.Visible = False
        '
        'level6Lbl
        '
        Me.level6Lbl.AutoSize = True
        Me.level6Lbl.BackColor = System.Drawing.Color.Silver
        Me.level6Lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.level6Lbl.Location = New System.Drawing.Point(2, 190)
        Me.level6Lbl.Name = "level6Lbl"
        Me.level6Lbl.Size = New System.Drawing.Size(182, 13)
        Me.level6Lbl.TabIndex = 17
        Me.level6Lbl.Text = "Select the minimum fire rating:"
        Me.level6Lbl.Visible = False
        '
        'CmbLevel6
        '
        Me.CmbLevel6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLevel6.FormattingEnabled = True
        Me.CmbLevel6.Location = New System.Drawing.Point(189, 187)
        Me.CmbLevel6.Name = "CmbLevel6"
        Me.CmbLevel6.Size = New System.Drawing.Size(134, 21)
        Me.CmbLevel6.TabIndex = 16
        Me.CmbLevel6.Visible = False
        '
        'level5Lbl
        '
        Me.level5Lbl.AutoSize = True
        Me.level5Lbl.BackColor = System.Drawing.Color.Silver
        Me.level5Lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.level5Lbl.Location = New System.Drawing.Point(2, 154)
        Me.level5Lbl.Name = "level5Lbl"
        Me.level5Lbl.Size = New System.Drawing.Size(182, 13)
        Me.level5Lbl.TabIndex = 15
        Me.level5Lbl.Text = "Select the minimum fire rating:"
        Me.level5Lbl.Visible = False
        '
        'Cmblevel5
        '
        Me.Cmblevel5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmblevel5.FormattingEnabled = True
        Me.Cmblevel5.Location = New System.Drawing.Point(189, 151)
        Me.Cmblevel5.Name = "Cmblevel5"
        Me.Cmblevel5.Size = New System.Drawing.Size(134, 21)
        Me.Cmblevel5.TabIndex = 14
        Me.Cmblevel5.Visible = False
        '
        'Level4lbl
        '
        Me.Level4lbl.AutoSize = True
        Me.Level4lbl.BackColor = System.Drawing.Color.Silver
        Me.Level4lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Level4lbl.Location = New System.Drawing.Point(2, 116)
        Me.Level4lbl.Name = "Level4lbl"
        Me.Level4lbl.Size = New System.Drawing.Size(84, 13)
        Me.Level4lbl.TabIndex = 11
        Me.Level4lbl.Text = "Select a type:"
        Me.Level4lbl.Visible = False
        '
        'CmbLevel4
        '
        Me.CmbLevel4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLevel4.FormattingEnabled = True
        Me.CmbLevel4.Location = New System.Drawing.Point(189, 116)
        Me.CmbLevel4.Name = "CmbLevel4"
        Me.CmbLevel4.Size = New System.Drawing.Size(134, 21)
        Me.CmbLevel4.TabIndex = 10
        Me.CmbLevel4.Visible = False
        '
        'subtypelbl
        '
        Me.subtypelbl.AutoSize = True
        Me.subtypelbl.BackColor = System.Drawing.Color.Silver
        Me.subtypelbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subtypelbl.Location = New System.Drawing.Point(2, 81)
        Me.subtypelbl.Name = "subtypelbl"
        Me.subtypelbl.Size = New System.Drawing.Size(84, 13)
        Me.subtypelbl.TabIndex = 7
        Me.subtypelbl.Text = "Select a type:"
        Me.subtypelbl.Visible = False
        '
        'CmbSubType
        '
        Me.CmbSubType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSubType.FormattingEnabled = True
        Me.CmbSubType.Location = New System.Drawing.Point(189, 81)
        Me.CmbSubType.Name = "CmbSubType"
        Me.CmbSubType.Size = New System.Drawing.Size(134, 21)
        Me.CmbSubType.TabIndex = 6
        Me.CmbSubType.Visible = False
        '
        'typelbl
        '
        Me.typelbl.AutoSize = True
        Me.typelbl.BackColor = System.Drawing.Color.Silver
        Me.typelbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.typelbl.Location = New System.Drawing.Point(2, 46)
        Me.typelbl.Name = "typelbl"
        Me.typelbl.Size = New System.Drawing.Size(84, 13)
        Me.typelbl.TabIndex = 5
        Me.typelbl.Text = "Select a type:"
        Me.typelbl.Visible = False
        '
        'CmbType
        '
        Me.CmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbType.FormattingEnabled = True
        Me.CmbType.Location = New System.Drawing.Point(189, 46)
        Me.CmbType.Name = "CmbType"
        Me.CmbType.Size = New System.Drawing.Size(134, 21)
        Me.CmbType.TabIndex = 4
        Me.CmbType.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Select a firestop application:"
        '
        'cmBPenetrating
        '
        Me.cmBPenetrating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmBPenetrating.FormattingEnabled = True
        Me.cmBPenetrating.Location = New System.Drawing.Point(189, 11)
        Me.cmBPenetrating.Name = "cmBPenetrating"
        Me.cmBPenetrating.Size = New System.Drawing.Size(134, 21)
        Me.cmBPenetrating.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1.Location = New System.Drawing.Point(1152, 238)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(68, 36)
        Me.Button1.TabIndex = 45
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'NbOfSys
        '
        Me.NbOfSys.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NbOfSys.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbOfSys.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.NbOfSys.ForeColor = System.Drawing.SystemColors.Window
        Me.NbOfSys.Location = New System.Drawing.Point(904, 255)
        Me.NbOfSys.Name = "NbOfSys"
        Me.NbOfSys.ReadOnly = True
        Me.NbOfSys.Size = New System.Drawing.Size(37, 13)
        Me.NbOfSys.TabIndex = 42
        Me.NbOfSys.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.ListProd)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox2.Location = New System.Drawing.Point(375, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(215, 255)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Products"
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Location = New System.Drawing.Point(106, 19)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 34)
        Me.Button4.TabIndex = 32
        Me.Button4.Text = "MSDS"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Location = New System.Drawing.Point(21, 19)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(79, 34)
        Me.Button3.TabIndex = 31
        Me.Button3.Text = "Product Description"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ListProd
        '
        Me.ListProd.FormattingEnabled = True
        Me.ListProd.Location = New System.Drawing.Point(9, 59)
        Me.ListProd.Name = "ListProd"
        Me.ListProd.Size = New System.Drawing.Size(194, 186)
        Me.ListProd.TabIndex = 30
        '
        'shAllBtn
        '
        Me.shAllBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.shAllBtn.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.shAllBtn.Location = New System.Drawing.Point(1078, 238)
        Me.shAllBtn.Name = "shAllBtn"
        Me.shAllBtn.Size = New System.Drawing.Size(68, 36)
        Me.shAllBtn.TabIndex = 44
        Me.shAllBtn.Text = "Show All"
        Me.shAllBtn.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(772, 255)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 13)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Number of system(s)"
        '
        'DtgridSys
        '
        Me.DtgridSys.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DtgridSys.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.systems, Me.Product, Me.PipeSize, Me.Description, Me.Insulation, Me.Sealant, Me.MaxHole, Me.Backing, Me.Click, Me.img})
        Me.DtgridSys.Location = New System.Drawing.Point(31, 286)
        Me.DtgridSys.Name = "DtgridSys"
        Me.DtgridSys.Size = New System.Drawing.Size(1191, 328)
        Me.DtgridSys.TabIndex = 41
        '
        'systems
        '
        Me.systems.HeaderText = "Systems"
        Me.systems.Name = "systems"
        Me.systems.ReadOnly = True
        Me.systems.Width = 80
        '
        'Product
        '
        Me.Product.HeaderText = "Product"
        Me.Product.Name = "Product"
        Me.Product.ReadOnly = True
        Me.Product.Width = 150
        '
        'PipeSize
        '
        Me.PipeSize.HeaderText = "Pipe Size"
        Me.PipeSize.Name = "PipeSize"
        Me.PipeSize.ReadOnly = True
        Me.PipeSize.Width = 250
        '
        'Description
        '
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        Me.Description.Width = 120
        '
        'Insulation
        '
        Me.Insulation.HeaderText = "Insulation"
        Me.Insulation.Name = "Insulation"
        Me.Insulation.ReadOnly = True
        '
        'Sealant
        '
        Me.Sealant.HeaderText = "Sealant Depth"
        Me.Sealant.Name = "Sealant"
        Me.Sealant.ReadOnly = True
        Me.Sealant.Width = 150
        '
        'MaxHole
        '
        Me.MaxHole.HeaderText = "Max Hole Size"
        Me.MaxHole.Name = "MaxHole"
        Me.MaxHole.ReadOnly = True
        '
        'Backing
        '
        Me.Backing.HeaderText = "Backing Material"
        Me.Backing.Name = "Backing"
        Me.Backing.ReadOnly = True
        '
        'Click
        '
        Me.Click.HeaderText = "Click Here"
        Me.Click.Name = "Click"
        Me.Click.Text = "Click Here Please"
        Me.Click.ToolTipText = "Click to see documentation"
        Me.Click.Visible = False
        '
        'img
        '
        Me.img.HeaderText = "Document"
        Me.img.Name = "img"
        Me.img.ToolTipText = "Click here to see the documents"
        Me.img.Width = 80
        '
        'test
        '
        Me.test.Location = New System.Drawing.Point(608, -55)
        Me.test.Name = "test"
        Me.test.Size = New System.Drawing.Size(27, 20)
        Me.test.TabIndex = 33
        '
        'test3
        '
        Me.test3.Location = New System.Drawing.Point(694, -55)
        Me.test3.Name = "test3"
        Me.test3.Size = New System.Drawing.Size(27, 20)
        Me.test3.TabIndex = 35
        '
        'Test7
        '
        Me.Test7.Location = New System.Drawing.Point(863, -55)
        Me.Test7.Name = "Test7"
        Me.Test7.Size = New System.Drawing.Size(27, 20)
        Me.Test7.TabIndex = 39
        '
        'Test6
        '
        Me.Test6.Location = New System.Drawing.Point(818, -55)
        Me.Test6.Name = "Test6"
        Me.Test6.Size = New System.Drawing.Size(27, 20)
        Me.Test6.TabIndex = 38
        '
        'test5
        '
        Me.test5.Location = New System.Drawing.Point(779, -55)
        Me.test5.Name = "test5"
        Me.test5.Size = New System.Drawing.Size(27, 20)
        Me.test5.TabIndex = 37
        '
        'test4
        '
        Me.test4.Location = New System.Drawing.Point(736, -55)
        Me.test4.Name = "test4"
        Me.test4.Size = New System.Drawing.Size(27, 20)
        Me.test4.TabIndex = 36
        '
        'test2
        '
        Me.test2.Location = New System.Drawing.Point(650, -55)
        Me.test2.Name = "test2"
        Me.test2.Size = New System.Drawing.Size(27, 20)
        Me.test2.TabIndex = 34
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape15})
        Me.ShapeContainer4.Size = New System.Drawing.Size(1356, 718)
        Me.ShapeContainer4.TabIndex = 49
        Me.ShapeContainer4.TabStop = False
        '
        'RectangleShape15
        '
        Me.RectangleShape15.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RectangleShape15.BorderWidth = 2
        Me.RectangleShape15.Location = New System.Drawing.Point(1216, 16)
        Me.RectangleShape15.Name = "RectangleShape15"
        Me.RectangleShape15.Size = New System.Drawing.Size(100, 101)
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.PictureBox6)
        Me.TabPage2.Controls.Add(Me.msdsChk)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.CheckBox3)
        Me.TabPage2.Controls.Add(Me.CheckBox2)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Controls.Add(Me.ListSafety)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.RichTextBox1)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.ListProducts)
        Me.TabPage2.Controls.Add(Me.ListSystems)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.CheckSub)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.syscode)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.code)
        Me.TabPage2.Controls.Add(Me.ListPenetrating)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.ShapeContainer1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1362, 724)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Submittals"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(1228, 13)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(100, 101)
        Me.PictureBox6.TabIndex = 51
        Me.PictureBox6.TabStop = False
        '
        'msdsChk
        '
        Me.msdsChk.AutoSize = True
        Me.msdsChk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.msdsChk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msdsChk.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.msdsChk.Location = New System.Drawing.Point(382, 433)
        Me.msdsChk.Name = "msdsChk"
        Me.msdsChk.Size = New System.Drawing.Size(100, 17)
        Me.msdsChk.TabIndex = 27
        Me.msdsChk.Text = "Include MSDS"
        Me.msdsChk.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label27.Location = New System.Drawing.Point(40, 483)
        Me.Label27.MaximumSize = New System.Drawing.Size(164, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(148, 26)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "Submittals will be created in: "" c:\Renrilia\Pdf "" folder."
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CheckBox3.Location = New System.Drawing.Point(607, 313)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox3.TabIndex = 25
        Me.CheckBox3.Text = "Check / Uncheck all"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CheckBox2.Location = New System.Drawing.Point(413, 313)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox2.TabIndex = 24
        Me.CheckBox2.Text = "Check / Uncheck all"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.CheckBox1.Location = New System.Drawing.Point(223, 313)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox1.TabIndex = 23
        Me.CheckBox1.Text = "Check / Uncheck all"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ListSafety
        '
        Me.ListSafety.FormattingEnabled = True
        Me.ListSafety.Location = New System.Drawing.Point(836, 149)
        Me.ListSafety.Name = "ListSafety"
        Me.ListSafety.Size = New System.Drawing.Size(106, 82)
        Me.ListSafety.TabIndex = 22
        Me.ListSafety.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label8.Location = New System.Drawing.Point(419, 348)
        Me.Label8.MaximumSize = New System.Drawing.Size(164, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(138, 26)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Double Click on a system to review its specification"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.SystemColors.Info
        Me.RichTextBox1.Location = New System.Drawing.Point(413, 325)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(164, 47)
        Me.RichTextBox1.TabIndex = 19
        Me.RichTextBox1.Text = ""
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Button6.Location = New System.Drawing.Point(202, 423)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(157, 37)
        Me.Button6.TabIndex = 17
        Me.Button6.Text = "Close"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Button5.Location = New System.Drawing.Point(39, 423)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(157, 37)
        Me.Button5.TabIndex = 16
        Me.Button5.Tag = "1"
        Me.Button5.Text = "Create Submittal"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ListProducts
        '
        Me.ListProducts.CheckOnClick = True
        Me.ListProducts.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListProducts.FormattingEnabled = True
        Me.ListProducts.Location = New System.Drawing.Point(607, 105)
        Me.ListProducts.Name = "ListProducts"
        Me.ListProducts.Size = New System.Drawing.Size(164, 202)
        Me.ListProducts.TabIndex = 15
        '
        'ListSystems
        '
        Me.ListSystems.CheckOnClick = True
        Me.ListSystems.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListSystems.FormattingEnabled = True
        Me.ListSystems.Location = New System.Drawing.Point(413, 105)
        Me.ListSystems.Name = "ListSystems"
        Me.ListSystems.Size = New System.Drawing.Size(164, 202)
        Me.ListSystems.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(434, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Select Systems"
        '
        'CheckSub
        '
        Me.CheckSub.CheckOnClick = True
        Me.CheckSub.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckSub.FormattingEnabled = True
        Me.CheckSub.Location = New System.Drawing.Point(223, 105)
        Me.CheckSub.Name = "CheckSub"
        Me.CheckSub.Size = New System.Drawing.Size(164, 202)
        Me.CheckSub.TabIndex = 12
        Me.CheckSub.Tag = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Location = New System.Drawing.Point(638, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Select Products"
        '
        'syscode
        '
        Me.syscode.Location = New System.Drawing.Point(833, 116)
        Me.syscode.Name = "syscode"
        Me.syscode.Size = New System.Drawing.Size(110, 20)
        Me.syscode.TabIndex = 9
        Me.syscode.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Location = New System.Drawing.Point(243, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Select Sub Category"
        '
        'code
        '
        Me.code.Location = New System.Drawing.Point(833, 86)
        Me.code.Name = "code"
        Me.code.Size = New System.Drawing.Size(111, 20)
        Me.code.TabIndex = 6
        Me.code.Visible = False
        '
        'ListPenetrating
        '
        Me.ListPenetrating.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListPenetrating.FormattingEnabled = True
        Me.ListPenetrating.ItemHeight = 16
        Me.ListPenetrating.Location = New System.Drawing.Point(42, 107)
        Me.ListPenetrating.Name = "ListPenetrating"
        Me.ListPenetrating.Size = New System.Drawing.Size(159, 196)
        Me.ListPenetrating.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(51, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Select a Categroy"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape14, Me.RectangleShape5, Me.RectangleShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1356, 718)
        Me.ShapeContainer1.TabIndex = 21
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape14
        '
        Me.RectangleShape14.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RectangleShape14.BorderWidth = 2
        Me.RectangleShape14.Location = New System.Drawing.Point(1216, 16)
        Me.RectangleShape14.Name = "RectangleShape14"
        Me.RectangleShape14.Size = New System.Drawing.Size(100, 101)
        '
        'RectangleShape5
        '
        Me.RectangleShape5.BorderColor = System.Drawing.SystemColors.ButtonFace
        Me.RectangleShape5.Location = New System.Drawing.Point(366, 419)
        Me.RectangleShape5.Name = "RectangleShape5"
        Me.RectangleShape5.Size = New System.Drawing.Size(428, 38)
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RectangleShape1.BorderWidth = 2
        Me.RectangleShape1.Location = New System.Drawing.Point(13, 65)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(784, 332)
        Me.RectangleShape1.Tag = "1"
        '
        'Products
        '
        Me.Products.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Products.Controls.Add(Me.PictureBox2)
        Me.Products.Controls.Add(Me.Label10)
        Me.Products.Controls.Add(Me.Button8)
        Me.Products.Controls.Add(Me.cnbofsys)
        Me.Products.Controls.Add(Me.Label9)
        Me.Products.Controls.Add(Me.DTgridChooseProd)
        Me.Products.Controls.Add(Me.Button7)
        Me.Products.Controls.Add(Me.Button2)
        Me.Products.Controls.Add(Me.ListChooseDoc)
        Me.Products.Controls.Add(Me.ListChooseSafety)
        Me.Products.Controls.Add(Me.ListChooseProd)
        Me.Products.Controls.Add(Me.ShapeContainer3)
        Me.Products.ForeColor = System.Drawing.Color.White
        Me.Products.Location = New System.Drawing.Point(4, 22)
        Me.Products.Name = "Products"
        Me.Products.Padding = New System.Windows.Forms.Padding(3)
        Me.Products.Size = New System.Drawing.Size(1362, 724)
        Me.Products.TabIndex = 2
        Me.Products.Text = "Products"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(1228, 13)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 101)
        Me.PictureBox2.TabIndex = 59
        Me.PictureBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(65, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(163, 14)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "Click to choose a product"
        '
        'Button8
        '
        Me.Button8.FlatAppearance.BorderSize = 2
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(1075, 222)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(74, 48)
        Me.Button8.TabIndex = 46
        Me.Button8.Text = "Close"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'cnbofsys
        '
        Me.cnbofsys.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cnbofsys.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cnbofsys.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cnbofsys.ForeColor = System.Drawing.SystemColors.Window
        Me.cnbofsys.Location = New System.Drawing.Point(730, 179)
        Me.cnbofsys.Name = "cnbofsys"
        Me.cnbofsys.ReadOnly = True
        Me.cnbofsys.Size = New System.Drawing.Size(37, 13)
        Me.cnbofsys.TabIndex = 44
        Me.cnbofsys.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label9.Location = New System.Drawing.Point(598, 179)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(126, 13)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Number of system(s)"
        '
        'DTgridChooseProd
        '
        Me.DTgridChooseProd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DTgridChooseProd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DTgridChooseProd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DTgridChooseProd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewLinkColumn1, Me.DataGridViewImageColumn1})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.ControlLightLight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DTgridChooseProd.DefaultCellStyle = DataGridViewCellStyle6
        Me.DTgridChooseProd.Location = New System.Drawing.Point(22, 221)
        Me.DTgridChooseProd.Name = "DTgridChooseProd"
        Me.DTgridChooseProd.Size = New System.Drawing.Size(1030, 328)
        Me.DTgridChooseProd.TabIndex = 42
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Systems"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Pipe Size"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 250
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Insulation"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Sealant Depth"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Max Hole Size"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Backing Material"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewLinkColumn1
        '
        Me.DataGridViewLinkColumn1.HeaderText = "Click Here"
        Me.DataGridViewLinkColumn1.Name = "DataGridViewLinkColumn1"
        Me.DataGridViewLinkColumn1.Text = "Click Here Please"
        Me.DataGridViewLinkColumn1.ToolTipText = "Click to see documentation"
        Me.DataGridViewLinkColumn1.Visible = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Document"
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ToolTipText = "Click here to see the documents"
        Me.DataGridViewImageColumn1.Width = 80
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(246, 141)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(74, 48)
        Me.Button7.TabIndex = 4
        Me.Button7.Text = "MSDS"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(246, 76)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 48)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Product Description"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ListChooseDoc
        '
        Me.ListChooseDoc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListChooseDoc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListChooseDoc.ForeColor = System.Drawing.SystemColors.Menu
        Me.ListChooseDoc.FormattingEnabled = True
        Me.ListChooseDoc.ItemHeight = 16
        Me.ListChooseDoc.Location = New System.Drawing.Point(981, 76)
        Me.ListChooseDoc.Name = "ListChooseDoc"
        Me.ListChooseDoc.Size = New System.Drawing.Size(60, 116)
        Me.ListChooseDoc.TabIndex = 2
        Me.ListChooseDoc.Visible = False
        '
        'ListChooseSafety
        '
        Me.ListChooseSafety.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListChooseSafety.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListChooseSafety.ForeColor = System.Drawing.SystemColors.Menu
        Me.ListChooseSafety.FormattingEnabled = True
        Me.ListChooseSafety.ItemHeight = 16
        Me.ListChooseSafety.Location = New System.Drawing.Point(924, 76)
        Me.ListChooseSafety.Name = "ListChooseSafety"
        Me.ListChooseSafety.Size = New System.Drawing.Size(60, 116)
        Me.ListChooseSafety.TabIndex = 1
        Me.ListChooseSafety.Visible = False
        '
        'ListChooseProd
        '
        Me.ListChooseProd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListChooseProd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListChooseProd.ForeColor = System.Drawing.SystemColors.Menu
        Me.ListChooseProd.FormattingEnabled = True
        Me.ListChooseProd.ItemHeight = 16
        Me.ListChooseProd.Location = New System.Drawing.Point(61, 73)
        Me.ListChooseProd.Name = "ListChooseProd"
        Me.ListChooseProd.Size = New System.Drawing.Size(177, 116)
        Me.ListChooseProd.TabIndex = 0
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape13, Me.RectangleShape11, Me.RectangleShape10, Me.RectangleShape9, Me.RectangleShape8})
        Me.ShapeContainer3.Size = New System.Drawing.Size(1356, 718)
        Me.ShapeContainer3.TabIndex = 58
        Me.ShapeContainer3.TabStop = False
        '
        'RectangleShape13
        '
        Me.RectangleShape13.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RectangleShape13.BorderWidth = 2
        Me.RectangleShape13.Location = New System.Drawing.Point(1216, 16)
        Me.RectangleShape13.Name = "RectangleShape13"
        Me.RectangleShape13.Size = New System.Drawing.Size(100, 101)
        '
        'RectangleShape11
        '
        Me.RectangleShape11.BorderColor = System.Drawing.SystemColors.ButtonFace
        Me.RectangleShape11.BorderWidth = 3
        Me.RectangleShape11.Location = New System.Drawing.Point(652, 333)
        Me.RectangleShape11.Name = "RectangleShape11"
        Me.RectangleShape11.Size = New System.Drawing.Size(100, 101)
        '
        'RectangleShape10
        '
        Me.RectangleShape10.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RectangleShape10.BorderWidth = 2
        Me.RectangleShape10.Location = New System.Drawing.Point(644, 325)
        Me.RectangleShape10.Name = "RectangleShape10"
        Me.RectangleShape10.Size = New System.Drawing.Size(100, 101)
        '
        'RectangleShape9
        '
        Me.RectangleShape9.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RectangleShape9.BorderWidth = 2
        Me.RectangleShape9.Location = New System.Drawing.Point(636, 317)
        Me.RectangleShape9.Name = "RectangleShape9"
        Me.RectangleShape9.Size = New System.Drawing.Size(100, 101)
        '
        'RectangleShape8
        '
        Me.RectangleShape8.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RectangleShape8.BorderWidth = 2
        Me.RectangleShape8.Location = New System.Drawing.Point(628, 309)
        Me.RectangleShape8.Name = "RectangleShape8"
        Me.RectangleShape8.Size = New System.Drawing.Size(100, 101)
        '
        'Volume
        '
        Me.Volume.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Volume.Controls.Add(Me.PictureBox1)
        Me.Volume.Controls.Add(Me.NAJointLbl)
        Me.Volume.Controls.Add(Me.NaJoint)
        Me.Volume.Controls.Add(Me.JointdepthLbl)
        Me.Volume.Controls.Add(Me.JointDepth)
        Me.Volume.Controls.Add(Me.avgjointLbl)
        Me.Volume.Controls.Add(Me.AvgJoint)
        Me.Volume.Controls.Add(Me.lenJointLbl)
        Me.Volume.Controls.Add(Me.lenJoint)
        Me.Volume.Controls.Add(Me.Button9)
        Me.Volume.Controls.Add(Me.Label20)
        Me.Volume.Controls.Add(Me.numberTxt)
        Me.Volume.Controls.Add(Me.Label21)
        Me.Volume.Controls.Add(Me.TotalTxt)
        Me.Volume.Controls.Add(Me.Label19)
        Me.Volume.Controls.Add(Me.na2lbl)
        Me.Volume.Controls.Add(Me.na2txt)
        Me.Volume.Controls.Add(Me.pd2lbl)
        Me.Volume.Controls.Add(Me.pd2txt)
        Me.Volume.Controls.Add(Me.Label25)
        Me.Volume.Controls.Add(Me.Plength)
        Me.Volume.Controls.Add(Me.Label26)
        Me.Volume.Controls.Add(Me.Pwidth)
        Me.Volume.Controls.Add(Me.psizelbl)
        Me.Volume.Controls.Add(Me.hslenlbl)
        Me.Volume.Controls.Add(Me.lsizeTxt)
        Me.Volume.Controls.Add(Me.hswidLbl)
        Me.Volume.Controls.Add(Me.hsizeTxt)
        Me.Volume.Controls.Add(Me.HZlbl)
        Me.Volume.Controls.Add(Me.Label18)
        Me.Volume.Controls.Add(Me.ListCalcType)
        Me.Volume.Controls.Add(Me.Label24)
        Me.Volume.Controls.Add(Me.Label22)
        Me.Volume.Controls.Add(Me.Label23)
        Me.Volume.Controls.Add(Me.SideTrack)
        Me.Volume.Controls.Add(Me.nalbl)
        Me.Volume.Controls.Add(Me.NAtxt)
        Me.Volume.Controls.Add(Me.pdlbl)
        Me.Volume.Controls.Add(Me.PDtxt)
        Me.Volume.Controls.Add(Me.dplbl)
        Me.Volume.Controls.Add(Me.DPtxt)
        Me.Volume.Controls.Add(Me.dhlbl)
        Me.Volume.Controls.Add(Me.DHtxt)
        Me.Volume.Controls.Add(Me.Label17)
        Me.Volume.Controls.Add(Me.Label16)
        Me.Volume.Controls.Add(Me.Label15)
        Me.Volume.Controls.Add(Me.TypeTrack)
        Me.Volume.Controls.Add(Me.Label14)
        Me.Volume.Controls.Add(Me.Label13)
        Me.Volume.Controls.Add(Me.Label12)
        Me.Volume.Controls.Add(Me.UnitTrack)
        Me.Volume.Controls.Add(Me.Label11)
        Me.Volume.Controls.Add(Me.ListCalcProd)
        Me.Volume.Controls.Add(Me.ShapeContainer2)
        Me.Volume.Location = New System.Drawing.Point(4, 22)
        Me.Volume.Name = "Volume"
        Me.Volume.Padding = New System.Windows.Forms.Padding(3)
        Me.Volume.Size = New System.Drawing.Size(1362, 724)
        Me.Volume.TabIndex = 3
        Me.Volume.Text = "Volume Calculator"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1228, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 101)
        Me.PictureBox1.TabIndex = 56
        Me.PictureBox1.TabStop = False
        '
        'NAJointLbl
        '
        Me.NAJointLbl.AutoSize = True
        Me.NAJointLbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NAJointLbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.NAJointLbl.Location = New System.Drawing.Point(596, 362)
        Me.NAJointLbl.Name = "NAJointLbl"
        Me.NAJointLbl.Size = New System.Drawing.Size(139, 13)
        Me.NAJointLbl.TabIndex = 55
        Me.NAJointLbl.Text = "Number of applications:"
        Me.NAJointLbl.Visible = False
        '
        'NaJoint
        '
        Me.NaJoint.Location = New System.Drawing.Point(743, 360)
        Me.NaJoint.Name = "NaJoint"
        Me.NaJoint.Size = New System.Drawing.Size(29, 20)
        Me.NaJoint.TabIndex = 54
        Me.NaJoint.Text = "1"
        Me.NaJoint.Visible = False
        '
        'JointdepthLbl
        '
        Me.JointdepthLbl.AutoSize = True
        Me.JointdepthLbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JointdepthLbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.JointdepthLbl.Location = New System.Drawing.Point(441, 362)
        Me.JointdepthLbl.Name = "JointdepthLbl"
        Me.JointdepthLbl.Size = New System.Drawing.Size(89, 13)
        Me.JointdepthLbl.TabIndex = 53
        Me.JointdepthLbl.Text = "Sealant depth:"
        Me.JointdepthLbl.Visible = False
        '
        'JointDepth
        '
        Me.JointDepth.Location = New System.Drawing.Point(534, 360)
        Me.JointDepth.Name = "JointDepth"
        Me.JointDepth.Size = New System.Drawing.Size(29, 20)
        Me.JointDepth.TabIndex = 52
        Me.JointDepth.Text = "0"
        Me.JointDepth.Visible = False
        '
        'avgjointLbl
        '
        Me.avgjointLbl.AutoSize = True
        Me.avgjointLbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.avgjointLbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.avgjointLbl.Location = New System.Drawing.Point(244, 362)
        Me.avgjointLbl.Name = "avgjointLbl"
        Me.avgjointLbl.Size = New System.Drawing.Size(118, 13)
        Me.avgjointLbl.TabIndex = 51
        Me.avgjointLbl.Text = "Average joint width"
        Me.avgjointLbl.Visible = False
        '
        'AvgJoint
        '
        Me.AvgJoint.Location = New System.Drawing.Point(367, 359)
        Me.AvgJoint.Name = "AvgJoint"
        Me.AvgJoint.Size = New System.Drawing.Size(29, 20)
        Me.AvgJoint.TabIndex = 50
        Me.AvgJoint.Text = "0"
        Me.AvgJoint.Visible = False
        '
        'lenJointLbl
        '
        Me.lenJointLbl.AutoSize = True
        Me.lenJointLbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lenJointLbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.lenJointLbl.Location = New System.Drawing.Point(51, 362)
        Me.lenJointLbl.Name = "lenJointLbl"
        Me.lenJointLbl.Size = New System.Drawing.Size(131, 13)
        Me.lenJointLbl.TabIndex = 49
        Me.lenJointLbl.Text = "Length of joint in feet:"
        Me.lenJointLbl.Visible = False
        '
        'lenJoint
        '
        Me.lenJoint.Location = New System.Drawing.Point(190, 359)
        Me.lenJoint.Name = "lenJoint"
        Me.lenJoint.Size = New System.Drawing.Size(29, 20)
        Me.lenJoint.TabIndex = 48
        Me.lenJoint.Text = "0"
        Me.lenJoint.Visible = False
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Button9.Location = New System.Drawing.Point(852, 429)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(74, 69)
        Me.Button9.TabIndex = 47
        Me.Button9.Text = "Close"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label20.Location = New System.Drawing.Point(596, 457)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(131, 13)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "Number of containers:"
        '
        'numberTxt
        '
        Me.numberTxt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numberTxt.Location = New System.Drawing.Point(733, 455)
        Me.numberTxt.Name = "numberTxt"
        Me.numberTxt.ReadOnly = True
        Me.numberTxt.Size = New System.Drawing.Size(52, 22)
        Me.numberTxt.TabIndex = 42
        Me.numberTxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label21.Location = New System.Drawing.Point(61, 457)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 13)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "Total cubic inches:"
        '
        'TotalTxt
        '
        Me.TotalTxt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalTxt.Location = New System.Drawing.Point(207, 455)
        Me.TotalTxt.Name = "TotalTxt"
        Me.TotalTxt.ReadOnly = True
        Me.TotalTxt.Size = New System.Drawing.Size(78, 22)
        Me.TotalTxt.TabIndex = 40
        Me.TotalTxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label19.Location = New System.Drawing.Point(404, 435)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 13)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Results"
        '
        'na2lbl
        '
        Me.na2lbl.AutoSize = True
        Me.na2lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.na2lbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.na2lbl.Location = New System.Drawing.Point(593, 238)
        Me.na2lbl.Name = "na2lbl"
        Me.na2lbl.Size = New System.Drawing.Size(139, 13)
        Me.na2lbl.TabIndex = 38
        Me.na2lbl.Text = "Number of applications:"
        Me.na2lbl.Visible = False
        '
        'na2txt
        '
        Me.na2txt.Location = New System.Drawing.Point(651, 261)
        Me.na2txt.Name = "na2txt"
        Me.na2txt.Size = New System.Drawing.Size(29, 20)
        Me.na2txt.TabIndex = 37
        Me.na2txt.Visible = False
        '
        'pd2lbl
        '
        Me.pd2lbl.AutoSize = True
        Me.pd2lbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pd2lbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.pd2lbl.Location = New System.Drawing.Point(438, 238)
        Me.pd2lbl.Name = "pd2lbl"
        Me.pd2lbl.Size = New System.Drawing.Size(90, 13)
        Me.pd2lbl.TabIndex = 36
        Me.pd2lbl.Text = "Product depth:"
        Me.pd2lbl.Visible = False
        '
        'pd2txt
        '
        Me.pd2txt.Location = New System.Drawing.Point(467, 262)
        Me.pd2txt.Name = "pd2txt"
        Me.pd2txt.Size = New System.Drawing.Size(29, 20)
        Me.pd2txt.TabIndex = 35
        Me.pd2txt.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label25.Location = New System.Drawing.Point(245, 295)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(46, 13)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "Length"
        Me.Label25.Visible = False
        '
        'Plength
        '
        Me.Plength.Location = New System.Drawing.Point(299, 290)
        Me.Plength.Name = "Plength"
        Me.Plength.Size = New System.Drawing.Size(29, 20)
        Me.Plength.TabIndex = 33
        Me.Plength.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label26.Location = New System.Drawing.Point(245, 266)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 13)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "Width"
        Me.Label26.Visible = False
        '
        'Pwidth
        '
        Me.Pwidth.Location = New System.Drawing.Point(299, 261)
        Me.Pwidth.Name = "Pwidth"
        Me.Pwidth.Size = New System.Drawing.Size(29, 20)
        Me.Pwidth.TabIndex = 31
        Me.Pwidth.Visible = False
        '
        'psizelbl
        '
        Me.psizelbl.AutoSize = True
        Me.psizelbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.psizelbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.psizelbl.Location = New System.Drawing.Point(219, 238)
        Me.psizelbl.Name = "psizelbl"
        Me.psizelbl.Size = New System.Drawing.Size(131, 13)
        Me.psizelbl.TabIndex = 30
        Me.psizelbl.Text = "Penetrating item size:"
        Me.psizelbl.Visible = False
        '
        'hslenlbl
        '
        Me.hslenlbl.AutoSize = True
        Me.hslenlbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hslenlbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.hslenlbl.Location = New System.Drawing.Point(51, 296)
        Me.hslenlbl.Name = "hslenlbl"
        Me.hslenlbl.Size = New System.Drawing.Size(46, 13)
        Me.hslenlbl.TabIndex = 29
        Me.hslenlbl.Text = "Length"
        Me.hslenlbl.Visible = False
        '
        'lsizeTxt
        '
        Me.lsizeTxt.Location = New System.Drawing.Point(105, 291)
        Me.lsizeTxt.Name = "lsizeTxt"
        Me.lsizeTxt.Size = New System.Drawing.Size(29, 20)
        Me.lsizeTxt.TabIndex = 28
        Me.lsizeTxt.Visible = False
        '
        'hswidLbl
        '
        Me.hswidLbl.AutoSize = True
        Me.hswidLbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hswidLbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.hswidLbl.Location = New System.Drawing.Point(51, 267)
        Me.hswidLbl.Name = "hswidLbl"
        Me.hswidLbl.Size = New System.Drawing.Size(40, 13)
        Me.hswidLbl.TabIndex = 27
        Me.hswidLbl.Text = "Width"
        Me.hswidLbl.Visible = False
        '
        'hsizeTxt
        '
        Me.hsizeTxt.Location = New System.Drawing.Point(105, 262)
        Me.hsizeTxt.Name = "hsizeTxt"
        Me.hsizeTxt.Size = New System.Drawing.Size(29, 20)
        Me.hsizeTxt.TabIndex = 26
        Me.hsizeTxt.Visible = False
        '
        'HZlbl
        '
        Me.HZlbl.AutoSize = True
        Me.HZlbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HZlbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.HZlbl.Location = New System.Drawing.Point(51, 238)
        Me.HZlbl.Name = "HZlbl"
        Me.HZlbl.Size = New System.Drawing.Size(57, 13)
        Me.HZlbl.TabIndex = 25
        Me.HZlbl.Text = "Hole size"
        Me.HZlbl.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label18.Location = New System.Drawing.Point(837, 142)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 13)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "Select type"
        '
        'ListCalcType
        '
        Me.ListCalcType.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListCalcType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListCalcType.ForeColor = System.Drawing.SystemColors.Info
        Me.ListCalcType.FormattingEnabled = True
        Me.ListCalcType.Location = New System.Drawing.Point(839, 159)
        Me.ListCalcType.Name = "ListCalcType"
        Me.ListCalcType.Size = New System.Drawing.Size(159, 134)
        Me.ListCalcType.TabIndex = 23
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label24.Location = New System.Drawing.Point(901, 44)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 13)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Side"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label22.Location = New System.Drawing.Point(951, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 13)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "Wall"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label23.Location = New System.Drawing.Point(849, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 13)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "Floor"
        '
        'SideTrack
        '
        Me.SideTrack.Location = New System.Drawing.Point(899, 77)
        Me.SideTrack.Maximum = 2
        Me.SideTrack.Minimum = 1
        Me.SideTrack.Name = "SideTrack"
        Me.SideTrack.Size = New System.Drawing.Size(40, 45)
        Me.SideTrack.TabIndex = 19
        Me.SideTrack.Value = 1
        '
        'nalbl
        '
        Me.nalbl.AutoSize = True
        Me.nalbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nalbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.nalbl.Location = New System.Drawing.Point(593, 181)
        Me.nalbl.Name = "nalbl"
        Me.nalbl.Size = New System.Drawing.Size(139, 13)
        Me.nalbl.TabIndex = 18
        Me.nalbl.Text = "Number of applications:"
        '
        'NAtxt
        '
        Me.NAtxt.Location = New System.Drawing.Point(740, 179)
        Me.NAtxt.Name = "NAtxt"
        Me.NAtxt.Size = New System.Drawing.Size(29, 20)
        Me.NAtxt.TabIndex = 17
        Me.NAtxt.Text = "1"
        '
        'pdlbl
        '
        Me.pdlbl.AutoSize = True
        Me.pdlbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pdlbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.pdlbl.Location = New System.Drawing.Point(438, 181)
        Me.pdlbl.Name = "pdlbl"
        Me.pdlbl.Size = New System.Drawing.Size(90, 13)
        Me.pdlbl.TabIndex = 16
        Me.pdlbl.Text = "Product depth:"
        '
        'PDtxt
        '
        Me.PDtxt.Location = New System.Drawing.Point(531, 179)
        Me.PDtxt.Name = "PDtxt"
        Me.PDtxt.Size = New System.Drawing.Size(29, 20)
        Me.PDtxt.TabIndex = 15
        Me.PDtxt.Text = "0"
        '
        'dplbl
        '
        Me.dplbl.AutoSize = True
        Me.dplbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dplbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.dplbl.Location = New System.Drawing.Point(205, 181)
        Me.dplbl.Name = "dplbl"
        Me.dplbl.Size = New System.Drawing.Size(176, 13)
        Me.dplbl.TabIndex = 14
        Me.dplbl.Text = "Diameter of penetrating item:"
        '
        'DPtxt
        '
        Me.DPtxt.Location = New System.Drawing.Point(384, 179)
        Me.DPtxt.Name = "DPtxt"
        Me.DPtxt.Size = New System.Drawing.Size(29, 20)
        Me.DPtxt.TabIndex = 13
        Me.DPtxt.Text = "0"
        '
        'dhlbl
        '
        Me.dhlbl.AutoSize = True
        Me.dhlbl.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dhlbl.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.dhlbl.Location = New System.Drawing.Point(51, 181)
        Me.dhlbl.Name = "dhlbl"
        Me.dhlbl.Size = New System.Drawing.Size(105, 13)
        Me.dhlbl.TabIndex = 12
        Me.dhlbl.Text = "Diameter of Hole:"
        '
        'DHtxt
        '
        Me.DHtxt.Location = New System.Drawing.Point(158, 179)
        Me.DHtxt.Name = "DHtxt"
        Me.DHtxt.Size = New System.Drawing.Size(29, 20)
        Me.DHtxt.TabIndex = 11
        Me.DHtxt.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label17.Location = New System.Drawing.Point(711, 44)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Construction Joint"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label16.Location = New System.Drawing.Point(570, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(76, 13)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "Rectangular"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label15.Location = New System.Drawing.Point(415, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Circular"
        '
        'TypeTrack
        '
        Me.TypeTrack.LargeChange = 1
        Me.TypeTrack.Location = New System.Drawing.Point(418, 77)
        Me.TypeTrack.Maximum = 2
        Me.TypeTrack.Name = "TypeTrack"
        Me.TypeTrack.Size = New System.Drawing.Size(399, 45)
        Me.TypeTrack.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label14.Location = New System.Drawing.Point(307, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Centimeters"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label13.Location = New System.Drawing.Point(205, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Inches"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label12.Location = New System.Drawing.Point(221, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 13)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Unit of measurment"
        '
        'UnitTrack
        '
        Me.UnitTrack.Location = New System.Drawing.Point(259, 77)
        Me.UnitTrack.Maximum = 1
        Me.UnitTrack.Name = "UnitTrack"
        Me.UnitTrack.Size = New System.Drawing.Size(40, 45)
        Me.UnitTrack.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label11.Location = New System.Drawing.Point(38, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(99, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Select a product"
        '
        'ListCalcProd
        '
        Me.ListCalcProd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListCalcProd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListCalcProd.ForeColor = System.Drawing.SystemColors.Info
        Me.ListCalcProd.FormattingEnabled = True
        Me.ListCalcProd.Location = New System.Drawing.Point(40, 71)
        Me.ListCalcProd.Name = "ListCalcProd"
        Me.ListCalcProd.Size = New System.Drawing.Size(134, 56)
        Me.ListCalcProd.TabIndex = 0
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape6, Me.RectangleShape4, Me.RectangleShape7, Me.Rect3, Me.Rect2, Me.Rect1, Me.RectangleShape3, Me.RectangleShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(1356, 718)
        Me.ShapeContainer2.TabIndex = 6
        Me.ShapeContainer2.TabStop = False
        '
        'RectangleShape6
        '
        Me.RectangleShape6.BorderColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RectangleShape6.BorderWidth = 2
        Me.RectangleShape6.Location = New System.Drawing.Point(1216, 16)
        Me.RectangleShape6.Name = "RectangleShape6"
        Me.RectangleShape6.Size = New System.Drawing.Size(100, 101)
        '
        'RectangleShape4
        '
        Me.RectangleShape4.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.RectangleShape4.BorderWidth = 2
        Me.RectangleShape4.Location = New System.Drawing.Point(40, 426)
        Me.RectangleShape4.Name = "RectangleShape4"
        Me.RectangleShape4.Size = New System.Drawing.Size(778, 68)
        '
        'RectangleShape7
        '
        Me.RectangleShape7.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.RectangleShape7.BorderWidth = 2
        Me.RectangleShape7.Location = New System.Drawing.Point(837, 70)
        Me.RectangleShape7.Name = "RectangleShape7"
        Me.RectangleShape7.Size = New System.Drawing.Size(157, 53)
        '
        'Rect3
        '
        Me.Rect3.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.Rect3.BorderWidth = 2
        Me.Rect3.Location = New System.Drawing.Point(39, 336)
        Me.Rect3.Name = "Rect3"
        Me.Rect3.Size = New System.Drawing.Size(778, 53)
        Me.Rect3.Visible = False
        '
        'Rect2
        '
        Me.Rect2.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.Rect2.BorderWidth = 2
        Me.Rect2.Location = New System.Drawing.Point(38, 231)
        Me.Rect2.Name = "Rect2"
        Me.Rect2.Size = New System.Drawing.Size(778, 84)
        Me.Rect2.Visible = False
        '
        'Rect1
        '
        Me.Rect1.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.Rect1.BorderWidth = 2
        Me.Rect1.Location = New System.Drawing.Point(37, 158)
        Me.Rect1.Name = "Rect1"
        Me.Rect1.Size = New System.Drawing.Size(778, 53)
        '
        'RectangleShape3
        '
        Me.RectangleShape3.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.RectangleShape3.BorderWidth = 2
        Me.RectangleShape3.Location = New System.Drawing.Point(415, 70)
        Me.RectangleShape3.Name = "RectangleShape3"
        Me.RectangleShape3.Size = New System.Drawing.Size(399, 53)
        '
        'RectangleShape2
        '
        Me.RectangleShape2.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.RectangleShape2.BorderWidth = 2
        Me.RectangleShape2.Location = New System.Drawing.Point(192, 70)
        Me.RectangleShape2.Name = "RectangleShape2"
        Me.RectangleShape2.Size = New System.Drawing.Size(197, 53)
        '
        'TestCode
        '
        Me.TestCode.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.TestCode.Location = New System.Drawing.Point(693, 16)
        Me.TestCode.Name = "TestCode"
        Me.TestCode.Size = New System.Drawing.Size(112, 24)
        Me.TestCode.TabIndex = 40
        Me.TestCode.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 400
        '
        'TeamLBL
        '
        Me.TeamLBL.AutoSize = True
        Me.TeamLBL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TeamLBL.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.TeamLBL.Location = New System.Drawing.Point(954, 9)
        Me.TeamLBL.Name = "TeamLBL"
        Me.TeamLBL.Size = New System.Drawing.Size(285, 19)
        Me.TeamLBL.TabIndex = 41
        Me.TeamLBL.Text = "RenriLia FireStop Solution Guide"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1240, 729)
        Me.Controls.Add(Me.TeamLBL)
        Me.Controls.Add(Me.submittal)
        Me.Controls.Add(Me.TestCode)
        Me.Name = "Form1"
        Me.Text = "RenriLia Fire Stop Solution Guide"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.submittal.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DtgridSys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Products.ResumeLayout(False)
        Me.Products.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTgridChooseProd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Volume.ResumeLayout(False)
        Me.Volume.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitTrack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
