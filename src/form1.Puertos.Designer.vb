Partial Class form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form1))
        Me.cSelMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelMode.Size = New System.Drawing.Size(161, 21)
        Me.cSelMode.TabIndex = 3
        Me.cLabel_11.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_11.Location = New System.Drawing.Point(8, 21)
        Me.cLabel_11.Name = "cLabel_11"
        Me.cLabel_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_11.Size = New System.Drawing.Size(177, 17)
        Me.cLabel_11.TabIndex = 101
        Me.cLabel_11.Text = "Lector conectado al puerto:"
        Me.cLabel_12.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_12.Location = New System.Drawing.Point(8, 64)
        Me.cLabel_12.Name = "cLabel_12"
        Me.cLabel_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_12.Size = New System.Drawing.Size(169, 17)
        Me.cLabel_12.TabIndex = 100
        Me.cLabel_12.Text = "Puerto configurado en modo:"
        Me.Button12.BackColor = System.Drawing.SystemColors.Control
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button12.Location = New System.Drawing.Point(199, 94)
        Me.Button12.Name = "Button12"
        Me.Button12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button12.Size = New System.Drawing.Size(111, 29)
        Me.Button12.TabIndex = 269
        Me.Button12.Text = "Memorizar"
        Me.Button12.UseVisualStyleBackColor = False
        Me.pCOM.BackColor = System.Drawing.Color.Transparent
        Me.pCOM.Controls.Add(Me.Button12)
        Me.pCOM.Controls.Add(Me.Label43)
        Me.pCOM.Controls.Add(Me.cmdScanCOM)
        Me.pCOM.Controls.Add(Me.cSelCOM)
        Me.pCOM.Controls.Add(Me.cSelBaudRate)
        Me.pCOM.Controls.Add(Me.clabel_01)
        Me.pCOM.Controls.Add(Me.clabel_00)
        Me.pCOM.Controls.Add(Me.cmdOpenCOM)
        Me.pCOM.Controls.Add(Me.cmdCloseCOM)
        Me.pCOM.Location = New System.Drawing.Point(4, 22)
        Me.pCOM.Name = "pCOM"
        Me.pCOM.Padding = New System.Windows.Forms.Padding(3)
        Me.pCOM.Size = New System.Drawing.Size(335, 129)
        Me.pCOM.TabIndex = 0
        Me.pCOM.Text = "COM"
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(14, 97)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(136, 26)
        Me.Label43.TabIndex = 268
        Me.Label43.Text = "1º Seleccionar puerto COM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2º Clic en 'Abrir COM'"
        Me.cmdScanCOM.Image = CType(resources.GetObject("cmdScanCOM.Image"), System.Drawing.Image)
        Me.cmdScanCOM.Location = New System.Drawing.Point(156, 24)
        Me.cmdScanCOM.Name = "cmdScanCOM"
        Me.cmdScanCOM.Size = New System.Drawing.Size(26, 27)
        Me.cmdScanCOM.TabIndex = 18
        Me.cmdScanCOM.UseVisualStyleBackColor = True
        Me.cSelCOM.BackColor = System.Drawing.SystemColors.Window
        Me.cSelCOM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelCOM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelCOM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelCOM.Location = New System.Drawing.Point(86, 28)
        Me.cSelCOM.Name = "cSelCOM"
        Me.cSelCOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelCOM.Size = New System.Drawing.Size(64, 21)
        Me.cSelCOM.TabIndex = 1
        Me.cSelBaudRate.BackColor = System.Drawing.SystemColors.Window
        Me.cSelBaudRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelBaudRate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelBaudRate.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.cSelBaudRate.Location = New System.Drawing.Point(86, 60)
        Me.cSelBaudRate.Name = "cSelBaudRate"
        Me.cSelBaudRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelBaudRate.Size = New System.Drawing.Size(96, 21)
        Me.cSelBaudRate.TabIndex = 2
        Me.clabel_01.Location = New System.Drawing.Point(8, 62)
        Me.clabel_01.Name = "clabel_01"
        Me.clabel_01.Size = New System.Drawing.Size(78, 17)
        Me.clabel_01.TabIndex = 15
        Me.clabel_01.Text = "Baud Rate : "
        Me.clabel_01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.clabel_00.Location = New System.Drawing.Point(12, 30)
        Me.clabel_00.Name = "clabel_00"
        Me.clabel_00.Size = New System.Drawing.Size(72, 16)
        Me.clabel_00.TabIndex = 14
        Me.clabel_00.Text = "Puerto:"
        Me.clabel_00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOpenCOM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpenCOM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpenCOM.ForeColor = System.Drawing.Color.Black
        Me.cmdOpenCOM.Location = New System.Drawing.Point(199, 13)
        Me.cmdOpenCOM.Name = "cmdOpenCOM"
        Me.cmdOpenCOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpenCOM.Size = New System.Drawing.Size(111, 30)
        Me.cmdOpenCOM.TabIndex = 3
        Me.cmdOpenCOM.Text = "Abrir COM"
        Me.cmdOpenCOM.UseVisualStyleBackColor = False
        Me.cmdCloseCOM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseCOM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCloseCOM.ForeColor = System.Drawing.Color.Black
        Me.cmdCloseCOM.Location = New System.Drawing.Point(199, 54)
        Me.cmdCloseCOM.Name = "cmdCloseCOM"
        Me.cmdCloseCOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCloseCOM.Size = New System.Drawing.Size(111, 29)
        Me.cmdCloseCOM.TabIndex = 4
        Me.cmdCloseCOM.Text = "Encerrar COM"
        Me.cmdCloseCOM.UseVisualStyleBackColor = False
        Me.pTCP.BackColor = System.Drawing.SystemColors.Control
        Me.pTCP.Controls.Add(Me.cInfoTCP)
        Me.pTCP.Controls.Add(Me.clabel_02)
        Me.pTCP.Controls.Add(Me.cmdCloseTCP)
        Me.pTCP.Controls.Add(Me.txtTCPAddr)
        Me.pTCP.Controls.Add(Me.cmdOpenTCP)
        Me.pTCP.Location = New System.Drawing.Point(4, 22)
        Me.pTCP.Name = "pTCP"
        Me.pTCP.Padding = New System.Windows.Forms.Padding(3)
        Me.pTCP.Size = New System.Drawing.Size(335, 129)
        Me.pTCP.TabIndex = 1
        Me.pTCP.Text = "TCP"
        Me.cmdCloseTCP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseTCP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCloseTCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCloseTCP.Location = New System.Drawing.Point(199, 59)
        Me.cmdCloseTCP.Name = "cmdCloseTCP"
        Me.cmdCloseTCP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCloseTCP.Size = New System.Drawing.Size(111, 40)
        Me.cmdCloseTCP.TabIndex = 3
        Me.cmdCloseTCP.Text = "Encerrar "
        Me.cmdCloseTCP.UseVisualStyleBackColor = False
        Me.cmdOpenTCP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpenTCP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpenTCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpenTCP.Location = New System.Drawing.Point(199, 13)
        Me.cmdOpenTCP.Name = "cmdOpenTCP"
        Me.cmdOpenTCP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpenTCP.Size = New System.Drawing.Size(111, 40)
        Me.cmdOpenTCP.TabIndex = 2
        Me.cmdOpenTCP.Text = "Abrir TCP"
        Me.cmdOpenTCP.UseVisualStyleBackColor = False
        Me.cTabControl1.Controls.Add(Me.pCOM)
        Me.cTabControl1.Controls.Add(Me.pTCP)
        Me.cTabControl1.Controls.Add(Me.pUDP)
        Me.cTabControl1.Controls.Add(Me.pKSP)
        Me.cTabControl1.Controls.Add(Me.pSVR)
        Me.cTabControl1.Location = New System.Drawing.Point(213, 38)
        Me.cTabControl1.Name = "cTabControl1"
        Me.cTabControl1.SelectedIndex = 0
        Me.cTabControl1.Size = New System.Drawing.Size(343, 155)
        Me.cTabControl1.TabIndex = 318
        Me.cInfoDLL.AutoSize = True
        Me.cInfoDLL.Location = New System.Drawing.Point(1167, 592)
        Me.cInfoDLL.Name = "cInfoDLL"
        Me.cInfoDLL.Size = New System.Drawing.Size(71, 13)
        Me.cInfoDLL.TabIndex = 336
        Me.cInfoDLL.Text = "DLL Version: "
        Me.cInfoDLL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cInfoDLL.Visible = False
        Me.Picture4.BackColor = System.Drawing.Color.White
        Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture4.Image = CType(resources.GetObject("Picture4.Image"), System.Drawing.Image)
        Me.Picture4.Location = New System.Drawing.Point(9, 21)
        Me.Picture4.Name = "Picture4"
        Me.Picture4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture4.Size = New System.Drawing.Size(206, 58)
        Me.Picture4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture4.TabIndex = 5
        Me.Picture4.TabStop = False
        Me.Picture3.BackColor = System.Drawing.Color.White
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture3.Controls.Add(Me.Picture4)
        Me.Picture3.Controls.Add(Me.cBravero)
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Location = New System.Drawing.Point(1700, 22)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(227, 121)
        Me.Picture3.TabIndex = 321
        Me.Picture3.TabStop = True
        Me.cBravero.BackColor = System.Drawing.Color.White
        Me.cBravero.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cBravero.ForeColor = System.Drawing.Color.Blue
        Me.cBravero.Location = New System.Drawing.Point(75, 93)
        Me.cBravero.Name = "cBravero"
        Me.cBravero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cBravero.Size = New System.Drawing.Size(145, 17)
        Me.cBravero.TabIndex = 6
        Me.cBravero.Text = "www.bravero.com"
        Me.cBravero.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.listInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.listInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listInfo.Location = New System.Drawing.Point(12, 385)
        Me.listInfo.Name = "listInfo"
        Me.listInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.listInfo.Size = New System.Drawing.Size(186, 212)
        Me.listInfo.TabIndex = 317
        Me.listInfo.TabStop = False
        Me.listInfo.Visible = False
        Me.cVersion.BackColor = System.Drawing.SystemColors.Control
        Me.cVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.cVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cVersion.Location = New System.Drawing.Point(1622, 590)
        Me.cVersion.Name = "cVersion"
        Me.cVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cVersion.Size = New System.Drawing.Size(305, 17)
        Me.cVersion.TabIndex = 320
        Me.cVersion.Text = "Versión 2.10a - 28/12/2012 - XYZ - BRAVERO electronics, S.L."
        Me.cVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cLabel_20.BackColor = System.Drawing.Color.Transparent
        Me.cLabel_20.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cLabel_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_20.Location = New System.Drawing.Point(627, 552)
        Me.cLabel_20.Name = "cLabel_20"
        Me.cLabel_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_20.Size = New System.Drawing.Size(53, 17)
        Me.cLabel_20.TabIndex = 328
        Me.cLabel_20.Text = "Datos:"
        Me.cLabel_20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStart.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStart.ForeColor = System.Drawing.Color.Black
        Me.cmdStart.Location = New System.Drawing.Point(566, 575)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStart.Size = New System.Drawing.Size(139, 36)
        Me.cmdStart.TabIndex = 326
        Me.cmdStart.Text = "Iniciar"
        Me.cmdStart.UseVisualStyleBackColor = False
        Me.Button2.Location = New System.Drawing.Point(1124, 601)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 338
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        Me.cIdioma07.Location = New System.Drawing.Point(1203, 16)
        Me.cIdioma07.Name = "cIdioma07"
        Me.cIdioma07.Size = New System.Drawing.Size(25, 16)
        Me.cIdioma07.TabIndex = 335
        Me.cIdioma07.TabStop = False
        Me.Button1.Location = New System.Drawing.Point(1513, 587)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 324
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        Me.cIdioma06.Location = New System.Drawing.Point(1243, 16)
        Me.cIdioma06.Name = "cIdioma06"
        Me.cIdioma06.Size = New System.Drawing.Size(25, 16)
        Me.cIdioma06.TabIndex = 334
        Me.cIdioma06.TabStop = False
        Me.cIdioma05.Location = New System.Drawing.Point(1283, 16)
        Me.cIdioma05.Name = "cIdioma05"
        Me.cIdioma05.Size = New System.Drawing.Size(25, 16)
        Me.cIdioma05.TabIndex = 333
        Me.cIdioma05.TabStop = False
        Me.cIdioma04.Location = New System.Drawing.Point(1323, 16)
        Me.cIdioma04.Name = "cIdioma04"
        Me.cIdioma04.Size = New System.Drawing.Size(25, 16)
        Me.cIdioma04.TabIndex = 332
        Me.cIdioma04.TabStop = False
        Me.cIdioma03.Location = New System.Drawing.Point(1363, 16)
        Me.cIdioma03.Name = "cIdioma03"
        Me.cIdioma03.Size = New System.Drawing.Size(25, 16)
        Me.cIdioma03.TabIndex = 331
        Me.cIdioma03.TabStop = False
        Me.cIdioma02.Location = New System.Drawing.Point(1403, 16)
        Me.cIdioma02.Name = "cIdioma02"
        Me.cIdioma02.Size = New System.Drawing.Size(25, 16)
        Me.cIdioma02.TabIndex = 330
        Me.cIdioma02.TabStop = False
        Me.cIdioma01.Location = New System.Drawing.Point(1443, 16)
        Me.cIdioma01.Name = "cIdioma01"
        Me.cIdioma01.Size = New System.Drawing.Size(25, 16)
        Me.cIdioma01.TabIndex = 329
        Me.cIdioma01.TabStop = False
        Me.frmBiomax.BackColor = System.Drawing.SystemColors.Control
        Me.frmBiomax.Controls.Add(Me.chkDirectMode)
        Me.frmBiomax.Controls.Add(Me.cSelBioPort)
        Me.frmBiomax.Controls.Add(Me.cSelMode)
        Me.frmBiomax.Controls.Add(Me.cLabel_11)
        Me.frmBiomax.Controls.Add(Me.cLabel_12)
        Me.frmBiomax.Controls.Add(Me.chkBioMax2)
        Me.frmBiomax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmBiomax.Location = New System.Drawing.Point(1497, 14)
        Me.frmBiomax.Name = "frmBiomax"
        Me.frmBiomax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmBiomax.Size = New System.Drawing.Size(193, 129)
        Me.frmBiomax.TabIndex = 319
        Me.frmBiomax.TabStop = False
        Me.frmBiomax.Visible = False
        Me.Button15.Location = New System.Drawing.Point(481, 621)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(75, 25)
        Me.Button15.TabIndex = 351
        Me.Button15.Text = ">>"
        Me.Button15.UseVisualStyleBackColor = True
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.ForeColor = System.Drawing.Color.White
        Me.CheckBox2.Location = New System.Drawing.Point(214, 201)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(152, 17)
        Me.CheckBox2.TabIndex = 352
        Me.CheckBox2.Text = "Memorizar UID de Tarjetas"
        Me.CheckBox2.UseVisualStyleBackColor = False
        Me.Button16.Location = New System.Drawing.Point(214, 602)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(139, 41)
        Me.Button16.TabIndex = 353
        Me.Button16.Text = "Exportar UID´s " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "memorizados a Excel"
        Me.Button16.UseVisualStyleBackColor = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(205, 219)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(354, 378)
        Me.DataGridView1.TabIndex = 354
        Me.Button17.Location = New System.Drawing.Point(386, 611)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 23)
        Me.Button17.TabIndex = 355
        Me.Button17.Text = "Button17"
        Me.Button17.UseVisualStyleBackColor = True
        Me.Button17.Visible = False
        Me.Button18.Location = New System.Drawing.Point(114, 614)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(75, 23)
        Me.Button18.TabIndex = 356
        Me.Button18.Text = "Button18"
        Me.Button18.UseVisualStyleBackColor = True
        Me.Button18.Visible = False
        Me.TextBox1.Location = New System.Drawing.Point(114, 334)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(60, 20)
        Me.TextBox1.TabIndex = 357
        Me.TextBox1.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(562, 649)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.iad)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.txtWriteBlock)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.iadok)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.la_ID_IAD)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.versiondcpr)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.cInfoCOM)
        Me.Controls.Add(Me.cTabControl2)
        Me.Controls.Add(Me.clear)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.cTabControl1)
        Me.Controls.Add(Me.cInfoDLL)
        Me.Controls.Add(Me.Picture3)
        Me.Controls.Add(Me.listInfo)
        Me.Controls.Add(Me.cVersion)
        Me.Controls.Add(Me.cLabel_20)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cIdioma07)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cIdioma06)
        Me.Controls.Add(Me.cIdioma05)
        Me.Controls.Add(Me.cIdioma04)
        Me.Controls.Add(Me.cIdioma03)
        Me.Controls.Add(Me.cIdioma02)
        Me.Controls.Add(Me.cIdioma01)
        Me.Controls.Add(Me.frmBiomax)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CALRAZO-Log"
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.cFrame_01.ResumeLayout(False)
        Me.cFrame_01.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_Act.ResumeLayout(False)
        Me.P_Act.PerformLayout()
        CType(Me.asis_cuidado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_no, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_si, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.asis_nose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pKSP.ResumeLayout(False)
        Me.pKSP.PerformLayout()
        Me.pSVR.ResumeLayout(False)
        Me.pSVR.PerformLayout()
        Me.pGeneral.ResumeLayout(False)
        Me.cFrame_00.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.pBlock.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.tabAutoRun.ResumeLayout(False)
        Me.pSector.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Frame9.ResumeLayout(False)
        Me.Frame9.PerformLayout()
        Me.pValue.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.Frame12.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.pAutoRun.ResumeLayout(False)
        Me.cTabControl2.ResumeLayout(False)
        Me.pBiomax.ResumeLayout(False)
        Me.cFrame_02.ResumeLayout(False)
        Me.pUDP.ResumeLayout(False)
        Me.pUDP.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.pCOM.ResumeLayout(False)
        Me.pCOM.PerformLayout()
        Me.pTCP.ResumeLayout(False)
        Me.pTCP.PerformLayout()
        Me.cTabControl1.ResumeLayout(False)
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture3.ResumeLayout(False)
        Me.Picture3.PerformLayout()
        CType(Me.cIdioma07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cIdioma06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cIdioma05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cIdioma04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cIdioma03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cIdioma02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cIdioma01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmBiomax.ResumeLayout(False)
        Me.frmBiomax.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
