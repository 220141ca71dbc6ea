Partial Class form1
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.cmdActivate3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdActivate3.Size = New System.Drawing.Size(111, 25)
        Me.cmdActivate3.TabIndex = 192
        Me.cmdActivate3.Text = "Buzzer int."
        Me.cmdActivate3.UseVisualStyleBackColor = False
        '
        'cmdActivate2
        '
        Me.cmdActivate2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdActivate2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdActivate2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdActivate2.Location = New System.Drawing.Point(142, 88)
        Me.cmdActivate2.Name = "cmdActivate2"
        Me.cmdActivate2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdActivate2.Size = New System.Drawing.Size(111, 25)
        Me.cmdActivate2.TabIndex = 193
        Me.cmdActivate2.Text = "Buzzer ext."
        Me.cmdActivate2.UseVisualStyleBackColor = False
        '
        'pKSP
        '
        Me.pKSP.BackColor = System.Drawing.SystemColors.Control
        Me.pKSP.Controls.Add(Me.cInfoKSP)
        Me.pKSP.Controls.Add(Me.sKSPLocPort)
        Me.pKSP.Controls.Add(Me.txtKSPNodeId)
        Me.pKSP.Controls.Add(Me.cmdOpenKSP)
        Me.pKSP.Controls.Add(Me.txtKSPAppId)
        Me.pKSP.Controls.Add(Me.cmdCloseKSP)
        Me.pKSP.Controls.Add(Me.txtKSPAddr)
        Me.pKSP.Controls.Add(Me.cLabel_07)
        Me.pKSP.Controls.Add(Me.cLabel_06)
        Me.pKSP.Controls.Add(Me.cLabel_04)
        Me.pKSP.Controls.Add(Me.cLabel_05)
        Me.pKSP.Location = New System.Drawing.Point(4, 22)
        Me.pKSP.Name = "pKSP"
        Me.pKSP.Padding = New System.Windows.Forms.Padding(3)
        Me.pKSP.Size = New System.Drawing.Size(335, 129)
        Me.pKSP.TabIndex = 3
        Me.pKSP.Text = "KSP"
        '
        'cInfoKSP
        '
        Me.cInfoKSP.AutoSize = True
        Me.cInfoKSP.Location = New System.Drawing.Point(8, 93)
        Me.cInfoKSP.Name = "cInfoKSP"
        Me.cInfoKSP.Size = New System.Drawing.Size(46, 13)
        Me.cInfoKSP.TabIndex = 216
        Me.cInfoKSP.Text = "InfoKSP"
        '
        'sKSPLocPort
        '
        Me.sKSPLocPort.AcceptsReturn = True
        Me.sKSPLocPort.BackColor = System.Drawing.SystemColors.Window
        Me.sKSPLocPort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.sKSPLocPort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.sKSPLocPort.Location = New System.Drawing.Point(148, 39)
        Me.sKSPLocPort.MaxLength = 0
        Me.sKSPLocPort.Name = "sKSPLocPort"
        Me.sKSPLocPort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sKSPLocPort.Size = New System.Drawing.Size(41, 20)
        Me.sKSPLocPort.TabIndex = 2
        Me.sKSPLocPort.Text = "6001"
        Me.sKSPLocPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtKSPNodeId
        '
        Me.txtKSPNodeId.AcceptsReturn = True
        Me.txtKSPNodeId.BackColor = System.Drawing.SystemColors.Window
        Me.txtKSPNodeId.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKSPNodeId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKSPNodeId.Location = New System.Drawing.Point(163, 65)
        Me.txtKSPNodeId.MaxLength = 0
        Me.txtKSPNodeId.Name = "txtKSPNodeId"
        Me.txtKSPNodeId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKSPNodeId.Size = New System.Drawing.Size(25, 20)
        Me.txtKSPNodeId.TabIndex = 4
        Me.txtKSPNodeId.Text = "1"
        Me.txtKSPNodeId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdOpenKSP
        '
        Me.cmdOpenKSP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpenKSP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpenKSP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpenKSP.Location = New System.Drawing.Point(199, 13)
        Me.cmdOpenKSP.Name = "cmdOpenKSP"
        Me.cmdOpenKSP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpenKSP.Size = New System.Drawing.Size(111, 40)
        Me.cmdOpenKSP.TabIndex = 5
        Me.cmdOpenKSP.Text = "Abrir KSP"
        Me.cmdOpenKSP.UseVisualStyleBackColor = False
        '
        'txtKSPAppId
        '
        Me.txtKSPAppId.AcceptsReturn = True
        Me.txtKSPAppId.BackColor = System.Drawing.SystemColors.Window
        Me.txtKSPAppId.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKSPAppId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKSPAppId.Location = New System.Drawing.Point(70, 65)
        Me.txtKSPAppId.MaxLength = 0
        Me.txtKSPAppId.Name = "txtKSPAppId"
        Me.txtKSPAppId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKSPAppId.Size = New System.Drawing.Size(25, 20)
        Me.txtKSPAppId.TabIndex = 3
        Me.txtKSPAppId.Text = "14"
        Me.txtKSPAppId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdCloseKSP
        '
        Me.cmdCloseKSP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseKSP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCloseKSP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCloseKSP.Location = New System.Drawing.Point(199, 59)
        Me.cmdCloseKSP.Name = "cmdCloseKSP"
        Me.cmdCloseKSP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCloseKSP.Size = New System.Drawing.Size(111, 40)
        Me.cmdCloseKSP.TabIndex = 6
        Me.cmdCloseKSP.Text = "Encerrar KSP"
        Me.cmdCloseKSP.UseVisualStyleBackColor = False
        '
        'txtKSPAddr
        '
        Me.txtKSPAddr.AcceptsReturn = True
        Me.txtKSPAddr.BackColor = System.Drawing.SystemColors.Window
        Me.txtKSPAddr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKSPAddr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKSPAddr.Location = New System.Drawing.Point(86, 15)
        Me.txtKSPAddr.MaxLength = 15
        Me.txtKSPAddr.Name = "txtKSPAddr"
        Me.txtKSPAddr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKSPAddr.Size = New System.Drawing.Size(104, 20)
        Me.txtKSPAddr.TabIndex = 1
        Me.txtKSPAddr.Text = "192.168.123.255"
        Me.txtKSPAddr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cLabel_07
        '
        Me.cLabel_07.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_07.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_07.Location = New System.Drawing.Point(95, 65)
        Me.cLabel_07.Name = "cLabel_07"
        Me.cLabel_07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_07.Size = New System.Drawing.Size(66, 18)
        Me.cLabel_07.TabIndex = 211
        Me.cLabel_07.Text = "NodeId :"
        Me.cLabel_07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cLabel_06
        '
        Me.cLabel_06.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_06.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_06.Location = New System.Drawing.Point(11, 65)
        Me.cLabel_06.Name = "cLabel_06"
        Me.cLabel_06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_06.Size = New System.Drawing.Size(51, 17)
        Me.cLabel_06.TabIndex = 210
        Me.cLabel_06.Text = "AppId :"
        Me.cLabel_06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cLabel_04
        '
        Me.cLabel_04.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_04.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_04.Location = New System.Drawing.Point(3, 14)
        Me.cLabel_04.Name = "cLabel_04"
        Me.cLabel_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_04.Size = New System.Drawing.Size(82, 18)
        Me.cLabel_04.TabIndex = 214
        Me.cLabel_04.Text = "IP Broadcast :"
        Me.cLabel_04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cLabel_05
        '
        Me.cLabel_05.Location = New System.Drawing.Point(42, 42)
        Me.cLabel_05.Name = "cLabel_05"
        Me.cLabel_05.Size = New System.Drawing.Size(100, 13)
        Me.cLabel_05.TabIndex = 215
        Me.cLabel_05.Text = "Puerto comunicación:"
        Me.cLabel_05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pSVR
        '
        Me.pSVR.BackColor = System.Drawing.SystemColors.Control
        Me.pSVR.Controls.Add(Me.cInfoSVR)
        Me.pSVR.Controls.Add(Me.txtSVRNodeId)
        Me.pSVR.Controls.Add(Me.txtSVRAppId)
        Me.pSVR.Controls.Add(Me.cLabel_10)
        Me.pSVR.Controls.Add(Me.cLabel_09)
        Me.pSVR.Controls.Add(Me.sSVRLocPort)
        Me.pSVR.Controls.Add(Me.cLabel_08)
        Me.pSVR.Controls.Add(Me.cmdCloseSVR)
        Me.pSVR.Controls.Add(Me.cmdOpenSVR)
        Me.pSVR.Location = New System.Drawing.Point(4, 22)
        Me.pSVR.Name = "pSVR"
        Me.pSVR.Padding = New System.Windows.Forms.Padding(3)
        Me.pSVR.Size = New System.Drawing.Size(335, 129)
        Me.pSVR.TabIndex = 4
        Me.pSVR.Text = "KSP Server"
        '
        'cInfoSVR
        '
        Me.cInfoSVR.AutoSize = True
        Me.cInfoSVR.Location = New System.Drawing.Point(8, 93)
        Me.cInfoSVR.Name = "cInfoSVR"
        Me.cInfoSVR.Size = New System.Drawing.Size(47, 13)
        Me.cInfoSVR.TabIndex = 224
        Me.cInfoSVR.Text = "InfoSVR"
        '
        'txtSVRNodeId
        '
        Me.txtSVRNodeId.AcceptsReturn = True
        Me.txtSVRNodeId.BackColor = System.Drawing.SystemColors.Window
        Me.txtSVRNodeId.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSVRNodeId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSVRNodeId.Location = New System.Drawing.Point(159, 65)
        Me.txtSVRNodeId.MaxLength = 0
        Me.txtSVRNodeId.Name = "txtSVRNodeId"
        Me.txtSVRNodeId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSVRNodeId.Size = New System.Drawing.Size(25, 20)
        Me.txtSVRNodeId.TabIndex = 3
        Me.txtSVRNodeId.Text = "1"
        Me.txtSVRNodeId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSVRAppId
        '
        Me.txtSVRAppId.AcceptsReturn = True
        Me.txtSVRAppId.BackColor = System.Drawing.SystemColors.Window
        Me.txtSVRAppId.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSVRAppId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSVRAppId.Location = New System.Drawing.Point(60, 65)
        Me.txtSVRAppId.MaxLength = 0
        Me.txtSVRAppId.Name = "txtSVRAppId"
        Me.txtSVRAppId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSVRAppId.Size = New System.Drawing.Size(25, 20)
        Me.txtSVRAppId.TabIndex = 2
        Me.txtSVRAppId.Text = "14"
        Me.txtSVRAppId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cLabel_10
        '
        Me.cLabel_10.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_10.Location = New System.Drawing.Point(91, 65)
        Me.cLabel_10.Name = "cLabel_10"
        Me.cLabel_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_10.Size = New System.Drawing.Size(65, 17)
        Me.cLabel_10.TabIndex = 223
        Me.cLabel_10.Text = "NodeId :"
        Me.cLabel_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cLabel_09
        '
        Me.cLabel_09.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_09.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_09.Location = New System.Drawing.Point(6, 65)
        Me.cLabel_09.Name = "cLabel_09"
        Me.cLabel_09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_09.Size = New System.Drawing.Size(52, 17)
        Me.cLabel_09.TabIndex = 222
        Me.cLabel_09.Text = "AppId :"
        Me.cLabel_09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sSVRLocPort
        '
        Me.sSVRLocPort.AcceptsReturn = True
        Me.sSVRLocPort.BackColor = System.Drawing.SystemColors.Window
        Me.sSVRLocPort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.sSVRLocPort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.sSVRLocPort.Location = New System.Drawing.Point(144, 23)
        Me.sSVRLocPort.MaxLength = 0
        Me.sSVRLocPort.Name = "sSVRLocPort"
        Me.sSVRLocPort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sSVRLocPort.Size = New System.Drawing.Size(41, 20)
        Me.sSVRLocPort.TabIndex = 1
        Me.sSVRLocPort.Text = "6601"
        Me.sSVRLocPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cLabel_08
        '
        Me.cLabel_08.Location = New System.Drawing.Point(20, 23)
        Me.cLabel_08.Name = "cLabel_08"
        Me.cLabel_08.Size = New System.Drawing.Size(120, 15)
        Me.cLabel_08.TabIndex = 219
        Me.cLabel_08.Text = "Puerto de escucha:"
        Me.cLabel_08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCloseSVR
        '
        Me.cmdCloseSVR.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseSVR.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCloseSVR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCloseSVR.Location = New System.Drawing.Point(199, 59)
        Me.cmdCloseSVR.Name = "cmdCloseSVR"
        Me.cmdCloseSVR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCloseSVR.Size = New System.Drawing.Size(111, 40)
        Me.cmdCloseSVR.TabIndex = 5
        Me.cmdCloseSVR.Text = "Encerrar servidor TCP"
        Me.cmdCloseSVR.UseVisualStyleBackColor = False
        '
        'cmdOpenSVR
        '
        Me.cmdOpenSVR.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpenSVR.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpenSVR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpenSVR.Location = New System.Drawing.Point(199, 13)
        Me.cmdOpenSVR.Name = "cmdOpenSVR"
        Me.cmdOpenSVR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpenSVR.Size = New System.Drawing.Size(111, 40)
        Me.cmdOpenSVR.TabIndex = 4
        Me.cmdOpenSVR.Text = "Abrir servidor TCP"
        Me.cmdOpenSVR.UseVisualStyleBackColor = False
        '
        'cmdOpenUDP
        '
        Me.cmdOpenUDP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpenUDP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpenUDP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpenUDP.Location = New System.Drawing.Point(199, 13)
        Me.cmdOpenUDP.Name = "cmdOpenUDP"
        Me.cmdOpenUDP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpenUDP.Size = New System.Drawing.Size(111, 40)
        Me.cmdOpenUDP.TabIndex = 2
        Me.cmdOpenUDP.Text = "Abrir UDP"
        Me.cmdOpenUDP.UseVisualStyleBackColor = False
        '
        'txtUDPAddr
        '
        Me.txtUDPAddr.AcceptsReturn = True
        Me.txtUDPAddr.BackColor = System.Drawing.SystemColors.Window
        Me.txtUDPAddr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUDPAddr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUDPAddr.Location = New System.Drawing.Point(39, 44)
        Me.txtUDPAddr.MaxLength = 15
        Me.txtUDPAddr.Name = "txtUDPAddr"
        Me.txtUDPAddr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUDPAddr.Size = New System.Drawing.Size(113, 20)
        Me.txtUDPAddr.TabIndex = 1
        Me.txtUDPAddr.Text = "192.168.123.10"
        Me.txtUDPAddr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdCloseUDP
        '
        Me.cmdCloseUDP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseUDP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCloseUDP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCloseUDP.Location = New System.Drawing.Point(199, 59)
        Me.cmdCloseUDP.Name = "cmdCloseUDP"
        Me.cmdCloseUDP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCloseUDP.Size = New System.Drawing.Size(111, 40)
        Me.cmdCloseUDP.TabIndex = 3
        Me.cmdCloseUDP.Text = "Encerrar UDP"
        Me.cmdCloseUDP.UseVisualStyleBackColor = False
        '
        'clabel_02
        '
        Me.clabel_02.Location = New System.Drawing.Point(11, 24)
        Me.clabel_02.Name = "clabel_02"
        Me.clabel_02.Size = New System.Drawing.Size(166, 15)
        Me.clabel_02.TabIndex = 19
        Me.clabel_02.Text = "Dirección IP del terminal:"
        '
        'cInfoTCP
        '
        Me.cInfoTCP.AutoSize = True
        Me.cInfoTCP.Location = New System.Drawing.Point(8, 93)
        Me.cInfoTCP.Name = "cInfoTCP"
        Me.cInfoTCP.Size = New System.Drawing.Size(46, 13)
        Me.cInfoTCP.TabIndex = 20
        Me.cInfoTCP.Text = "InfoTCP"
        '
        'cLabel_03
        '
        Me.cLabel_03.Location = New System.Drawing.Point(11, 24)
        Me.cLabel_03.Name = "cLabel_03"
        Me.cLabel_03.Size = New System.Drawing.Size(155, 16)
        Me.cLabel_03.TabIndex = 18
        Me.cLabel_03.Text = "Dirección IP del terminal :"
        '
        'cInfoUDP
        '
        Me.cInfoUDP.AutoSize = True
        Me.cInfoUDP.Location = New System.Drawing.Point(8, 93)
        Me.cInfoUDP.Name = "cInfoUDP"
        Me.cInfoUDP.Size = New System.Drawing.Size(48, 13)
        Me.cInfoUDP.TabIndex = 19
        Me.cInfoUDP.Text = "InfoUDP"
        '
        'chkHalt01
        '
        Me.chkHalt01.BackColor = System.Drawing.SystemColors.Control
        Me.chkHalt01.Checked = True
        Me.chkHalt01.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHalt01.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkHalt01.Enabled = False
        Me.chkHalt01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHalt01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHalt01.Location = New System.Drawing.Point(13, 314)
        Me.chkHalt01.Name = "chkHalt01"
        Me.chkHalt01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkHalt01.Size = New System.Drawing.Size(77, 17)
        Me.chkHalt01.TabIndex = 36
        Me.chkHalt01.Text = "Halt"
        Me.chkHalt01.UseVisualStyleBackColor = False
        '
        'pGeneral
        '
        Me.pGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.pGeneral.Controls.Add(Me.cFrame_00)
        Me.pGeneral.Controls.Add(Me.cWakeUp)
        Me.pGeneral.Location = New System.Drawing.Point(4, 22)
        Me.pGeneral.Name = "pGeneral"
        Me.pGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.pGeneral.Size = New System.Drawing.Size(320, 414)
        Me.pGeneral.TabIndex = 1
        Me.pGeneral.Text = "General"
        '
        'cFrame_00
        '
        Me.cFrame_00.BackColor = System.Drawing.SystemColors.Control
        Me.cFrame_00.Controls.Add(Me.cConfig)
        Me.cFrame_00.Controls.Add(Me.cShutDown)
        Me.cFrame_00.Controls.Add(Me.cLedGreen)
        Me.cFrame_00.Controls.Add(Me.cLedRed)
        Me.cFrame_00.Controls.Add(Me.cBeeper)
        Me.cFrame_00.Controls.Add(Me.cTestLink)
        Me.cFrame_00.Controls.Add(Me.cStartUp)
        Me.cFrame_00.Controls.Add(Me.cGetFWVersion)
        Me.cFrame_00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cFrame_00.Location = New System.Drawing.Point(23, 28)
        Me.cFrame_00.Name = "cFrame_00"
        Me.cFrame_00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cFrame_00.Size = New System.Drawing.Size(271, 156)
        Me.cFrame_00.TabIndex = 2
        Me.cFrame_00.TabStop = False
        Me.cFrame_00.Text = "Instrucciones del lector"
        '
        'cConfig
        '
        Me.cConfig.BackColor = System.Drawing.SystemColors.Control
        Me.cConfig.Cursor = System.Windows.Forms.Cursors.Default
        Me.cConfig.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cConfig.Location = New System.Drawing.Point(142, 120)
        Me.cConfig.Name = "cConfig"
        Me.cConfig.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cConfig.Size = New System.Drawing.Size(111, 25)
        Me.cConfig.TabIndex = 8
        Me.cConfig.Text = "Configuración..."
        Me.cConfig.UseVisualStyleBackColor = False
        '
        'cShutDown
        '
        Me.cShutDown.BackColor = System.Drawing.SystemColors.Control
        Me.cShutDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.cShutDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cShutDown.Location = New System.Drawing.Point(17, 120)
        Me.cShutDown.Name = "cShutDown"
        Me.cShutDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cShutDown.Size = New System.Drawing.Size(111, 25)
        Me.cShutDown.TabIndex = 4
        Me.cShutDown.Text = "ShutDown"
        Me.cShutDown.UseVisualStyleBackColor = False
        '
        'cLedGreen
        '
        Me.cLedGreen.BackColor = System.Drawing.SystemColors.Control
        Me.cLedGreen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLedGreen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLedGreen.Location = New System.Drawing.Point(142, 24)
        Me.cLedGreen.Name = "cLedGreen"
        Me.cLedGreen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLedGreen.Size = New System.Drawing.Size(111, 25)
        Me.cLedGreen.TabIndex = 5
        Me.cLedGreen.Text = "Led verde"
        Me.cLedGreen.UseVisualStyleBackColor = False
        '
        'cLedRed
        '
        Me.cLedRed.BackColor = System.Drawing.SystemColors.Control
        Me.cLedRed.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLedRed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLedRed.Location = New System.Drawing.Point(142, 56)
        Me.cLedRed.Name = "cLedRed"
        Me.cLedRed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLedRed.Size = New System.Drawing.Size(111, 25)
        Me.cLedRed.TabIndex = 6
        Me.cLedRed.Text = "Led rojo"
        Me.cLedRed.UseVisualStyleBackColor = False
        '
        'cBeeper
        '
        Me.cBeeper.BackColor = System.Drawing.SystemColors.Control
        Me.cBeeper.Cursor = System.Windows.Forms.Cursors.Default
        Me.cBeeper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cBeeper.Location = New System.Drawing.Point(142, 88)
        Me.cBeeper.Name = "cBeeper"
        Me.cBeeper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cBeeper.Size = New System.Drawing.Size(111, 25)
        Me.cBeeper.TabIndex = 7
        Me.cBeeper.Text = "Buzzer / Rele"
        Me.cBeeper.UseVisualStyleBackColor = False
        '
        'cTestLink
        '
        Me.cTestLink.BackColor = System.Drawing.SystemColors.Control
        Me.cTestLink.Cursor = System.Windows.Forms.Cursors.Default
        Me.cTestLink.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cTestLink.Location = New System.Drawing.Point(17, 24)
        Me.cTestLink.Name = "cTestLink"
        Me.cTestLink.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cTestLink.Size = New System.Drawing.Size(111, 25)
        Me.cTestLink.TabIndex = 1
        Me.cTestLink.Text = "TestLink"
        Me.cTestLink.UseVisualStyleBackColor = False
        '
        'cStartUp
        '
        Me.cStartUp.BackColor = System.Drawing.SystemColors.Control
        Me.cStartUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cStartUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cStartUp.Location = New System.Drawing.Point(17, 56)
        Me.cStartUp.Name = "cStartUp"
        Me.cStartUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cStartUp.Size = New System.Drawing.Size(111, 25)
        Me.cStartUp.TabIndex = 2
        Me.cStartUp.Text = "StartUp"
        Me.cStartUp.UseVisualStyleBackColor = False
        '
        'cGetFWVersion
        '
        Me.cGetFWVersion.BackColor = System.Drawing.SystemColors.Control
        Me.cGetFWVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.cGetFWVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cGetFWVersion.Location = New System.Drawing.Point(17, 88)
        Me.cGetFWVersion.Name = "cGetFWVersion"
        Me.cGetFWVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cGetFWVersion.Size = New System.Drawing.Size(111, 25)
        Me.cGetFWVersion.TabIndex = 3
        Me.cGetFWVersion.Text = "GetFWVersion"
        Me.cGetFWVersion.UseVisualStyleBackColor = False
        '
        'cWakeUp
        '
        Me.cWakeUp.BackColor = System.Drawing.SystemColors.Control
        Me.cWakeUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cWakeUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cWakeUp.Location = New System.Drawing.Point(240, 383)
        Me.cWakeUp.Name = "cWakeUp"
        Me.cWakeUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cWakeUp.Size = New System.Drawing.Size(74, 25)
        Me.cWakeUp.TabIndex = 14
        Me.cWakeUp.Text = "WakeUp"
        Me.cWakeUp.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.cSelKeyNum01)
        Me.GroupBox3.Controls.Add(Me.cSelKeyType01)
        Me.GroupBox3.Controls.Add(Me.cSelSector01)
        Me.GroupBox3.Controls.Add(Me.chkLogin01)
        Me.GroupBox3.Controls.Add(Me.cLabel_15)
        Me.GroupBox3.Controls.Add(Me.cLabel_16)
        Me.GroupBox3.Controls.Add(Me.cLabel_17)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(5, 28)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox3.Size = New System.Drawing.Size(301, 71)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        '
        'cSelKeyNum01
        '
        Me.cSelKeyNum01.BackColor = System.Drawing.SystemColors.Window
        Me.cSelKeyNum01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelKeyNum01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelKeyNum01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelKeyNum01.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cSelKeyNum01.Location = New System.Drawing.Point(143, 38)
        Me.cSelKeyNum01.Name = "cSelKeyNum01"
        Me.cSelKeyNum01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelKeyNum01.Size = New System.Drawing.Size(70, 21)
        Me.cSelKeyNum01.TabIndex = 37
        '
        'cSelKeyType01
        '
        Me.cSelKeyType01.BackColor = System.Drawing.SystemColors.Window
        Me.cSelKeyType01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelKeyType01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelKeyType01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelKeyType01.Items.AddRange(New Object() {"Key A", "Key B"})
        Me.cSelKeyType01.Location = New System.Drawing.Point(220, 38)
        Me.cSelKeyType01.Name = "cSelKeyType01"
        Me.cSelKeyType01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelKeyType01.Size = New System.Drawing.Size(70, 21)
        Me.cSelKeyType01.TabIndex = 36
        '
        'cSelSector01
        '
        Me.cSelSector01.BackColor = System.Drawing.SystemColors.Window
        Me.cSelSector01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelSector01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelSector01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelSector01.Items.AddRange(New Object() {"Sector 0", "Sector 1", "Sector 2", "Sector 3", "Sector 4", "Sector 5", "Sector 6", "Sector 7", "Sector 8", "Sector 9", "Sector 10", "Sector 11", "Sector 12", "Sector 13", "Sector 14", "Sector 15", "Sector 16", "Sector 17", "Sector 18", "Sector 19", "Sector 20", "Sector 21", "Sector 22", "Sector 23", "Sector 24", "Sector 25", "Sector 26", "Sector 27", "Sector 28", "Sector 29", "Sector 30", "Sector 31", "Sector 32", "Sector 33", "Sector 34", "Sector 35", "Sector 36", "Sector 37", "Sector 38", "Sector 39"})
        Me.cSelSector01.Location = New System.Drawing.Point(16, 38)
        Me.cSelSector01.Name = "cSelSector01"
        Me.cSelSector01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelSector01.Size = New System.Drawing.Size(114, 21)
        Me.cSelSector01.TabIndex = 35
        '
        'chkLogin01
        '
        Me.chkLogin01.BackColor = System.Drawing.SystemColors.Control
        Me.chkLogin01.Checked = True
        Me.chkLogin01.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLogin01.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLogin01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLogin01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLogin01.Location = New System.Drawing.Point(8, -4)
        Me.chkLogin01.Name = "chkLogin01"
        Me.chkLogin01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLogin01.Size = New System.Drawing.Size(73, 25)
        Me.chkLogin01.TabIndex = 5
        Me.chkLogin01.Text = "Login"
        Me.chkLogin01.UseVisualStyleBackColor = False
        '
        'cLabel_15
        '
        Me.cLabel_15.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cLabel_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_15.Location = New System.Drawing.Point(16, 18)
        Me.cLabel_15.Name = "cLabel_15"
        Me.cLabel_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_15.Size = New System.Drawing.Size(114, 17)
        Me.cLabel_15.TabIndex = 34
        Me.cLabel_15.Text = "Sector realizar login"
        Me.cLabel_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cLabel_16
        '
        Me.cLabel_16.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cLabel_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_16.Location = New System.Drawing.Point(146, 18)
        Me.cLabel_16.Name = "cLabel_16"
        Me.cLabel_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_16.Size = New System.Drawing.Size(54, 17)
        Me.cLabel_16.TabIndex = 33
        Me.cLabel_16.Text = "Key Num"
        Me.cLabel_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cLabel_17
        '
        Me.cLabel_17.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cLabel_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_17.Location = New System.Drawing.Point(220, 18)
        Me.cLabel_17.Name = "cLabel_17"
        Me.cLabel_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_17.Size = New System.Drawing.Size(70, 17)
        Me.cLabel_17.TabIndex = 32
        Me.cLabel_17.Text = "Key type"
        Me.cLabel_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pBlock
        '
        Me.pBlock.Controls.Add(Me.chkHalt01)
        Me.pBlock.Controls.Add(Me.GroupBox3)
        Me.pBlock.Controls.Add(Me.chkSelect01)
        Me.pBlock.Controls.Add(Me.GroupBox5)
        Me.pBlock.Controls.Add(Me.GroupBox4)
        Me.pBlock.Controls.Add(Me.GroupBox2)
        Me.pBlock.Location = New System.Drawing.Point(4, 25)
        Me.pBlock.Name = "pBlock"
        Me.pBlock.Size = New System.Drawing.Size(309, 336)
        Me.pBlock.TabIndex = 2
        Me.pBlock.Text = "Block"
        Me.pBlock.UseVisualStyleBackColor = True
        '
        'chkSelect01
        '
        Me.chkSelect01.BackColor = System.Drawing.SystemColors.Control
        Me.chkSelect01.Checked = True
        Me.chkSelect01.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSelect01.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSelect01.Enabled = False
        Me.chkSelect01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelect01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSelect01.Location = New System.Drawing.Point(13, 5)
        Me.chkSelect01.Name = "chkSelect01"
        Me.chkSelect01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSelect01.Size = New System.Drawing.Size(77, 17)
        Me.chkSelect01.TabIndex = 29
        Me.chkSelect01.Text = "Select"
        Me.chkSelect01.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.cSelRBlock01)
        Me.GroupBox5.Controls.Add(Me.chkReadBlock01)
        Me.GroupBox5.Controls.Add(Me.cLabel_18)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(5, 105)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox5.Size = New System.Drawing.Size(301, 49)
        Me.GroupBox5.TabIndex = 31
        Me.GroupBox5.TabStop = False
        '
        'cSelRBlock01
        '
        Me.cSelRBlock01.BackColor = System.Drawing.SystemColors.Window
        Me.cSelRBlock01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelRBlock01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelRBlock01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelRBlock01.Items.AddRange(New Object() {"Block 0", "Block 1", "Block 2", "Block 3"})
        Me.cSelRBlock01.Location = New System.Drawing.Point(192, 20)
        Me.cSelRBlock01.Name = "cSelRBlock01"
        Me.cSelRBlock01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelRBlock01.Size = New System.Drawing.Size(92, 21)
        Me.cSelRBlock01.TabIndex = 43
        '
        'chkReadBlock01
        '
        Me.chkReadBlock01.BackColor = System.Drawing.SystemColors.Control
        Me.chkReadBlock01.Checked = True
        Me.chkReadBlock01.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReadBlock01.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkReadBlock01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReadBlock01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReadBlock01.Location = New System.Drawing.Point(8, 0)
        Me.chkReadBlock01.Name = "chkReadBlock01"
        Me.chkReadBlock01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkReadBlock01.Size = New System.Drawing.Size(97, 17)
        Me.chkReadBlock01.TabIndex = 10
        Me.chkReadBlock01.Text = "ReadBlock"
        Me.chkReadBlock01.UseVisualStyleBackColor = False
        '
        'cLabel_18
        '
        Me.cLabel_18.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_18.Location = New System.Drawing.Point(13, 24)
        Me.cLabel_18.Name = "cLabel_18"
        Me.cLabel_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_18.Size = New System.Drawing.Size(161, 17)
        Me.cLabel_18.TabIndex = 42
        Me.cLabel_18.Text = "Bloque donde realizar la lectura:"
        Me.cLabel_18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.cSelWBlock)
        Me.GroupBox4.Controls.Add(Me.chkWriteReadBlock)
        Me.GroupBox4.Controls.Add(Me.chkWriteBlock)
        Me.GroupBox4.Controls.Add(Me.cLabel_19)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(5, 160)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox4.Size = New System.Drawing.Size(301, 76)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        '
        'cSelWBlock
        '
        Me.cSelWBlock.BackColor = System.Drawing.SystemColors.Window
        Me.cSelWBlock.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelWBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelWBlock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelWBlock.Items.AddRange(New Object() {"Block 0", "Block 1", "Block 2", "Block 3"})
        Me.cSelWBlock.Location = New System.Drawing.Point(192, 21)
        Me.cSelWBlock.Name = "cSelWBlock"
        Me.cSelWBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelWBlock.Size = New System.Drawing.Size(92, 21)
        Me.cSelWBlock.TabIndex = 50
        '
        'chkWriteReadBlock
        '
        Me.chkWriteReadBlock.BackColor = System.Drawing.SystemColors.Control
        Me.chkWriteReadBlock.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWriteReadBlock.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkWriteReadBlock.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWriteReadBlock.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWriteReadBlock.Location = New System.Drawing.Point(162, -2)
        Me.chkWriteReadBlock.Name = "chkWriteReadBlock"
        Me.chkWriteReadBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkWriteReadBlock.Size = New System.Drawing.Size(129, 19)
        Me.chkWriteReadBlock.TabIndex = 13
        Me.chkWriteReadBlock.Text = "Write-ReadBlock"
        Me.chkWriteReadBlock.UseVisualStyleBackColor = False
        '
        'chkWriteBlock
        '
        Me.chkWriteBlock.BackColor = System.Drawing.SystemColors.Control
        Me.chkWriteBlock.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkWriteBlock.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWriteBlock.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWriteBlock.Location = New System.Drawing.Point(8, 0)
        Me.chkWriteBlock.Name = "chkWriteBlock"
        Me.chkWriteBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkWriteBlock.Size = New System.Drawing.Size(97, 17)
        Me.chkWriteBlock.TabIndex = 12
        Me.chkWriteBlock.Text = "WriteBlock"
        Me.chkWriteBlock.UseVisualStyleBackColor = False
        '
        'cLabel_19
        '
        Me.cLabel_19.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_19.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_19.Location = New System.Drawing.Point(13, 24)
        Me.cLabel_19.Name = "cLabel_19"
        Me.cLabel_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_19.Size = New System.Drawing.Size(177, 17)
        Me.cLabel_19.TabIndex = 48
        Me.cLabel_19.Text = "Bloque donde realizar la operación:"
        Me.cLabel_19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.cSelBOBlock)
        Me.GroupBox2.Controls.Add(Me.cSelBDBlock)
        Me.GroupBox2.Controls.Add(Me.chkBackupRead)
        Me.GroupBox2.Controls.Add(Me.chkBackup)
        Me.GroupBox2.Controls.Add(Me.cLabel_22)
        Me.GroupBox2.Controls.Add(Me.cLabel_21)
        Me.GroupBox2.Controls.Add(Me.cLabel_23)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(5, 242)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(301, 66)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        '
        'cSelBOBlock
        '
        Me.cSelBOBlock.BackColor = System.Drawing.SystemColors.Window
        Me.cSelBOBlock.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelBOBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelBOBlock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelBOBlock.Items.AddRange(New Object() {"Block 0", "Block 1", "Block 2", "Block 3"})
        Me.cSelBOBlock.Location = New System.Drawing.Point(14, 36)
        Me.cSelBOBlock.Name = "cSelBOBlock"
        Me.cSelBOBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelBOBlock.Size = New System.Drawing.Size(92, 21)
        Me.cSelBOBlock.TabIndex = 65
        '
        'cSelBDBlock
        '
        Me.cSelBDBlock.BackColor = System.Drawing.SystemColors.Window
        Me.cSelBDBlock.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelBDBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelBDBlock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelBDBlock.Items.AddRange(New Object() {"Block 0", "Block 1", "Block 2", "Block 3"})
        Me.cSelBDBlock.Location = New System.Drawing.Point(192, 36)
        Me.cSelBDBlock.Name = "cSelBDBlock"
        Me.cSelBDBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelBDBlock.Size = New System.Drawing.Size(92, 21)
        Me.cSelBDBlock.TabIndex = 66
        '
        'chkBackupRead
        '
        Me.chkBackupRead.BackColor = System.Drawing.SystemColors.Control
        Me.chkBackupRead.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBackupRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBackupRead.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBackupRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBackupRead.Location = New System.Drawing.Point(178, 0)
        Me.chkBackupRead.Name = "chkBackupRead"
        Me.chkBackupRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBackupRead.Size = New System.Drawing.Size(113, 18)
        Me.chkBackupRead.TabIndex = 17
        Me.chkBackupRead.Text = "Backup-Read"
        Me.chkBackupRead.UseVisualStyleBackColor = False
        '
        'chkBackup
        '
        Me.chkBackup.BackColor = System.Drawing.SystemColors.Control
        Me.chkBackup.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBackup.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBackup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBackup.Location = New System.Drawing.Point(8, 0)
        Me.chkBackup.Name = "chkBackup"
        Me.chkBackup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBackup.Size = New System.Drawing.Size(81, 17)
        Me.chkBackup.TabIndex = 16
        Me.chkBackup.Text = "Backup"
        Me.chkBackup.UseVisualStyleBackColor = False
        '
        'cLabel_22
        '
        Me.cLabel_22.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_22.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_22.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cLabel_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_22.Location = New System.Drawing.Point(117, 21)
        Me.cLabel_22.Name = "cLabel_22"
        Me.cLabel_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_22.Size = New System.Drawing.Size(70, 32)
        Me.cLabel_22.TabIndex = 70
        Me.cLabel_22.Text = ">>>"
        Me.cLabel_22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cLabel_21
        '
        Me.cLabel_21.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_21.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cLabel_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_21.Location = New System.Drawing.Point(14, 19)
        Me.cLabel_21.Name = "cLabel_21"
        Me.cLabel_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_21.Size = New System.Drawing.Size(92, 17)
        Me.cLabel_21.TabIndex = 63
        Me.cLabel_21.Text = "Origen"
        Me.cLabel_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cLabel_23
        '
        Me.cLabel_23.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_23.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cLabel_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_23.Location = New System.Drawing.Point(192, 19)
        Me.cLabel_23.Name = "cLabel_23"
        Me.cLabel_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_23.Size = New System.Drawing.Size(92, 17)
        Me.cLabel_23.TabIndex = 62
        Me.cLabel_23.Text = "Destino"
        Me.cLabel_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tabAutoRun
        '
        Me.tabAutoRun.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabAutoRun.Controls.Add(Me.pBlock)
        Me.tabAutoRun.Controls.Add(Me.pSector)
        Me.tabAutoRun.Controls.Add(Me.pValue)
        Me.tabAutoRun.Location = New System.Drawing.Point(0, 3)
        Me.tabAutoRun.Name = "tabAutoRun"
        Me.tabAutoRun.SelectedIndex = 0
        Me.tabAutoRun.Size = New System.Drawing.Size(317, 365)
        Me.tabAutoRun.TabIndex = 246
        '
        'pSector
        '
        Me.pSector.Controls.Add(Me.GroupBox1)
        Me.pSector.Controls.Add(Me.GroupBox6)
        Me.pSector.Controls.Add(Me.Frame9)
        Me.pSector.Controls.Add(Me.chkHalt02)
        Me.pSector.Controls.Add(Me.chkSelect02)
        Me.pSector.Location = New System.Drawing.Point(4, 25)
        Me.pSector.Name = "pSector"
        Me.pSector.Padding = New System.Windows.Forms.Padding(3)
        Me.pSector.Size = New System.Drawing.Size(309, 336)
        Me.pSector.TabIndex = 1
        Me.pSector.Text = "Sector"
        Me.pSector.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.cSelKeyNum02)
        Me.GroupBox1.Controls.Add(Me.cSelKeyType02)
        Me.GroupBox1.Controls.Add(Me.cSelSector02)
        Me.GroupBox1.Controls.Add(Me.chkLogin02)
        Me.GroupBox1.Controls.Add(Me.clabel_24)
        Me.GroupBox1.Controls.Add(Me.clabel_25)
        Me.GroupBox1.Controls.Add(Me.clabel_26)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(5, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(301, 71)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        '
        'cSelKeyNum02
        '
        Me.cSelKeyNum02.BackColor = System.Drawing.SystemColors.Window
        Me.cSelKeyNum02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelKeyNum02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelKeyNum02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelKeyNum02.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cSelKeyNum02.Location = New System.Drawing.Point(143, 38)
        Me.cSelKeyNum02.Name = "cSelKeyNum02"
        Me.cSelKeyNum02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelKeyNum02.Size = New System.Drawing.Size(70, 21)
        Me.cSelKeyNum02.TabIndex = 37
        '
        'cSelKeyType02
        '
        Me.cSelKeyType02.BackColor = System.Drawing.SystemColors.Window
    End Sub
End Class
