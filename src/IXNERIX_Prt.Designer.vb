<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXNERIX_Prt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IXNERIX_Prt))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Chk_No4 = New System.Windows.Forms.CheckBox()
        Me.Chk_No5 = New System.Windows.Forms.CheckBox()
        Me.Chk_No3 = New System.Windows.Forms.CheckBox()
        Me.Chk_No2 = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Chk_No7 = New System.Windows.Forms.CheckBox()
        Me.Chk_No6 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Sel_Printer = New System.Windows.Forms.RadioButton()
        Me.Sel_Monitor = New System.Windows.Forms.RadioButton()
        Me.Cmd_Help = New System.Windows.Forms.Button()
        Me.Cmd_Cancel = New System.Windows.Forms.Button()
        Me.Cmd_Print = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Cmd_Test = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Chk_No4)
        Me.GroupBox1.Controls.Add(Me.Chk_No5)
        Me.GroupBox1.Controls.Add(Me.Chk_No3)
        Me.GroupBox1.Controls.Add(Me.Chk_No2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Chk_No7)
        Me.GroupBox1.Controls.Add(Me.Chk_No6)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(625, 309)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Setup "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(150, 242)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(187, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "maximum income limits allowed by RD."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(38, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(335, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Prairie Landlords Group - USDA/RD Approved Rental Agreement"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(38, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(519, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Click-on each Special Provision ( Addendum ) checkbox below that is applicable fo" & _
    "r this Rental Agreement ..."
        '
        'Chk_No4
        '
        Me.Chk_No4.AutoSize = True
        Me.Chk_No4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_No4.Location = New System.Drawing.Point(41, 180)
        Me.Chk_No4.Name = "Chk_No4"
        Me.Chk_No4.Size = New System.Drawing.Size(560, 17)
        Me.Chk_No4.TabIndex = 14
        Me.Chk_No4.Text = "Addendum RD - 3  A handicpapped accessible unit is occupied by those not needing " & _
    "specially designed features."
        Me.Chk_No4.UseVisualStyleBackColor = True
        '
        'Chk_No5
        '
        Me.Chk_No5.AutoSize = True
        Me.Chk_No5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_No5.Location = New System.Drawing.Point(41, 203)
        Me.Chk_No5.Name = "Chk_No5"
        Me.Chk_No5.Size = New System.Drawing.Size(291, 17)
        Me.Chk_No5.TabIndex = 13
        Me.Chk_No5.Text = "Addendum RD - 4  Unit is overcrowded or under-utilized."
        Me.Chk_No5.UseVisualStyleBackColor = True
        '
        'Chk_No3
        '
        Me.Chk_No3.AutoSize = True
        Me.Chk_No3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_No3.Location = New System.Drawing.Point(41, 157)
        Me.Chk_No3.Name = "Chk_No3"
        Me.Chk_No3.Size = New System.Drawing.Size(483, 17)
        Me.Chk_No3.TabIndex = 11
        Me.Chk_No3.Text = "Addendum RD - 2  Landlord is an RD Eligible borrower operating under Plan II inte" & _
    "rest credit only."
        Me.Chk_No3.UseVisualStyleBackColor = True
        '
        'Chk_No2
        '
        Me.Chk_No2.AutoSize = True
        Me.Chk_No2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_No2.Location = New System.Drawing.Point(41, 134)
        Me.Chk_No2.Name = "Chk_No2"
        Me.Chk_No2.Size = New System.Drawing.Size(302, 17)
        Me.Chk_No2.TabIndex = 10
        Me.Chk_No2.Text = "Addendum RD - 1  Tenant is entitled to a Utility Allowance."
        Me.Chk_No2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Chk_No7
        '
        Me.Chk_No7.AutoSize = True
        Me.Chk_No7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_No7.Location = New System.Drawing.Point(41, 262)
        Me.Chk_No7.Name = "Chk_No7"
        Me.Chk_No7.Size = New System.Drawing.Size(324, 17)
        Me.Chk_No7.TabIndex = 4
        Me.Chk_No7.Text = "Addendum RD - 6  Landlord is operating under Plan II with R.A."
        Me.Chk_No7.UseVisualStyleBackColor = True
        '
        'Chk_No6
        '
        Me.Chk_No6.AutoSize = True
        Me.Chk_No6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_No6.Location = New System.Drawing.Point(41, 226)
        Me.Chk_No6.Name = "Chk_No6"
        Me.Chk_No6.Size = New System.Drawing.Size(545, 17)
        Me.Chk_No6.TabIndex = 3
        Me.Chk_No6.Text = "Addendum RD - 5  Tenant's household is ineligible because the household's adjuste" & _
    "d annual income exceeds "
        Me.Chk_No6.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.Location = New System.Drawing.Point(96, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(455, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "This feature generates the Prairie Landlords Group - USDA/RD Approved Rental Agreement."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Sel_Printer)
        Me.GroupBox2.Controls.Add(Me.Sel_Monitor)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(12, 327)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(154, 54)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Output "
        '
        'Sel_Printer
        '
        Me.Sel_Printer.AutoSize = True
        Me.Sel_Printer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sel_Printer.Location = New System.Drawing.Point(86, 19)
        Me.Sel_Printer.Name = "Sel_Printer"
        Me.Sel_Printer.Size = New System.Drawing.Size(55, 17)
        Me.Sel_Printer.TabIndex = 1
        Me.Sel_Printer.TabStop = True
        Me.Sel_Printer.Text = "Printer"
        Me.Sel_Printer.UseVisualStyleBackColor = True
        '
        'Sel_Monitor
        '
        Me.Sel_Monitor.AutoSize = True
        Me.Sel_Monitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sel_Monitor.Location = New System.Drawing.Point(20, 19)
        Me.Sel_Monitor.Name = "Sel_Monitor"
        Me.Sel_Monitor.Size = New System.Drawing.Size(60, 17)
        Me.Sel_Monitor.TabIndex = 0
        Me.Sel_Monitor.TabStop = True
        Me.Sel_Monitor.Text = "Monitor"
        Me.Sel_Monitor.UseVisualStyleBackColor = True
        '
        'Cmd_Help
        '
        Me.Cmd_Help.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Help.Location = New System.Drawing.Point(522, 329)
        Me.Cmd_Help.Name = "Cmd_Help"
        Me.Cmd_Help.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_Help.TabIndex = 9
        Me.Cmd_Help.Text = "&Help"
        Me.Cmd_Help.UseVisualStyleBackColor = True
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Cancel.Location = New System.Drawing.Point(562, 358)
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        Me.Cmd_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_Cancel.TabIndex = 11
        Me.Cmd_Cancel.Text = "Cancel"
        Me.Cmd_Cancel.UseVisualStyleBackColor = True
        '
        'Cmd_Print
        '
        Me.Cmd_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Print.Location = New System.Drawing.Point(481, 358)
        Me.Cmd_Print.Name = "Cmd_Print"
        Me.Cmd_Print.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_Print.TabIndex = 10
        Me.Cmd_Print.Text = "Print"
        Me.Cmd_Print.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Cmd_Test
        '
        Me.Cmd_Test.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Test.Location = New System.Drawing.Point(172, 358)
        Me.Cmd_Test.Name = "Cmd_Test"
        Me.Cmd_Test.Size = New System.Drawing.Size(145, 23)
        Me.Cmd_Test.TabIndex = 12
        Me.Cmd_Test.Text = "Print Test Page"
        Me.Cmd_Test.UseVisualStyleBackColor = True
        '
        'IXNERIX_Prt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 390)
        Me.ControlBox = False
        Me.Controls.Add(Me.Cmd_Test)
        Me.Controls.Add(Me.Cmd_Cancel)
        Me.Controls.Add(Me.Cmd_Print)
        Me.Controls.Add(Me.Cmd_Help)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "IXNERIX_Prt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Print Options ..."
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chk_No7 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_No6 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Sel_Printer As System.Windows.Forms.RadioButton
    Friend WithEvents Sel_Monitor As System.Windows.Forms.RadioButton
    Friend WithEvents Cmd_Help As System.Windows.Forms.Button
    Friend WithEvents Cmd_Cancel As System.Windows.Forms.Button
    Friend WithEvents Cmd_Print As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Chk_No4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_No5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_No3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_No2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Test As System.Windows.Forms.Button
End Class
