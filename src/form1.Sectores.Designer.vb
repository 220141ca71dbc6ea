Option Strict Off
Option Explicit On
Partial Friend Class form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
		Me.cSelKeyType02.Cursor = System.Windows.Forms.Cursors.Default
		Me.cSelKeyType02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelKeyType02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cSelKeyType02.Items.AddRange(New Object(){"Key A", "Key B"})
		Me.cSelKeyType02.Location = New System.Drawing.Point(220, 38)
		Me.cSelKeyType02.Name = "cSelKeyType02"
		Me.cSelKeyType02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelKeyType02.Size = New System.Drawing.Size(64, 21)
		Me.cSelKeyType02.TabIndex = 36
		Me.cSelSector02.BackColor = System.Drawing.SystemColors.Window
		Me.cSelSector02.Cursor = System.Windows.Forms.Cursors.Default
		Me.cSelSector02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelSector02.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cSelSector02.Items.AddRange(New Object(){"Sector 0", "Sector 1", "Sector 2", "Sector 3", "Sector 4", "Sector 5", "Sector 6", "Sector 7", "Sector 8", "Sector 9", "Sector 10", "Sector 11", "Sector 12", "Sector 13", "Sector 14", "Sector 15", "Sector 16", "Sector 17", "Sector 18", "Sector 19", "Sector 20", "Sector 21", "Sector 22", "Sector 23", "Sector 24", "Sector 25", "Sector 26", "Sector 27", "Sector 28", "Sector 29", "Sector 30", "Sector 31", "Sector 32", "Sector 33", "Sector 34", "Sector 35", "Sector 36", "Sector 37", "Sector 38", "Sector 39"})
		Me.cSelSector02.Location = New System.Drawing.Point(16, 38)
		Me.cSelSector02.Name = "cSelSector02"
		Me.cSelSector02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelSector02.Size = New System.Drawing.Size(114, 21)
		Me.cSelSector02.TabIndex = 35
		Me.chkLogin02.BackColor = System.Drawing.SystemColors.Control
		Me.chkLogin02.Checked = True
		Me.chkLogin02.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkLogin02.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkLogin02.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkLogin02.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkLogin02.Location = New System.Drawing.Point(8, - 4)
		Me.chkLogin02.Name = "chkLogin02"
		Me.chkLogin02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkLogin02.Size = New System.Drawing.Size(73, 25)
		Me.chkLogin02.TabIndex = 5
		Me.chkLogin02.Text = "Login"
		Me.chkLogin02.UseVisualStyleBackColor = False
        Me.clabel_24.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_24.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_24.Location = New System.Drawing.Point(16, 18)
        Me.clabel_24.Name = "clabel_24"
        Me.clabel_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_24.Size = New System.Drawing.Size(114, 17)
		Me.clabel_24.TabIndex = 34
        Me.clabel_24.Text = "Sector realizar login"
        Me.clabel_24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.clabel_25.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_25.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_25.Location = New System.Drawing.Point(146, 18)
        Me.clabel_25.Name = "clabel_25"
        Me.clabel_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_25.Size = New System.Drawing.Size(54, 17)
		Me.clabel_25.TabIndex = 33
        Me.clabel_25.Text = "Key Num"
        Me.clabel_25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.clabel_26.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_26.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_26.Location = New System.Drawing.Point(220, 18)
        Me.clabel_26.Name = "clabel_26"
        Me.clabel_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_26.Size = New System.Drawing.Size(64, 17)
		Me.clabel_26.TabIndex = 32
        Me.clabel_26.Text = "Key type"
        Me.clabel_26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox6.Controls.Add(Me.chkReadSector)
		Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox6.Location = New System.Drawing.Point(5, 105)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox6.Size = New System.Drawing.Size(301, 49)
		Me.GroupBox6.TabIndex = 44
        Me.GroupBox6.TabStop = False
        Me.chkReadSector.BackColor = System.Drawing.SystemColors.Control
        Me.chkReadSector.Checked = True
        Me.chkReadSector.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReadSector.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkReadSector.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReadSector.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkReadSector.Location = New System.Drawing.Point(8, 0)
        Me.chkReadSector.Name = "chkReadSector"
        Me.chkReadSector.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkReadSector.Size = New System.Drawing.Size(97, 17)
		Me.chkReadSector.TabIndex = 10
        Me.chkReadSector.Text = "ReadSector"
        Me.chkReadSector.UseVisualStyleBackColor = False
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.txtWriteSector2)
        Me.Frame9.Controls.Add(Me.clabel_29)
        Me.Frame9.Controls.Add(Me.txtWriteSector1)
        Me.Frame9.Controls.Add(Me.clabel_28)
        Me.Frame9.Controls.Add(Me.txtWriteSector0)
        Me.Frame9.Controls.Add(Me.chkWriteSector)
        Me.Frame9.Controls.Add(Me.cLabel_27)
		Me.Frame9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame9.Location = New System.Drawing.Point(5, 160)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame9.Size = New System.Drawing.Size(301, 114)
		Me.Frame9.TabIndex = 4
        Me.Frame9.TabStop = False
        Me.txtWriteSector2.AcceptsReturn = True
        Me.txtWriteSector2.BackColor = System.Drawing.SystemColors.Window
        Me.txtWriteSector2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWriteSector2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWriteSector2.Location = New System.Drawing.Point(75, 81)
		Me.txtWriteSector2.MaxLength = 32
        Me.txtWriteSector2.Name = "txtWriteSector2"
        Me.txtWriteSector2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWriteSector2.Size = New System.Drawing.Size(209, 21)
		Me.txtWriteSector2.TabIndex = 52
        Me.txtWriteSector2.Text = "000102030405060708090A0B0C0D0E0F"
        Me.txtWriteSector2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.clabel_29.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_29.Cursor = System.Windows.Forms.Cursors.Default
        Me.clabel_29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_29.Location = New System.Drawing.Point(13, 83)
        Me.clabel_29.Name = "clabel_29"
        Me.clabel_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_29.Size = New System.Drawing.Size(56, 17)
		Me.clabel_29.TabIndex = 53
        Me.clabel_29.Text = "Block-2:"
        Me.clabel_29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtWriteSector1.AcceptsReturn = True
        Me.txtWriteSector1.BackColor = System.Drawing.SystemColors.Window
        Me.txtWriteSector1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWriteSector1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWriteSector1.Location = New System.Drawing.Point(76, 54)
		Me.txtWriteSector1.MaxLength = 32
        Me.txtWriteSector1.Name = "txtWriteSector1"
        Me.txtWriteSector1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWriteSector1.Size = New System.Drawing.Size(209, 21)
		Me.txtWriteSector1.TabIndex = 50
        Me.txtWriteSector1.Text = "000102030405060708090A0B0C0D0E0F"
        Me.txtWriteSector1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.clabel_28.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_28.Cursor = System.Windows.Forms.Cursors.Default
        Me.clabel_28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_28.Location = New System.Drawing.Point(14, 56)
        Me.clabel_28.Name = "clabel_28"
        Me.clabel_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_28.Size = New System.Drawing.Size(56, 17)
		Me.clabel_28.TabIndex = 51
        Me.clabel_28.Text = "Block-1:"
        Me.clabel_28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtWriteSector0.AcceptsReturn = True
        Me.txtWriteSector0.BackColor = System.Drawing.SystemColors.Window
        Me.txtWriteSector0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWriteSector0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWriteSector0.Location = New System.Drawing.Point(75, 27)
		Me.txtWriteSector0.MaxLength = 32
        Me.txtWriteSector0.Name = "txtWriteSector0"
        Me.txtWriteSector0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWriteSector0.Size = New System.Drawing.Size(209, 21)
		Me.txtWriteSector0.TabIndex = 15
        Me.txtWriteSector0.Text = "000102030405060708090A0B0C0D0E0F"
        Me.txtWriteSector0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chkWriteSector.BackColor = System.Drawing.SystemColors.Control
        Me.chkWriteSector.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkWriteSector.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWriteSector.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkWriteSector.Location = New System.Drawing.Point(8, 0)
        Me.chkWriteSector.Name = "chkWriteSector"
        Me.chkWriteSector.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkWriteSector.Size = New System.Drawing.Size(106, 17)
		Me.chkWriteSector.TabIndex = 12
        Me.chkWriteSector.Text = "WriteSector"
        Me.chkWriteSector.UseVisualStyleBackColor = False
        Me.cLabel_27.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_27.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cLabel_27.Location = New System.Drawing.Point(13, 29)
        Me.cLabel_27.Name = "cLabel_27"
        Me.cLabel_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cLabel_27.Size = New System.Drawing.Size(56, 17)
		Me.cLabel_27.TabIndex = 49
        Me.cLabel_27.Text = "Block-0:"
        Me.cLabel_27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkHalt02.BackColor = System.Drawing.SystemColors.Control
        Me.chkHalt02.Checked = True
        Me.chkHalt02.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHalt02.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkHalt02.Enabled = False
		Me.chkHalt02.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHalt02.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkHalt02.Location = New System.Drawing.Point(13, 314)
        Me.chkHalt02.Name = "chkHalt02"
        Me.chkHalt02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkHalt02.Size = New System.Drawing.Size(77, 17)
		Me.chkHalt02.TabIndex = 28
        Me.chkHalt02.Text = "Halt"
        Me.chkHalt02.UseVisualStyleBackColor = False
        Me.chkSelect02.BackColor = System.Drawing.SystemColors.Control
        Me.chkSelect02.Checked = True
        Me.chkSelect02.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSelect02.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSelect02.Enabled = False
		Me.chkSelect02.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelect02.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSelect02.Location = New System.Drawing.Point(13, 5)
        Me.chkSelect02.Name = "chkSelect02"
        Me.chkSelect02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSelect02.Size = New System.Drawing.Size(77, 17)
		Me.chkSelect02.TabIndex = 1
        Me.chkSelect02.Text = "Select"
        Me.chkSelect02.UseVisualStyleBackColor = False
		Me.pValue.Controls.Add(Me.GroupBox20)
		Me.pValue.Controls.Add(Me.chkHalt03)
		Me.pValue.Controls.Add(Me.GroupBox10)
		Me.pValue.Controls.Add(Me.Frame12)
		Me.pValue.Controls.Add(Me.Frame1)
		Me.pValue.Controls.Add(Me.chkSelect03)
		Me.pValue.Location = New System.Drawing.Point(4, 25)
		Me.pValue.Name = "pValue"
		Me.pValue.Padding = New System.Windows.Forms.Padding(3)
		Me.pValue.Size = New System.Drawing.Size(309, 336)
		Me.pValue.TabIndex = 0
		Me.pValue.Text = "Value"
		Me.pValue.UseVisualStyleBackColor = True
		Me.GroupBox20.BackColor = System.Drawing.SystemColors.Control
		Me.GroupBox20.Controls.Add(Me.cSelKeyNum03)
		Me.GroupBox20.Controls.Add(Me.cSelKeyType03)
		Me.GroupBox20.Controls.Add(Me.cSelSector03)
		Me.GroupBox20.Controls.Add(Me.chkLogin03)
		Me.GroupBox20.Controls.Add(Me.clabel_30)
		Me.GroupBox20.Controls.Add(Me.clabel_31)
		Me.GroupBox20.Controls.Add(Me.clabel_32)
		Me.GroupBox20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox20.Location = New System.Drawing.Point(5, 28)
		Me.GroupBox20.Name = "GroupBox20"
		Me.GroupBox20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox20.Size = New System.Drawing.Size(301, 71)
		Me.GroupBox20.TabIndex = 45
		Me.GroupBox20.TabStop = False
		Me.cSelKeyNum03.BackColor = System.Drawing.SystemColors.Window
		Me.cSelKeyNum03.Cursor = System.Windows.Forms.Cursors.Default
		Me.cSelKeyNum03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelKeyNum03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cSelKeyNum03.Items.AddRange(New Object(){"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
		Me.cSelKeyNum03.Location = New System.Drawing.Point(143, 38)
		Me.cSelKeyNum03.Name = "cSelKeyNum03"
		Me.cSelKeyNum03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelKeyNum03.Size = New System.Drawing.Size(64, 21)
		Me.cSelKeyNum03.TabIndex = 37
		Me.cSelKeyType03.BackColor = System.Drawing.SystemColors.Window
		Me.cSelKeyType03.Cursor = System.Windows.Forms.Cursors.Default
		Me.cSelKeyType03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelKeyType03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cSelKeyType03.Items.AddRange(New Object(){"Key A", "Key B"})
		Me.cSelKeyType03.Location = New System.Drawing.Point(220, 38)
		Me.cSelKeyType03.Name = "cSelKeyType03"
		Me.cSelKeyType03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelKeyType03.Size = New System.Drawing.Size(64, 21)
		Me.cSelKeyType03.TabIndex = 36
		Me.cSelSector03.BackColor = System.Drawing.SystemColors.Window
		Me.cSelSector03.Cursor = System.Windows.Forms.Cursors.Default
		Me.cSelSector03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelSector03.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cSelSector03.Items.AddRange(New Object(){"Sector 0", "Sector 1", "Sector 2", "Sector 3", "Sector 4", "Sector 5", "Sector 6", "Sector 7", "Sector 8", "Sector 9", "Sector 10", "Sector 11", "Sector 12", "Sector 13", "Sector 14", "Sector 15", "Sector 16", "Sector 17", "Sector 18", "Sector 19", "Sector 20", "Sector 21", "Sector 22", "Sector 23", "Sector 24", "Sector 25", "Sector 26", "Sector 27", "Sector 28", "Sector 29", "Sector 30", "Sector 31", "Sector 32", "Sector 33", "Sector 34", "Sector 35", "Sector 36", "Sector 37", "Sector 38", "Sector 39"})
		Me.cSelSector03.Location = New System.Drawing.Point(16, 38)
		Me.cSelSector03.Name = "cSelSector03"
		Me.cSelSector03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelSector03.Size = New System.Drawing.Size(114, 21)
		Me.cSelSector03.TabIndex = 35
		Me.chkLogin03.BackColor = System.Drawing.SystemColors.Control
		Me.chkLogin03.Checked = True
		Me.chkLogin03.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkLogin03.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkLogin03.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkLogin03.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkLogin03.Location = New System.Drawing.Point(8, - 4)
		Me.chkLogin03.Name = "chkLogin03"
		Me.chkLogin03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkLogin03.Size = New System.Drawing.Size(73, 25)
		Me.chkLogin03.TabIndex = 5
		Me.chkLogin03.Text = "Login"
		Me.chkLogin03.UseVisualStyleBackColor = False
        Me.clabel_30.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_30.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_30.Location = New System.Drawing.Point(16, 18)
        Me.clabel_30.Name = "clabel_30"
        Me.clabel_30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_30.Size = New System.Drawing.Size(114, 17)
		Me.clabel_30.TabIndex = 34
        Me.clabel_30.Text = "Sector realizar login"
        Me.clabel_30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.clabel_31.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_31.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_31.Location = New System.Drawing.Point(146, 18)
        Me.clabel_31.Name = "clabel_31"
        Me.clabel_31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_31.Size = New System.Drawing.Size(54, 17)
		Me.clabel_31.TabIndex = 33
        Me.clabel_31.Text = "Key Num"
        Me.clabel_31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.clabel_32.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_32.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_32.Location = New System.Drawing.Point(220, 18)
        Me.clabel_32.Name = "clabel_32"
        Me.clabel_32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_32.Size = New System.Drawing.Size(64, 17)
		Me.clabel_32.TabIndex = 32
        Me.clabel_32.Text = "Key type"
        Me.clabel_32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkHalt03.BackColor = System.Drawing.SystemColors.Control
        Me.chkHalt03.Checked = True
        Me.chkHalt03.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHalt03.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkHalt03.Enabled = False
		Me.chkHalt03.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHalt03.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkHalt03.Location = New System.Drawing.Point(13, 314)
        Me.chkHalt03.Name = "chkHalt03"
        Me.chkHalt03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkHalt03.Size = New System.Drawing.Size(77, 17)
		Me.chkHalt03.TabIndex = 44
        Me.chkHalt03.Text = "Halt"
        Me.chkHalt03.UseVisualStyleBackColor = False
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox10.Controls.Add(Me.cSelRBlock03)
        Me.GroupBox10.Controls.Add(Me.chkReadBlock03)
        Me.GroupBox10.Controls.Add(Me.clabel_33)
		Me.GroupBox10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox10.Location = New System.Drawing.Point(5, 105)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GroupBox10.Size = New System.Drawing.Size(301, 49)
		Me.GroupBox10.TabIndex = 39
        Me.GroupBox10.TabStop = False
        Me.cSelRBlock03.BackColor = System.Drawing.SystemColors.Window
        Me.cSelRBlock03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelRBlock03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelRBlock03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelRBlock03.Items.AddRange(New Object() {"Block 0", "Block 1", "Block 2", "Block 3"})
		Me.cSelRBlock03.Location = New System.Drawing.Point(192, 20)
        Me.cSelRBlock03.Name = "cSelRBlock03"
        Me.cSelRBlock03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelRBlock03.Size = New System.Drawing.Size(92, 21)
		Me.cSelRBlock03.TabIndex = 43
        Me.chkReadBlock03.BackColor = System.Drawing.SystemColors.Control
        Me.chkReadBlock03.Checked = True
        Me.chkReadBlock03.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReadBlock03.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkReadBlock03.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReadBlock03.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkReadBlock03.Location = New System.Drawing.Point(8, 0)
        Me.chkReadBlock03.Name = "chkReadBlock03"
        Me.chkReadBlock03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkReadBlock03.Size = New System.Drawing.Size(97, 17)
		Me.chkReadBlock03.TabIndex = 10
        Me.chkReadBlock03.Text = "ReadBlock"
        Me.chkReadBlock03.UseVisualStyleBackColor = False
        Me.clabel_33.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_33.Cursor = System.Windows.Forms.Cursors.Default
        Me.clabel_33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_33.Location = New System.Drawing.Point(13, 24)
        Me.clabel_33.Name = "clabel_33"
        Me.clabel_33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_33.Size = New System.Drawing.Size(161, 17)
		Me.clabel_33.TabIndex = 42
        Me.clabel_33.Text = "Bloque donde realizar la lectura:"
        Me.clabel_33.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Frame12.BackColor = System.Drawing.SystemColors.Control
        Me.Frame12.Controls.Add(Me.cSelROBlock)
        Me.Frame12.Controls.Add(Me.cSelRDBlock)
        Me.Frame12.Controls.Add(Me.clabel_38)
        Me.Frame12.Controls.Add(Me.clabel_37)
        Me.Frame12.Controls.Add(Me.clabel_39)
        Me.Frame12.Controls.Add(Me.chkRestore)
		Me.Frame12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame12.Location = New System.Drawing.Point(5, 242)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame12.Size = New System.Drawing.Size(301, 66)
		Me.Frame12.TabIndex = 7
        Me.Frame12.TabStop = False
        Me.cSelROBlock.BackColor = System.Drawing.SystemColors.Window
        Me.cSelROBlock.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelROBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelROBlock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cSelROBlock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelROBlock.Items.AddRange(New Object() {"Block 0", "Block 1", "Block 2", "Block 3"})
		Me.cSelROBlock.Location = New System.Drawing.Point(14, 36)
        Me.cSelROBlock.Name = "cSelROBlock"
        Me.cSelROBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelROBlock.Size = New System.Drawing.Size(92, 21)
		Me.cSelROBlock.TabIndex = 70
        Me.cSelRDBlock.BackColor = System.Drawing.SystemColors.Window
        Me.cSelRDBlock.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelRDBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelRDBlock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cSelRDBlock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelRDBlock.Items.AddRange(New Object() {"Block 0", "Block 1", "Block 2", "Block 3"})
		Me.cSelRDBlock.Location = New System.Drawing.Point(192, 36)
        Me.cSelRDBlock.Name = "cSelRDBlock"
        Me.cSelRDBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelRDBlock.Size = New System.Drawing.Size(92, 21)
		Me.cSelRDBlock.TabIndex = 71
        Me.clabel_38.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_38.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_38.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_38.Location = New System.Drawing.Point(117, 21)
        Me.clabel_38.Name = "clabel_38"
        Me.clabel_38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_38.Size = New System.Drawing.Size(64, 32)
		Me.clabel_38.TabIndex = 69
        Me.clabel_38.Text = ">>>"
        Me.clabel_38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.clabel_37.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_37.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_37.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_37.Location = New System.Drawing.Point(14, 19)
        Me.clabel_37.Name = "clabel_37"
        Me.clabel_37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_37.Size = New System.Drawing.Size(92, 17)
		Me.clabel_37.TabIndex = 68
        Me.clabel_37.Text = "Origen"
        Me.clabel_37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.clabel_39.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_39.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_39.Location = New System.Drawing.Point(192, 19)
        Me.clabel_39.Name = "clabel_39"
        Me.clabel_39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_39.Size = New System.Drawing.Size(92, 17)
		Me.clabel_39.TabIndex = 67
        Me.clabel_39.Text = "Destino"
        Me.clabel_39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkRestore.BackColor = System.Drawing.SystemColors.Control
        Me.chkRestore.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkRestore.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRestore.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkRestore.Location = New System.Drawing.Point(8, 0)
        Me.chkRestore.Name = "chkRestore"
        Me.chkRestore.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkRestore.Size = New System.Drawing.Size(85, 17)
		Me.chkRestore.TabIndex = 25
        Me.chkRestore.Text = "Restore"
        Me.chkRestore.UseVisualStyleBackColor = False
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cSelIncDec)
        Me.Frame1.Controls.Add(Me.clabel_35)
        Me.Frame1.Controls.Add(Me.cSelIOBlock)
        Me.Frame1.Controls.Add(Me.cSelIDBlock)
        Me.Frame1.Controls.Add(Me.clabel_34)
        Me.Frame1.Controls.Add(Me.clabel_36)
        Me.Frame1.Controls.Add(Me.chkIncDec)
        Me.Frame1.Controls.Add(Me.txtIncrValue)
		Me.Frame1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(5, 160)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(301, 76)
		Me.Frame1.TabIndex = 6
        Me.Frame1.TabStop = False
        Me.cSelIncDec.BackColor = System.Drawing.SystemColors.Window
        Me.cSelIncDec.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelIncDec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelIncDec.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cSelIncDec.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelIncDec.Items.AddRange(New Object() {"Increment", "Decrement"})
		Me.cSelIncDec.Location = New System.Drawing.Point(27, 0)
        Me.cSelIncDec.Name = "cSelIncDec"
        Me.cSelIncDec.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelIncDec.Size = New System.Drawing.Size(92, 21)
		Me.cSelIncDec.TabIndex = 77
        Me.clabel_35.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_35.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_35.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_35.Location = New System.Drawing.Point(118, 26)
        Me.clabel_35.Name = "clabel_35"
        Me.clabel_35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_35.Size = New System.Drawing.Size(65, 17)
		Me.clabel_35.TabIndex = 76
        Me.clabel_35.Text = "Valor"
        Me.clabel_35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cSelIOBlock.BackColor = System.Drawing.SystemColors.Window
        Me.cSelIOBlock.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelIOBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelIOBlock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cSelIOBlock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelIOBlock.Items.AddRange(New Object() {"Block 0", "Block 1", "Block 2", "Block 3"})
		Me.cSelIOBlock.Location = New System.Drawing.Point(16, 43)
        Me.cSelIOBlock.Name = "cSelIOBlock"
        Me.cSelIOBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelIOBlock.Size = New System.Drawing.Size(92, 21)
		Me.cSelIOBlock.TabIndex = 74
        Me.cSelIDBlock.BackColor = System.Drawing.SystemColors.Window
        Me.cSelIDBlock.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelIDBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelIDBlock.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cSelIDBlock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelIDBlock.Items.AddRange(New Object() {"Block 0", "Block 1", "Block 2", "Block 3"})
		Me.cSelIDBlock.Location = New System.Drawing.Point(192, 43)
        Me.cSelIDBlock.Name = "cSelIDBlock"
        Me.cSelIDBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelIDBlock.Size = New System.Drawing.Size(92, 21)
		Me.cSelIDBlock.TabIndex = 75
        Me.clabel_34.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_34.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_34.Location = New System.Drawing.Point(16, 26)
        Me.clabel_34.Name = "clabel_34"
        Me.clabel_34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_34.Size = New System.Drawing.Size(92, 17)
		Me.clabel_34.TabIndex = 73
        Me.clabel_34.Text = "Origen"
        Me.clabel_34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.clabel_36.BackColor = System.Drawing.SystemColors.Control
        Me.clabel_36.Cursor = System.Windows.Forms.Cursors.Default
		Me.clabel_36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clabel_36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clabel_36.Location = New System.Drawing.Point(191, 26)
        Me.clabel_36.Name = "clabel_36"
        Me.clabel_36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clabel_36.Size = New System.Drawing.Size(92, 17)
		Me.clabel_36.TabIndex = 72
        Me.clabel_36.Text = "Destino"
        Me.clabel_36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkIncDec.BackColor = System.Drawing.SystemColors.Control
        Me.chkIncDec.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkIncDec.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncDec.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkIncDec.Location = New System.Drawing.Point(8, - 5)
        Me.chkIncDec.Name = "chkIncDec"
        Me.chkIncDec.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkIncDec.Size = New System.Drawing.Size(97, 26)
		Me.chkIncDec.TabIndex = 20
        Me.chkIncDec.Text = "Increment"
        Me.chkIncDec.UseVisualStyleBackColor = False
        Me.txtIncrValue.AcceptsReturn = True
        Me.txtIncrValue.BackColor = System.Drawing.SystemColors.Window
        Me.txtIncrValue.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtIncrValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncrValue.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtIncrValue.Location = New System.Drawing.Point(118, 43)
		Me.txtIncrValue.MaxLength = 0
        Me.txtIncrValue.Name = "txtIncrValue"
        Me.txtIncrValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtIncrValue.Size = New System.Drawing.Size(65, 21)
		Me.txtIncrValue.TabIndex = 23
        Me.txtIncrValue.Text = "00000001"
        Me.txtIncrValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chkSelect03.BackColor = System.Drawing.SystemColors.Control
        Me.chkSelect03.Checked = True
        Me.chkSelect03.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSelect03.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSelect03.Enabled = False
		Me.chkSelect03.Font = New System.Drawing.Font("Tahoma", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelect03.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSelect03.Location = New System.Drawing.Point(13, 5)
        Me.chkSelect03.Name = "chkSelect03"
        Me.chkSelect03.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSelect03.Size = New System.Drawing.Size(77, 17)
		Me.chkSelect03.TabIndex = 37
        Me.chkSelect03.Text = "Select"
        Me.chkSelect03.UseVisualStyleBackColor = False
		Me.pAutoRun.BackColor = System.Drawing.SystemColors.Control
		Me.pAutoRun.Controls.Add(Me.tabAutoRun)
		Me.pAutoRun.Location = New System.Drawing.Point(4, 22)
		Me.pAutoRun.Name = "pAutoRun"
		Me.pAutoRun.Size = New System.Drawing.Size(320, 414)
		Me.pAutoRun.TabIndex = 5
		Me.pAutoRun.Text = "AutoRun"
		Me.cTabControl2.Controls.Add(Me.pGeneral)
		Me.cTabControl2.Controls.Add(Me.pAutoRun)
		Me.cTabControl2.Controls.Add(Me.pBiomax)
		Me.cTabControl2.Location = New System.Drawing.Point(1163, 149)
		Me.cTabControl2.Name = "cTabControl2"
		Me.cTabControl2.SelectedIndex = 0
		Me.cTabControl2.Size = New System.Drawing.Size(328, 440)
		Me.cTabControl2.TabIndex = 337
		Me.cTabControl2.Visible = False
		Me.pBiomax.BackColor = System.Drawing.SystemColors.Control
		Me.pBiomax.Controls.Add(Me.cFrame_02)
		Me.pBiomax.Location = New System.Drawing.Point(4, 22)
		Me.pBiomax.Name = "pBiomax"
		Me.pBiomax.Size = New System.Drawing.Size(320, 414)
		Me.pBiomax.TabIndex = 2
		Me.pBiomax.Text = "Biomax2"
		Me.cFrame_02.BackColor = System.Drawing.SystemColors.Control
		Me.cFrame_02.Controls.Add(Me.cmdConfig)
		Me.cFrame_02.Controls.Add(Me.cmdTestLink)
		Me.cFrame_02.Controls.Add(Me.cmdHotReset)
		Me.cFrame_02.Controls.Add(Me.cmdGetFrwVersion)
		Me.cFrame_02.Controls.Add(Me.cmdActivate0)
		Me.cFrame_02.Controls.Add(Me.cmdActivate1)
		Me.cFrame_02.Controls.Add(Me.cmdActivate2)
		Me.cFrame_02.Controls.Add(Me.cmdActivate3)
		Me.cFrame_02.Controls.Add(Me.cmdActivateRele)
		Me.cFrame_02.Controls.Add(Me.cmdTxDigitalInput)
		Me.cFrame_02.Controls.Add(Me.chkCompletVersion)
		Me.cFrame_02.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cFrame_02.Location = New System.Drawing.Point(23, 28)
		Me.cFrame_02.Name = "cFrame_02"
		Me.cFrame_02.Padding = New System.Windows.Forms.Padding(0)
		Me.cFrame_02.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cFrame_02.Size = New System.Drawing.Size(271, 227)
		Me.cFrame_02.TabIndex = 224
		Me.cFrame_02.TabStop = False
		Me.cFrame_02.Text = "Comandos"
		Me.cmdConfig.BackColor = System.Drawing.SystemColors.Control
		Me.cmdConfig.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdConfig.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdConfig.Location = New System.Drawing.Point(80, 189)
		Me.cmdConfig.Name = "cmdConfig"
		Me.cmdConfig.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdConfig.Size = New System.Drawing.Size(111, 25)
		Me.cmdConfig.TabIndex = 199
		Me.cmdConfig.Text = "Configuración..."
		Me.cmdConfig.UseVisualStyleBackColor = False
		Me.cmdTestLink.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTestLink.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdTestLink.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTestLink.Location = New System.Drawing.Point(17, 24)
		Me.cmdTestLink.Name = "cmdTestLink"
		Me.cmdTestLink.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdTestLink.Size = New System.Drawing.Size(111, 25)
		Me.cmdTestLink.TabIndex = 198
		Me.cmdTestLink.Text = "Test Node Link"
		Me.cmdTestLink.UseVisualStyleBackColor = False
		Me.cmdHotReset.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHotReset.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHotReset.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHotReset.Location = New System.Drawing.Point(17, 56)
		Me.cmdHotReset.Name = "cmdHotReset"
		Me.cmdHotReset.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHotReset.Size = New System.Drawing.Size(111, 25)
		Me.cmdHotReset.TabIndex = 197
		Me.cmdHotReset.Text = "Hot Reset"
		Me.cmdHotReset.UseVisualStyleBackColor = False
		Me.cmdGetFrwVersion.BackColor = System.Drawing.SystemColors.Control
		Me.cmdGetFrwVersion.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdGetFrwVersion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdGetFrwVersion.Location = New System.Drawing.Point(17, 88)
		Me.cmdGetFrwVersion.Name = "cmdGetFrwVersion"
		Me.cmdGetFrwVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdGetFrwVersion.Size = New System.Drawing.Size(111, 25)
		Me.cmdGetFrwVersion.TabIndex = 196
		Me.cmdGetFrwVersion.Text = "Get FW Version"
		Me.cmdGetFrwVersion.UseVisualStyleBackColor = False
		Me.cmdActivate0.BackColor = System.Drawing.SystemColors.Control
		Me.cmdActivate0.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdActivate0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdActivate0.Location = New System.Drawing.Point(142, 24)
		Me.cmdActivate0.Name = "cmdActivate0"
		Me.cmdActivate0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdActivate0.Size = New System.Drawing.Size(111, 25)
		Me.cmdActivate0.TabIndex = 195
		Me.cmdActivate0.Text = "Led verde"
		Me.cmdActivate0.UseVisualStyleBackColor = False
		Me.cmdActivate1.BackColor = System.Drawing.SystemColors.Control
		Me.cmdActivate1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdActivate1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdActivate1.Location = New System.Drawing.Point(142, 56)
		Me.cmdActivate1.Name = "cmdActivate1"
		Me.cmdActivate1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdActivate1.Size = New System.Drawing.Size(111, 25)
		Me.cmdActivate1.TabIndex = 194
		Me.cmdActivate1.Text = "Led rojo"
		Me.cmdActivate1.UseVisualStyleBackColor = False
		Me.clear.BackColor = System.Drawing.SystemColors.Control
		Me.clear.Cursor = System.Windows.Forms.Cursors.Default
		Me.clear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.clear.Location = New System.Drawing.Point(1497, 562)
		Me.clear.Name = "clear"
		Me.clear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.clear.Size = New System.Drawing.Size(430, 25)
		Me.clear.TabIndex = 323
		Me.clear.Text = "Clear"
		Me.clear.UseVisualStyleBackColor = False
		Me.clear.Visible = False
		Me.pUDP.BackColor = System.Drawing.SystemColors.Control
		Me.pUDP.Controls.Add(Me.cInfoUDP)
		Me.pUDP.Controls.Add(Me.cLabel_03)
		Me.pUDP.Controls.Add(Me.cmdCloseUDP)
		Me.pUDP.Controls.Add(Me.txtUDPAddr)
		Me.pUDP.Controls.Add(Me.cmdOpenUDP)
		Me.pUDP.Location = New System.Drawing.Point(4, 22)
		Me.pUDP.Name = "pUDP"
		Me.pUDP.Padding = New System.Windows.Forms.Padding(3)
		Me.pUDP.Size = New System.Drawing.Size(335, 129)
		Me.pUDP.TabIndex = 2
		Me.pUDP.Text = "UDP"
		Me.txtTCPAddr.AcceptsReturn = True
		Me.txtTCPAddr.BackColor = System.Drawing.SystemColors.Window
		Me.txtTCPAddr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTCPAddr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTCPAddr.Location = New System.Drawing.Point(39, 44)
		Me.txtTCPAddr.MaxLength = 15
		Me.txtTCPAddr.Name = "txtTCPAddr"
		Me.txtTCPAddr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTCPAddr.Size = New System.Drawing.Size(113, 20)
		Me.txtTCPAddr.TabIndex = 1
		Me.txtTCPAddr.Text = "192.168.123.10"
		Me.txtTCPAddr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem(){Me.ArchivoToolStripMenuItem, Me.AyudaToolStripMenuItem})
		Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip1.Name = "MenuStrip1"
		Me.MenuStrip1.Size = New System.Drawing.Size(562, 24)
		Me.MenuStrip1.TabIndex = 345
		Me.MenuStrip1.Text = "MenuStrip1"
		Me.chkDirectMode.AutoSize = True
		Me.chkDirectMode.Location = New System.Drawing.Point(16, 108)
		Me.chkDirectMode.Name = "chkDirectMode"
		Me.chkDirectMode.Size = New System.Drawing.Size(158, 17)
		Me.chkDirectMode.TabIndex = 102
		Me.chkDirectMode.Text = "KSP - Comunicación directa"
		Me.chkDirectMode.UseVisualStyleBackColor = True
		Me.cSelBioPort.BackColor = System.Drawing.SystemColors.Window
		Me.cSelBioPort.Cursor = System.Windows.Forms.Cursors.Default
		Me.cSelBioPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelBioPort.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cSelBioPort.Items.AddRange(New Object(){"UART-0", "UART-1", "UART-2"})
		Me.cSelBioPort.Location = New System.Drawing.Point(56, 37)
		Me.cSelBioPort.Name = "cSelBioPort"
		Me.cSelBioPort.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cSelBioPort.Size = New System.Drawing.Size(81, 21)
		Me.cSelBioPort.TabIndex = 2
		Me.cSelMode.BackColor = System.Drawing.SystemColors.Window
		Me.cSelMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.cSelMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cSelMode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cSelMode.Items.AddRange(New Object(){"0x2x > KPlus2 Mode", "0x4x > Reader Mode", "0x8x > Transparent Mode"})
		Me.cSelMode.Location = New System.Drawing.Point(16, 80)
		Me.cSelMode.Name = "cSelMode"
	End Sub
#End Region 
End Class
