<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IXNERIX_ProjInfo2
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Tx7 = New System.Windows.Forms.TextBox
        Me.Tx11 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Tx10 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Tx9 = New System.Windows.Forms.TextBox
        Me.Tx8 = New System.Windows.Forms.TextBox
        Me.Tx4 = New System.Windows.Forms.TextBox
        Me.Tx6 = New System.Windows.Forms.TextBox
        Me.Tx5 = New System.Windows.Forms.TextBox
        Me.Tx3 = New System.Windows.Forms.TextBox
        Me.Tx2 = New System.Windows.Forms.TextBox
        Me.Tx1 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Cmd_OK = New System.Windows.Forms.Button
        Me.Cmd_Cancel = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Tx7)
        Me.GroupBox2.Controls.Add(Me.Tx11)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Tx10)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Tx9)
        Me.GroupBox2.Controls.Add(Me.Tx8)
        Me.GroupBox2.Controls.Add(Me.Tx4)
        Me.GroupBox2.Controls.Add(Me.Tx6)
        Me.GroupBox2.Controls.Add(Me.Tx5)
        Me.GroupBox2.Controls.Add(Me.Tx3)
        Me.GroupBox2.Controls.Add(Me.Tx2)
        Me.GroupBox2.Controls.Add(Me.Tx1)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(630, 323)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'Tx7
        '
        Me.Tx7.Location = New System.Drawing.Point(514, 174)
        Me.Tx7.Name = "Tx7"
        Me.Tx7.Size = New System.Drawing.Size(33, 20)
        Me.Tx7.TabIndex = 6
        Me.Tx7.Text = "Tx7"
        '
        'Tx11
        '
        Me.Tx11.Location = New System.Drawing.Point(242, 284)
        Me.Tx11.MaxLength = 100
        Me.Tx11.Name = "Tx11"
        Me.Tx11.Size = New System.Drawing.Size(373, 20)
        Me.Tx11.TabIndex = 10
        Me.Tx11.Text = "Tx11"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(15, 265)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(111, 13)
        Me.Label32.TabIndex = 24
        Me.Label32.Text = "39. Termination ..."
        '
        'Tx10
        '
        Me.Tx10.Location = New System.Drawing.Point(421, 240)
        Me.Tx10.Name = "Tx10"
        Me.Tx10.Size = New System.Drawing.Size(33, 20)
        Me.Tx10.TabIndex = 9
        Me.Tx10.Text = "Tx10"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(15, 221)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(122, 13)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "35. Abandonment ..."
        '
        'Tx9
        '
        Me.Tx9.Location = New System.Drawing.Point(583, 196)
        Me.Tx9.Name = "Tx9"
        Me.Tx9.Size = New System.Drawing.Size(32, 20)
        Me.Tx9.TabIndex = 8
        Me.Tx9.Text = "Tx9"
        '
        'Tx8
        '
        Me.Tx8.Location = New System.Drawing.Point(324, 196)
        Me.Tx8.Name = "Tx8"
        Me.Tx8.Size = New System.Drawing.Size(32, 20)
        Me.Tx8.TabIndex = 7
        Me.Tx8.Text = "Tx8"
        '
        'Tx4
        '
        Me.Tx4.Location = New System.Drawing.Point(353, 106)
        Me.Tx4.Name = "Tx4"
        Me.Tx4.Size = New System.Drawing.Size(52, 20)
        Me.Tx4.TabIndex = 3
        Me.Tx4.Text = "Tx4"
        '
        'Tx6
        '
        Me.Tx6.Location = New System.Drawing.Point(353, 127)
        Me.Tx6.Name = "Tx6"
        Me.Tx6.Size = New System.Drawing.Size(30, 20)
        Me.Tx6.TabIndex = 5
        Me.Tx6.Text = "Tx6"
        '
        'Tx5
        '
        Me.Tx5.Location = New System.Drawing.Point(131, 127)
        Me.Tx5.Name = "Tx5"
        Me.Tx5.Size = New System.Drawing.Size(46, 20)
        Me.Tx5.TabIndex = 4
        Me.Tx5.Text = "Tx5"
        '
        'Tx3
        '
        Me.Tx3.Location = New System.Drawing.Point(131, 106)
        Me.Tx3.Name = "Tx3"
        Me.Tx3.Size = New System.Drawing.Size(46, 20)
        Me.Tx3.TabIndex = 2
        Me.Tx3.Text = "Tx3"
        '
        'Tx2
        '
        Me.Tx2.Location = New System.Drawing.Point(187, 57)
        Me.Tx2.MaxLength = 100
        Me.Tx2.Name = "Tx2"
        Me.Tx2.Size = New System.Drawing.Size(428, 20)
        Me.Tx2.TabIndex = 1
        Me.Tx2.Text = "Tx2"
        '
        'Tx1
        '
        Me.Tx1.Location = New System.Drawing.Point(314, 35)
        Me.Tx1.MaxLength = 3
        Me.Tx1.Name = "Tx1"
        Me.Tx1.Size = New System.Drawing.Size(42, 20)
        Me.Tx1.TabIndex = 0
        Me.Tx1.Text = "Tx1"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(15, 154)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(181, 13)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "8. Recertification of Income ..."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(15, 83)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(238, 13)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "7. Late Charges/Non-Sufficient Funds ..."
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(15, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(165, 13)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "5. Conditions of Tenancy ..."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(33, 287)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(203, 13)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = """Good Cause"" Reasons for Termination : "
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(33, 243)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(382, 13)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "# of Days after Unit is Vacated that Property left in the unit can be Disposed of" & _
            " :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(362, 199)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(215, 13)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "# of Days Tenant must comply after Notice :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(33, 199)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(290, 13)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "# of Days Recertification Notification will be sent to Tenant :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(33, 177)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(475, 13)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "# of Days Recertification of Income Information must be submitted by Tenant prior " & _
            "to TC Expiration :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(225, 109)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(122, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Accrued Interest Rate %"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(195, 130)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(152, 13)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "NSF Occasions ( # of Times ) :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(33, 130)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(92, 13)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "NSF Check Fee $"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(67, 109)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Late Fee $"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(33, 60)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(152, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Other Sexual-Based Offenses :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(33, 38)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(279, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Excessive Sex Offender Registration Period ( # of Days ) :"
        '
        'Cmd_OK
        '
        Me.Cmd_OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_OK.Location = New System.Drawing.Point(484, 341)
        Me.Cmd_OK.Name = "Cmd_OK"
        Me.Cmd_OK.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_OK.TabIndex = 6
        Me.Cmd_OK.TabStop = False
        Me.Cmd_OK.Text = "OK"
        Me.Cmd_OK.UseVisualStyleBackColor = True
        '
        'Cmd_Cancel
        '
        Me.Cmd_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Cancel.Location = New System.Drawing.Point(566, 341)
        Me.Cmd_Cancel.Name = "Cmd_Cancel"
        Me.Cmd_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Cmd_Cancel.TabIndex = 7
        Me.Cmd_Cancel.TabStop = False
        Me.Cmd_Cancel.Text = "Cancel"
        Me.Cmd_Cancel.UseVisualStyleBackColor = True
        '
        'IXNERIX_ProjInfo2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(653, 371)
        Me.ControlBox = False
        Me.Controls.Add(Me.Cmd_Cancel)
        Me.Controls.Add(Me.Cmd_OK)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "IXNERIX_ProjInfo2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Additional LIHTC Lease Information ..."
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Tx7 As System.Windows.Forms.TextBox
    Friend WithEvents Tx11 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Tx10 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Tx9 As System.Windows.Forms.TextBox
    Friend WithEvents Tx8 As System.Windows.Forms.TextBox
    Friend WithEvents Tx4 As System.Windows.Forms.TextBox
    Friend WithEvents Tx6 As System.Windows.Forms.TextBox
    Friend WithEvents Tx5 As System.Windows.Forms.TextBox
    Friend WithEvents Tx3 As System.Windows.Forms.TextBox
    Friend WithEvents Tx2 As System.Windows.Forms.TextBox
    Friend WithEvents Tx1 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Cmd_OK As System.Windows.Forms.Button
    Friend WithEvents Cmd_Cancel As System.Windows.Forms.Button
End Class
