<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXNERIX_Lease
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserRentalAgreementSetListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RASetCountUsageHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateRASetsCountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpTopicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickSupportModuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_Proj = New System.Windows.Forms.Label()
        Me.Cmd_Proj = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Lbl_Count = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tx1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tx2 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Tx44 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Tx45 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Tx3 = New System.Windows.Forms.TextBox()
        Me.Tx4 = New System.Windows.Forms.TextBox()
        Me.Tx5 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt1 = New System.Windows.Forms.Button()
        Me.Chk1 = New System.Windows.Forms.CheckBox()
        Me.Tx6 = New System.Windows.Forms.TextBox()
        Me.Tx7 = New System.Windows.Forms.TextBox()
        Me.Tx8 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt2 = New System.Windows.Forms.Button()
        Me.Chk2 = New System.Windows.Forms.CheckBox()
        Me.Tx9 = New System.Windows.Forms.TextBox()
        Me.Tx10 = New System.Windows.Forms.TextBox()
        Me.Tx11 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt3 = New System.Windows.Forms.Button()
        Me.Chk3 = New System.Windows.Forms.CheckBox()
        Me.Tx12 = New System.Windows.Forms.TextBox()
        Me.Tx13 = New System.Windows.Forms.TextBox()
        Me.Tx14 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt4 = New System.Windows.Forms.Button()
        Me.Chk4 = New System.Windows.Forms.CheckBox()
        Me.Tx15 = New System.Windows.Forms.TextBox()
        Me.Tx16 = New System.Windows.Forms.TextBox()
        Me.Tx17 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt5 = New System.Windows.Forms.Button()
        Me.Chk5 = New System.Windows.Forms.CheckBox()
        Me.Tx18 = New System.Windows.Forms.TextBox()
        Me.Tx19 = New System.Windows.Forms.TextBox()
        Me.Tx20 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt6 = New System.Windows.Forms.Button()
        Me.Chk6 = New System.Windows.Forms.CheckBox()
        Me.Tx21 = New System.Windows.Forms.TextBox()
        Me.Tx22 = New System.Windows.Forms.TextBox()
        Me.Tx23 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt7 = New System.Windows.Forms.Button()
        Me.Chk7 = New System.Windows.Forms.CheckBox()
        Me.Tx24 = New System.Windows.Forms.TextBox()
        Me.Tx25 = New System.Windows.Forms.TextBox()
        Me.Tx26 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt8 = New System.Windows.Forms.Button()
        Me.Chk8 = New System.Windows.Forms.CheckBox()
        Me.Tx38 = New System.Windows.Forms.TextBox()
        Me.Tx39 = New System.Windows.Forms.TextBox()
        Me.Tx40 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt9 = New System.Windows.Forms.Button()
        Me.Chk9 = New System.Windows.Forms.CheckBox()
        Me.Tx41 = New System.Windows.Forms.TextBox()
        Me.Tx42 = New System.Windows.Forms.TextBox()
        Me.Tx43 = New System.Windows.Forms.TextBox()
        Me.Cmd_Tnt10 = New System.Windows.Forms.Button()
        Me.Chk10 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Tx27 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Tx28 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Tx29 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Tx30 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Tx31 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Tx32 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Tx33 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Tx34 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Tx35 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Tx36 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Cmd_Retrieve = New System.Windows.Forms.Button()
        Me.Cmd_Save = New System.Windows.Forms.Button()
        Me.Cmd_Clear = New System.Windows.Forms.Button()
        Me.Cmd_Print = New System.Windows.Forms.Button()
        Me.Cmd_FHA = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.PrintToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(885, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserRentalAgreementSetListToolStripMenuItem, Me.RASetCountUsageHistoryToolStripMenuItem, Me.UpdateRASetsCountToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'UserRentalAgreementSetListToolStripMenuItem
        '
        Me.UserRentalAgreementSetListToolStripMenuItem.Name = "UserRentalAgreementSetListToolStripMenuItem"
        Me.UserRentalAgreementSetListToolStripMenuItem.Text = "User Rental Agreement Set List"
        '
        'RASetCountUsageHistoryToolStripMenuItem
        '
        Me.RASetCountUsageHistoryToolStripMenuItem.Name = "RASetCountUsageHistoryToolStripMenuItem"
        Me.RASetCountUsageHistoryToolStripMenuItem.Text = "RA Set Count Usage History"
        '
        'UpdateRASetsCountToolStripMenuItem
        '
        Me.UpdateRASetsCountToolStripMenuItem.Name = "UpdateRASetsCountToolStripMenuItem"
        Me.UpdateRASetsCountToolStripMenuItem.Text = "Update RA Sets Count"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpTopicsToolStripMenuItem, Me.QuickSupportModuleToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'HelpTopicsToolStripMenuItem
        '
        Me.HelpTopicsToolStripMenuItem.Name = "HelpTopicsToolStripMenuItem"
        Me.HelpTopicsToolStripMenuItem.Text = "Help Topics"
        '
        'QuickSupportModuleToolStripMenuItem
        '
        Me.QuickSupportModuleToolStripMenuItem.Name = "QuickSupportModuleToolStripMenuItem"
        Me.QuickSupportModuleToolStripMenuItem.Text = "Quick Support Module"
        Me.QuickSupportModuleToolStripMenuItem.Visible = False
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Project:"
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Lbl_Proj
        '
        Me.Lbl_Proj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Proj.Location = New System.Drawing.Point(75, 32)
        Me.Lbl_Proj.Name = "Lbl_Proj"
        Me.Lbl_Proj.Size = New System.Drawing.Size(390, 20)
        Me.Lbl_Proj.Text = ""
        '
        'Cmd_Proj
        '
        Me.Cmd_Proj.Location = New System.Drawing.Point(472, 30)
        Me.Cmd_Proj.Name = "Cmd_Proj"
        Me.Cmd_Proj.Size = New System.Drawing.Size(110, 24)
        Me.Cmd_Proj.TabIndex = 1
        Me.Cmd_Proj.Text = "&Project Selection"
        Me.Cmd_Proj.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(600, 35)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Rental Agreement Sets remaining:"
        '
        'Lbl_Count
        '
        Me.Lbl_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Count.Location = New System.Drawing.Point(775, 32)
        Me.Lbl_Count.Name = "Lbl_Count"
        Me.Lbl_Count.Size = New System.Drawing.Size(60, 20)
        Me.Lbl_Count.Text = "0"
        Me.Lbl_Count.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(845, 28)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Unit Number"
        '
        'Tx1
        '
        Me.Tx1.Location = New System.Drawing.Point(85, 66)
        Me.Tx1.Name = "Tx1"
        Me.Tx1.Size = New System.Drawing.Size(80, 20)
        Me.Tx1.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(175, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Unit Address"
        '
        'Tx2
        '
        Me.Tx2.Location = New System.Drawing.Point(250, 66)
        Me.Tx2.Name = "Tx2"
        Me.Tx2.Size = New System.Drawing.Size(250, 20)
        Me.Tx2.TabIndex = 4
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(510, 69)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Unit City"
        '
        'Tx44
        '
        Me.Tx44.Location = New System.Drawing.Point(565, 66)
        Me.Tx44.Name = "Tx44"
        Me.Tx44.Size = New System.Drawing.Size(160, 20)
        Me.Tx44.TabIndex = 5
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(735, 69)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Unit Zip"
        '
        'Tx45
        '
        Me.Tx45.Location = New System.Drawing.Point(790, 66)
        Me.Tx45.Name = "Tx45"
        Me.Tx45.Size = New System.Drawing.Size(83, 20)
        Me.Tx45.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Tx3)
        Me.GroupBox1.Controls.Add(Me.Tx4)
        Me.GroupBox1.Controls.Add(Me.Tx5)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt1)
        Me.GroupBox1.Controls.Add(Me.Chk1)
        Me.GroupBox1.Controls.Add(Me.Tx6)
        Me.GroupBox1.Controls.Add(Me.Tx7)
        Me.GroupBox1.Controls.Add(Me.Tx8)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt2)
        Me.GroupBox1.Controls.Add(Me.Chk2)
        Me.GroupBox1.Controls.Add(Me.Tx9)
        Me.GroupBox1.Controls.Add(Me.Tx10)
        Me.GroupBox1.Controls.Add(Me.Tx11)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt3)
        Me.GroupBox1.Controls.Add(Me.Chk3)
        Me.GroupBox1.Controls.Add(Me.Tx12)
        Me.GroupBox1.Controls.Add(Me.Tx13)
        Me.GroupBox1.Controls.Add(Me.Tx14)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt4)
        Me.GroupBox1.Controls.Add(Me.Chk4)
        Me.GroupBox1.Controls.Add(Me.Tx15)
        Me.GroupBox1.Controls.Add(Me.Tx16)
        Me.GroupBox1.Controls.Add(Me.Tx17)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt5)
        Me.GroupBox1.Controls.Add(Me.Chk5)
        Me.GroupBox1.Controls.Add(Me.Tx18)
        Me.GroupBox1.Controls.Add(Me.Tx19)
        Me.GroupBox1.Controls.Add(Me.Tx20)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt6)
        Me.GroupBox1.Controls.Add(Me.Chk6)
        Me.GroupBox1.Controls.Add(Me.Tx21)
        Me.GroupBox1.Controls.Add(Me.Tx22)
        Me.GroupBox1.Controls.Add(Me.Tx23)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt7)
        Me.GroupBox1.Controls.Add(Me.Chk7)
        Me.GroupBox1.Controls.Add(Me.Tx24)
        Me.GroupBox1.Controls.Add(Me.Tx25)
        Me.GroupBox1.Controls.Add(Me.Tx26)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt8)
        Me.GroupBox1.Controls.Add(Me.Chk8)
        Me.GroupBox1.Controls.Add(Me.Tx38)
        Me.GroupBox1.Controls.Add(Me.Tx39)
        Me.GroupBox1.Controls.Add(Me.Tx40)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt9)
        Me.GroupBox1.Controls.Add(Me.Chk9)
        Me.GroupBox1.Controls.Add(Me.Tx41)
        Me.GroupBox1.Controls.Add(Me.Tx42)
        Me.GroupBox1.Controls.Add(Me.Tx43)
        Me.GroupBox1.Controls.Add(Me.Cmd_Tnt10)
        Me.GroupBox1.Controls.Add(Me.Chk10)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(861, 300)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Family Members "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Head"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(35, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Name"
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(300, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Birth Date (MMDDYYYY)"
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(450, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Relationship to Head"
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(730, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Alien"
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Tx3
        '
        Me.Tx3.Location = New System.Drawing.Point(35, 40)
        Me.Tx3.Name = "Tx3"
        Me.Tx3.Size = New System.Drawing.Size(255, 20)
        Me.Tx3.TabIndex = 8
        '
        'Tx4
        '
        Me.Tx4.Location = New System.Drawing.Point(300, 40)
        Me.Tx4.Name = "Tx4"
        Me.Tx4.Size = New System.Drawing.Size(140, 20)
        Me.Tx4.TabIndex = 9
        '
        'Tx5
        '
        Me.Tx5.Location = New System.Drawing.Point(450, 40)
        Me.Tx5.Name = "Tx5"
        Me.Tx5.Size = New System.Drawing.Size(220, 20)
        Me.Tx5.TabIndex = 10
        '
        'Cmd_Tnt1
        '
        Me.Cmd_Tnt1.Location = New System.Drawing.Point(675, 39)
        Me.Cmd_Tnt1.Name = "Cmd_Tnt1"
        Me.Cmd_Tnt1.Size = New System.Drawing.Size(30, 22)
        Me.Cmd_Tnt1.TabIndex = 11
        Me.Cmd_Tnt1.Text = "..."
        Me.Cmd_Tnt1.UseVisualStyleBackColor = True
        '
        'Chk1
        '
        Me.Chk1.AutoSize = True
        Me.Chk1.Location = New System.Drawing.Point(738, 43)
        Me.Chk1.Name = "Chk1"
        Me.Chk1.Size = New System.Drawing.Size(15, 14)
        Me.Chk1.TabIndex = 12
        Me.Chk1.UseVisualStyleBackColor = True
        '
        'Tx6
        '
        Me.Tx6.Location = New System.Drawing.Point(35, 65)
        Me.Tx6.Name = "Tx6"
        Me.Tx6.Size = New System.Drawing.Size(255, 20)
        Me.Tx6.TabIndex = 13
        '
        'Tx7
        '
        Me.Tx7.Location = New System.Drawing.Point(300, 65)
        Me.Tx7.Name = "Tx7"
        Me.Tx7.Size = New System.Drawing.Size(140, 20)
        Me.Tx7.TabIndex = 14
        '
        'Tx8
        '
        Me.Tx8.Location = New System.Drawing.Point(450, 65)
        Me.Tx8.Name = "Tx8"
        Me.Tx8.Size = New System.Drawing.Size(220, 20)
        Me.Tx8.TabIndex = 15
        '
        'Cmd_Tnt2
        '
        Me.Cmd_Tnt2.Location = New System.Drawing.Point(675, 64)
        Me.Cmd_Tnt2.Name = "Cmd_Tnt2"
        Me.Cmd_Tnt2.Size = New System.Drawing.Size(30, 22)
        Me.Cmd_Tnt2.TabIndex = 16
        Me.Cmd_Tnt2.Text = "..."
        Me.Cmd_Tnt2.UseVisualStyleBackColor = True
        '
        'Chk2
        '
        Me.Chk2.AutoSize = True
        Me.Chk2.Location = New System.Drawing.Point(738, 68)
        Me.Chk2.Name = "Chk2"
        Me.Chk2.Size = New System.Drawing.Size(15, 14)
        Me.Chk2.TabIndex = 17
        Me.Chk2.UseVisualStyleBackColor = True
        '
        'Tx9
        '
        Me.Tx9.Location = New System.Drawing.Point(35, 90)
        Me.Tx9.Name = "Tx9"
        Me.Tx9.Size = New System.Drawing.Size(255, 20)
        Me.Tx9.TabIndex = 18
        '
        'Tx10
        '
        Me.Tx10.Location = New System.Drawing.Point(300, 90)
        Me.Tx10.Name = "Tx10"
        Me.Tx10.Size = New System.Drawing.Size(140, 20)
        Me.Tx10.TabIndex = 19
        '
        'Tx11
        '
        Me.Tx11.Location = New System.Drawing.Point(450, 90)
        Me.Tx11.Name = "Tx11"
        Me.Tx11.Size = New System.Drawing.Size(220, 20)
        Me.Tx11.TabIndex = 20
        '
        'Cmd_Tnt3
        '
        Me.Cmd_Tnt3.Location = New System.Drawing.Point(675, 89)
        Me.Cmd_Tnt3.Name = "Cmd_Tnt3"
        Me.Cmd_Tnt3.Size = New System.Drawing.Size(30, 22)
        Me.Cmd_Tnt3.TabIndex = 21
        Me.Cmd_Tnt3.Text = "..."
        Me.Cmd_Tnt3.UseVisualStyleBackColor = True
        '
        'Chk3
        '
        Me.Chk3.AutoSize = True
        Me.Chk3.Location = New System.Drawing.Point(738, 93)
        Me.Chk3.Name = "Chk3"
        Me.Chk3.Size = New System.Drawing.Size(15, 14)
        Me.Chk3.TabIndex = 22
        Me.Chk3.UseVisualStyleBackColor = True
        '
        'Tx12
        '
        Me.Tx12.Location = New System.Drawing.Point(35, 115)
        Me.Tx12.Name = "Tx12"
        Me.Tx12.Size = New System.Drawing.Size(255, 20)
        Me.Tx12.TabIndex = 23
        '
        'Tx13
        '
        Me.Tx13.Location = New System.Drawing.Point(300, 115)
        Me.Tx13.Name = "Tx13"
        Me.Tx13.Size = New System.Drawing.Size(140, 20)
        Me.Tx13.TabIndex = 24
        '
        'Tx14
        '
        Me.Tx14.Location = New System.Drawing.Point(450, 115)
        Me.Tx14.Name = "Tx14"
        Me.Tx14.Size = New System.Drawing.Size(220, 20)
        Me.Tx14.TabIndex = 25
        '
        'Cmd_Tnt4
        '
        Me.Cmd_Tnt4.Location = New System.Drawing.Point(675, 114)
        Me.Cmd_Tnt4.Name = "Cmd_Tnt4"
        Me.Cmd_Tnt4.Size = New System.Drawing.Size(30, 22)
        Me.Cmd_Tnt4.TabIndex = 26
        Me.Cmd_Tnt4.Text = "..."
        Me.Cmd_Tnt4.UseVisualStyleBackColor = True
        '
        'Chk4
        '
        Me.Chk4.AutoSize = True
        Me.Chk4.Location = New System.Drawing.Point(738, 118)
        Me.Chk4.Name = "Chk4"
        Me.Chk4.Size = New System.Drawing.Size(15, 14)
        Me.Chk4.TabIndex = 27
        Me.Chk4.UseVisualStyleBackColor = True
        '
        'Tx15
        '
        Me.Tx15.Location = New System.Drawing.Point(35, 140)
        Me.Tx15.Name = "Tx15"
        Me.Tx15.Size = New System.Drawing.Size(255, 20)
        Me.Tx15.TabIndex = 28
        '
        'Tx16
        '
        Me.Tx16.Location = New System.Drawing.Point(300, 140)
        Me.Tx16.Name = "Tx16"
        Me.Tx16.Size = New System.Drawing.Size(140, 20)
        Me.Tx16.TabIndex = 29
        '
        'Tx17
        '
        Me.Tx17.Location = New System.Drawing.Point(450, 140)
        Me.Tx17.Name = "Tx17"
        Me.Tx17.Size = New System.Drawing.Size(220, 20)
        Me.Tx17.TabIndex = 30
        '
        'Cmd_Tnt5
        '
        Me.Cmd_Tnt5.Location = New System.Drawing.Point(675, 139)
        Me.Cmd_Tnt5.Name = "Cmd_Tnt5"
        Me.Cmd_Tnt5.Size = New System.Drawing.Size(30, 22)
        Me.Cmd_Tnt5.TabIndex = 31
        Me.Cmd_Tnt5.Text = "..."
        Me.Cmd_Tnt5.UseVisualStyleBackColor = True
        '
        'Chk5
        '
        Me.Chk5.AutoSize = True
        Me.Chk5.Location = New System.Drawing.Point(738, 143)
        Me.Chk5.Name = "Chk5"
        Me.Chk5.Size = New System.Drawing.Size(15, 14)
        Me.Chk5.TabIndex = 32
        Me.Chk5.UseVisualStyleBackColor = True
        '
        'Tx18
        '
        Me.Tx18.Location = New System.Drawing.Point(35, 165)
        Me.Tx18.Name = "Tx18"
        Me.Tx18.Size = New System.Drawing.Size(255, 20)
        Me.Tx18.TabIndex = 33
        '
        'Tx19
        '
        Me.Tx19.Location = New System.Drawing.Point(300, 165)
        Me.Tx19.Name = "Tx19"
        Me.Tx19.Size = New System.Drawing.Size(140, 20)
        Me.Tx19.TabIndex = 34
        '
        'Tx20
        '
        Me.Tx20.Location = New System.Drawing.Point(450, 165)
        Me.Tx20.Name = "Tx20"
        Me.Tx20.Size = New System.Drawing.Size(220, 20)
        Me.Tx20.TabIndex = 35
        '
        'Cmd_Tnt6
        '
        Me.Cmd_Tnt6.Location = New System.Drawing.Point(675, 164)
        Me.Cmd_Tnt6.Name = "Cmd_Tnt6"
        Me.Cmd_Tnt6.Size = New System.Drawing.Size(30, 22)
        Me.Cmd_Tnt6.TabIndex = 36
        Me.Cmd_Tnt6.Text = "..."
        Me.Cmd_Tnt6.UseVisualStyleBackColor = True
        '
        'Chk6
        '
        Me.Chk6.AutoSize = True
        Me.Chk6.Location = New System.Drawing.Point(738, 168)
        Me.Chk6.Name = "Chk6"
        Me.Chk6.Size = New System.Drawing.Size(15, 14)
        Me.Chk6.TabIndex = 37
        Me.Chk6.UseVisualStyleBackColor = True
        '
        'Tx21
        '
        Me.Tx21.Location = New System.Drawing.Point(35, 190)
        Me.Tx21.Name = "Tx21"
        Me.Tx21.Size = New System.Drawing.Size(255, 20)
        Me.Tx21.TabIndex = 38
        '
        'Tx22
        '
        Me.Tx22.Location = New System.Drawing.Point(300, 190)
        Me.Tx22.Name = "Tx22"
        Me.Tx22.Size = New System.Drawing.Size(140, 20)
        Me.Tx22.TabIndex = 39
        '
        'Tx23
        '
        Me.Tx23.Location = New System.Drawing.Point(450, 190)
        Me.Tx23.Name = "Tx23"
        Me.Tx23.Size = New System.Drawing.Size(220, 20)
        Me.Tx23.TabIndex = 40
        '
        'Cmd_Tnt7
        '
        Me.Cmd_Tnt7.Location = New System.Drawing.Point(675, 189)
        Me.Cmd_Tnt7.Name = "Cmd_Tnt7"
        Me.Cmd_Tnt7.Size = New System.Drawing.Size(30, 22)
        Me.Cmd_Tnt7.TabIndex = 41
        Me.Cmd_Tnt7.Text = "..."
        Me.Cmd_Tnt7.UseVisualStyleBackColor = True
        '
        'Chk7
        '
        Me.Chk7.AutoSize = True
        Me.Chk7.Location = New System.Drawing.Point(738, 193)
        Me.Chk7.Name = "Chk7"
        Me.Chk7.Size = New System.Drawing.Size(15, 14)
        Me.Chk7.TabIndex = 42
        Me.Chk7.UseVisualStyleBackColor = True
        '
        'Tx24
        '
        Me.Tx24.Location = New System.Drawing.Point(35, 215)
        Me.Tx24.Name = "Tx24"
        Me.Tx24.Size = New System.Drawing.Size(255, 20)
        Me.Tx24.TabIndex = 43
        '
        'Tx25
        '
        Me.Tx25.Location = New System.Drawing.Point(300, 215)
        Me.Tx25.Name = "Tx25"
        Me.Tx25.Size = New System.Drawing.Size(140, 20)
        Me.Tx25.TabIndex = 44
        '
        'Tx26
        '
        Me.Tx26.Location = New System.Drawing.Point(450, 215)
        Me.Tx26.Name = "Tx26"
        Me.Tx26.Size = New System.Drawing.Size(220, 20)
        Me.Tx26.TabIndex = 45
        '
        'Cmd_Tnt8
        '
        Me.Cmd_Tnt8.Location = New System.Drawing.Point(675, 214)
        Me.Cmd_Tnt8.Name = "Cmd_Tnt8"
        Me.Cmd_Tnt8.Size = New System.Drawing.Size(30, 22)
        Me.Cmd_Tnt8.TabIndex = 46
        Me.Cmd_Tnt8.Text = "..."
        Me.Cmd_Tnt8.UseVisualStyleBackColor = True
        '
        'Chk8
        '
        Me.Chk8.AutoSize = True
        Me.Chk8.Location = New System.Drawing.Point(738, 218)
        Me.Chk8.Name = "Chk8"
        Me.Chk8.Size = New System.Drawing.Size(15, 14)
        Me.Chk8.TabIndex = 47
        Me.Chk8.UseVisualStyleBackColor = True
        '
        'Tx38
        '
        Me.Tx38.Location = New System.Drawing.Point(35, 240)
        Me.Tx38.Name = "Tx38"
        Me.Tx38.Size = New System.Drawing.Size(255, 20)
        Me.Tx38.TabIndex = 48
        '
        'Tx39
        '
        Me.Tx39.Location = New System.Drawing.Point(300, 240)
        Me.Tx39.Name = "Tx39"
        Me.Tx39.Size = New System.Drawing.Size(140, 20)
        Me.Tx39.TabIndex = 49
        '
        'Tx40
        '
        Me.Tx40.Location = New System.Drawing.Point(450, 240)
        Me.Tx40.Name = "Tx40"
        Me.Tx40.Size = New System.Drawing.Size(220, 20)
        Me.Tx40.TabIndex = 50
        '
        'Cmd_Tnt9
        '
        Me.Cmd_Tnt9.Location = New System.Drawing.Point(675, 239)
        Me.Cmd_Tnt9.Name = "Cmd_Tnt9"
        Me.Cmd_Tnt9.Size = New System.Drawing.Size(30, 22)
        Me.Cmd_Tnt9.TabIndex = 51
        Me.Cmd_Tnt9.Text = "..."
        Me.Cmd_Tnt9.UseVisualStyleBackColor = True
        '
        'Chk9
        '
        Me.Chk9.AutoSize = True
        Me.Chk9.Location = New System.Drawing.Point(738, 243)
        Me.Chk9.Name = "Chk9"
        Me.Chk9.Size = New System.Drawing.Size(15, 14)
        Me.Chk9.TabIndex = 52
        Me.Chk9.UseVisualStyleBackColor = True
        '
        'Tx41
        '
        Me.Tx41.Location = New System.Drawing.Point(35, 265)
        Me.Tx41.Name = "Tx41"
        Me.Tx41.Size = New System.Drawing.Size(255, 20)
        Me.Tx41.TabIndex = 53
        '
        'Tx42
        '
        Me.Tx42.Location = New System.Drawing.Point(300, 265)
        Me.Tx42.Name = "Tx42"
        Me.Tx42.Size = New System.Drawing.Size(140, 20)
        Me.Tx42.TabIndex = 54
        '
        'Tx43
        '
        Me.Tx43.Location = New System.Drawing.Point(450, 265)
        Me.Tx43.Name = "Tx43"
        Me.Tx43.Size = New System.Drawing.Size(220, 20)
        Me.Tx43.TabIndex = 55
        '
        'Cmd_Tnt10
        '
        Me.Cmd_Tnt10.Location = New System.Drawing.Point(675, 264)
        Me.Cmd_Tnt10.Name = "Cmd_Tnt10"
        Me.Cmd_Tnt10.Size = New System.Drawing.Size(30, 22)
        Me.Cmd_Tnt10.TabIndex = 56
        Me.Cmd_Tnt10.Text = "..."
        Me.Cmd_Tnt10.UseVisualStyleBackColor = True
        '
        'Chk10
        '
        Me.Chk10.AutoSize = True
        Me.Chk10.Location = New System.Drawing.Point(738, 268)
        Me.Chk10.Name = "Chk10"
        Me.Chk10.Size = New System.Drawing.Size(15, 14)
        Me.Chk10.TabIndex = 57
        Me.Chk10.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 405)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Lease Term"
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 430)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Agreement Made This Date"
        '
        'Tx27
        '
        Me.Tx27.Location = New System.Drawing.Point(175, 427)
        Me.Tx27.Name = "Tx27"
        Me.Tx27.Size = New System.Drawing.Size(90, 20)
        Me.Tx27.TabIndex = 58
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 456)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Commencing On"
        '
        'Tx28
        '
        Me.Tx28.Location = New System.Drawing.Point(175, 453)
        Me.Tx28.Name = "Tx28"
        Me.Tx28.Size = New System.Drawing.Size(90, 20)
        Me.Tx28.TabIndex = 59
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 482)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "With Days Prorated From"
        '
        'Tx29
        '
        Me.Tx29.Location = New System.Drawing.Point(175, 479)
        Me.Tx29.Name = "Tx29"
        Me.Tx29.Size = New System.Drawing.Size(90, 20)
        Me.Tx29.TabIndex = 60
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(300, 405)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Rent Information"
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(300, 433)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Basic Rent"
        '
        'Tx30
        '
        Me.Tx30.Location = New System.Drawing.Point(450, 430)
        Me.Tx30.Name = "Tx30"
        Me.Tx30.Size = New System.Drawing.Size(100, 20)
        Me.Tx30.TabIndex = 61
        Me.Tx30.Text = "0.00"
        Me.Tx30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(300, 459)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Note Rate Rent"
        '
        'Tx31
        '
        Me.Tx31.Location = New System.Drawing.Point(450, 456)
        Me.Tx31.Name = "Tx31"
        Me.Tx31.Size = New System.Drawing.Size(100, 20)
        Me.Tx31.TabIndex = 62
        Me.Tx31.Text = "0.00"
        Me.Tx31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(300, 485)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Utility Allowance"
        '
        'Tx32
        '
        Me.Tx32.Location = New System.Drawing.Point(450, 482)
        Me.Tx32.Name = "Tx32"
        Me.Tx32.Size = New System.Drawing.Size(100, 20)
        Me.Tx32.TabIndex = 63
        Me.Tx32.Text = "0.00"
        Me.Tx32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(300, 511)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Gross Tenant Contribution"
        '
        'Tx33
        '
        Me.Tx33.Location = New System.Drawing.Point(450, 508)
        Me.Tx33.Name = "Tx33"
        Me.Tx33.Size = New System.Drawing.Size(100, 20)
        Me.Tx33.TabIndex = 64
        Me.Tx33.Text = "0.00"
        Me.Tx33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(600, 433)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Net Tenant Paid Rent"
        '
        'Tx34
        '
        Me.Tx34.Location = New System.Drawing.Point(750, 430)
        Me.Tx34.Name = "Tx34"
        Me.Tx34.Size = New System.Drawing.Size(100, 20)
        Me.Tx34.TabIndex = 65
        Me.Tx34.Text = "0.00"
        Me.Tx34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(600, 459)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Utility Refund"
        '
        'Tx35
        '
        Me.Tx35.Location = New System.Drawing.Point(750, 456)
        Me.Tx35.Name = "Tx35"
        Me.Tx35.Size = New System.Drawing.Size(100, 20)
        Me.Tx35.TabIndex = 66
        Me.Tx35.Text = "0.00"
        Me.Tx35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(600, 485)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Security Deposit"
        '
        'Tx36
        '
        Me.Tx36.Location = New System.Drawing.Point(750, 482)
        Me.Tx36.Name = "Tx36"
        Me.Tx36.Size = New System.Drawing.Size(100, 20)
        Me.Tx36.TabIndex = 67
        Me.Tx36.Text = "0.00"
        Me.Tx36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 508)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Dates are entered as MMDDYYYY."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(300, 538)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Amounts are entered as dollars and cents."
        '
        'Cmd_Retrieve
        '
        Me.Cmd_Retrieve.Location = New System.Drawing.Point(380, 575)
        Me.Cmd_Retrieve.Name = "Cmd_Retrieve"
        Me.Cmd_Retrieve.Size = New System.Drawing.Size(90, 28)
        Me.Cmd_Retrieve.TabIndex = 68
        Me.Cmd_Retrieve.Text = "&Retrieve"
        Me.Cmd_Retrieve.UseVisualStyleBackColor = True
        '
        'Cmd_Save
        '
        Me.Cmd_Save.Location = New System.Drawing.Point(480, 575)
        Me.Cmd_Save.Name = "Cmd_Save"
        Me.Cmd_Save.Size = New System.Drawing.Size(90, 28)
        Me.Cmd_Save.TabIndex = 69
        Me.Cmd_Save.Text = "&Save"
        Me.Cmd_Save.UseVisualStyleBackColor = True
        '
        'Cmd_Clear
        '
        Me.Cmd_Clear.Location = New System.Drawing.Point(580, 575)
        Me.Cmd_Clear.Name = "Cmd_Clear"
        Me.Cmd_Clear.Size = New System.Drawing.Size(90, 28)
        Me.Cmd_Clear.TabIndex = 70
        Me.Cmd_Clear.Text = "&Clear"
        Me.Cmd_Clear.UseVisualStyleBackColor = True
        '
        'Cmd_Print
        '
        Me.Cmd_Print.Location = New System.Drawing.Point(680, 575)
        Me.Cmd_Print.Name = "Cmd_Print"
        Me.Cmd_Print.Size = New System.Drawing.Size(90, 28)
        Me.Cmd_Print.TabIndex = 71
        Me.Cmd_Print.Text = "P&rint"
        Me.Cmd_Print.UseVisualStyleBackColor = True
        '
        'Cmd_FHA
        '
        Me.Cmd_FHA.Location = New System.Drawing.Point(780, 575)
        Me.Cmd_FHA.Name = "Cmd_FHA"
        Me.Cmd_FHA.Size = New System.Drawing.Size(90, 28)
        Me.Cmd_FHA.TabIndex = 72
        Me.Cmd_FHA.Text = "FHA"
        Me.Cmd_FHA.UseVisualStyleBackColor = True
        Me.Cmd_FHA.Visible = False
        '
        'IXNERIX_Lease
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 615)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl_Proj)
        Me.Controls.Add(Me.Cmd_Proj)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Lbl_Count)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tx1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Tx2)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Tx44)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Tx45)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Tx27)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Tx28)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Tx29)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Tx30)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Tx31)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Tx32)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Tx33)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Tx34)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Tx35)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Tx36)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Cmd_Retrieve)
        Me.Controls.Add(Me.Cmd_Save)
        Me.Controls.Add(Me.Cmd_Clear)
        Me.Controls.Add(Me.Cmd_Print)
        Me.Controls.Add(Me.Cmd_FHA)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "IXNERIX_Lease"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " USDA/RD Rental Agreement ..."
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmd_Proj As System.Windows.Forms.Button
    Friend WithEvents HelpTopicsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmd_Retrieve As System.Windows.Forms.Button
    Friend WithEvents Cmd_Save As System.Windows.Forms.Button
    Friend WithEvents Cmd_Clear As System.Windows.Forms.Button
    Friend WithEvents Cmd_FHA As System.Windows.Forms.Button
    Friend WithEvents Cmd_Print As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tx2 As System.Windows.Forms.TextBox
    Friend WithEvents Tx1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Proj As System.Windows.Forms.Label
    Friend WithEvents Tx5 As System.Windows.Forms.TextBox
    Friend WithEvents Tx4 As System.Windows.Forms.TextBox
    Friend WithEvents Tx3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents Tx8 As System.Windows.Forms.TextBox
    Friend WithEvents Tx11 As System.Windows.Forms.TextBox
    Friend WithEvents Tx14 As System.Windows.Forms.TextBox
    Friend WithEvents Tx17 As System.Windows.Forms.TextBox
    Friend WithEvents Tx20 As System.Windows.Forms.TextBox
    Friend WithEvents Tx23 As System.Windows.Forms.TextBox
    Friend WithEvents Tx26 As System.Windows.Forms.TextBox
    Friend WithEvents Tx6 As System.Windows.Forms.TextBox
    Friend WithEvents Tx9 As System.Windows.Forms.TextBox
    Friend WithEvents Tx12 As System.Windows.Forms.TextBox
    Friend WithEvents Tx15 As System.Windows.Forms.TextBox
    Friend WithEvents Tx18 As System.Windows.Forms.TextBox
    Friend WithEvents Tx21 As System.Windows.Forms.TextBox
    Friend WithEvents Tx24 As System.Windows.Forms.TextBox
    Friend WithEvents Tx7 As System.Windows.Forms.TextBox
    Friend WithEvents Tx10 As System.Windows.Forms.TextBox
    Friend WithEvents Tx13 As System.Windows.Forms.TextBox
    Friend WithEvents Tx16 As System.Windows.Forms.TextBox
    Friend WithEvents Tx19 As System.Windows.Forms.TextBox
    Friend WithEvents Tx22 As System.Windows.Forms.TextBox
    Friend WithEvents Tx25 As System.Windows.Forms.TextBox
    Friend WithEvents Chk2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk6 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk7 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Tx27 As System.Windows.Forms.TextBox
    Friend WithEvents Tx28 As System.Windows.Forms.TextBox
    Friend WithEvents Tx29 As System.Windows.Forms.TextBox
    Friend WithEvents Tx30 As System.Windows.Forms.TextBox
    Friend WithEvents Tx31 As System.Windows.Forms.TextBox
    Friend WithEvents Tx32 As System.Windows.Forms.TextBox
    Friend WithEvents Tx33 As System.Windows.Forms.TextBox
    Friend WithEvents Tx34 As System.Windows.Forms.TextBox
    Friend WithEvents Tx35 As System.Windows.Forms.TextBox
    Friend WithEvents Tx36 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Chk10 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk9 As System.Windows.Forms.CheckBox
    Friend WithEvents Tx41 As System.Windows.Forms.TextBox
    Friend WithEvents Tx42 As System.Windows.Forms.TextBox
    Friend WithEvents Tx43 As System.Windows.Forms.TextBox
    Friend WithEvents Tx38 As System.Windows.Forms.TextBox
    Friend WithEvents Tx39 As System.Windows.Forms.TextBox
    Friend WithEvents Tx40 As System.Windows.Forms.TextBox
    Friend WithEvents Cmd_Tnt1 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt10 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt9 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt8 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt7 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt6 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt5 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt4 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt3 As System.Windows.Forms.Button
    Friend WithEvents Cmd_Tnt2 As System.Windows.Forms.Button
    Friend WithEvents Lbl_Count As System.Windows.Forms.Label
    Friend WithEvents Tx44 As System.Windows.Forms.TextBox
    Friend WithEvents Tx45 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserRentalAgreementSetListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateRASetsCountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RASetCountUsageHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickSupportModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
