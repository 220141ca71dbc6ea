<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCALRAZOCfg
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me.cFrame_00 = New System.Windows.Forms.GroupBox()
        Me.cFrame_01 = New System.Windows.Forms.GroupBox()
        Me.cFrame_02 = New System.Windows.Forms.GroupBox()
        Me.cFrame_03 = New System.Windows.Forms.GroupBox()
        Me.cFrame_04 = New System.Windows.Forms.GroupBox()
        Me.cFrame_05 = New System.Windows.Forms.GroupBox()
        Me.cLabel_00 = New System.Windows.Forms.Label()
        Me.cLabel_01 = New System.Windows.Forms.Label()
        Me.cLabel_02 = New System.Windows.Forms.Label()
        Me.cLabel_03 = New System.Windows.Forms.Label()
        Me.cLabel_04 = New System.Windows.Forms.Label()
        Me.cLabel_05 = New System.Windows.Forms.Label()
        Me.cLabel_06 = New System.Windows.Forms.Label()
        Me.cLabel_07 = New System.Windows.Forms.Label()
        Me.cLabel_08 = New System.Windows.Forms.Label()
        Me.cLabel_09 = New System.Windows.Forms.Label()
        Me.cLabel_10 = New System.Windows.Forms.Label()
        Me.lParCfg_01 = New System.Windows.Forms.Label()
        Me.lParCfg_02 = New System.Windows.Forms.Label()
        Me.lParCfg_03 = New System.Windows.Forms.Label()
        Me.lParCfg_04 = New System.Windows.Forms.Label()
        Me.lParCfg_05 = New System.Windows.Forms.Label()
        Me.lParCfg_06 = New System.Windows.Forms.Label()
        Me.lParCfg_07 = New System.Windows.Forms.Label()
        Me.lParCfg_08 = New System.Windows.Forms.Label()
        Me.lParCfg_09 = New System.Windows.Forms.Label()
        Me.lParCfg_10 = New System.Windows.Forms.Label()
        Me.lParCfg_11 = New System.Windows.Forms.Label()
        Me.lParCfg_12 = New System.Windows.Forms.Label()
        Me.lParCfg_13 = New System.Windows.Forms.Label()
        Me.lParCfg_14 = New System.Windows.Forms.Label()
        Me.lParCfg_15 = New System.Windows.Forms.Label()
        Me.lParCfg_16 = New System.Windows.Forms.Label()
        Me.lParCfg_17 = New System.Windows.Forms.Label()
        Me.lParCfg_18 = New System.Windows.Forms.Label()
        Me.lParCfg_19 = New System.Windows.Forms.Label()
        Me.lParCfg_20 = New System.Windows.Forms.Label()
        Me.lParCfg_21 = New System.Windows.Forms.Label()
        Me.lParCfg_22 = New System.Windows.Forms.Label()
        Me.lParCfg_23 = New System.Windows.Forms.Label()
        Me.lParCfg_24 = New System.Windows.Forms.Label()
        Me.lParCfg_25 = New System.Windows.Forms.Label()
        Me.lParCfg_26 = New System.Windows.Forms.Label()
        Me.lParCfg_27 = New System.Windows.Forms.Label()
        Me.lParCfg_28 = New System.Windows.Forms.Label()
        Me.lParCfg_29 = New System.Windows.Forms.Label()
        Me.lParCfg_30 = New System.Windows.Forms.Label()
        Me.eParCfg_01 = New System.Windows.Forms.TextBox()
        Me.eParCfg_02 = New System.Windows.Forms.TextBox()
        Me.eParCfg_03 = New System.Windows.Forms.TextBox()
        Me.eParCfg_04 = New System.Windows.Forms.TextBox()
        Me.eParCfg_05 = New System.Windows.Forms.TextBox()
        Me.eParCfg_06 = New System.Windows.Forms.TextBox()
        Me.eParCfg_07 = New System.Windows.Forms.TextBox()
        Me.eParCfg_08 = New System.Windows.Forms.TextBox()
        Me.eParCfg_09 = New System.Windows.Forms.TextBox()
        Me.eParCfg_10 = New System.Windows.Forms.TextBox()
        Me.eParCfg_11 = New System.Windows.Forms.TextBox()
        Me.eParCfg_12 = New System.Windows.Forms.TextBox()
        Me.eParCfg_13 = New System.Windows.Forms.TextBox()
        Me.eParCfg_14 = New System.Windows.Forms.TextBox()
        Me.eParCfg_15 = New System.Windows.Forms.TextBox()
        Me.eParCfg_16 = New System.Windows.Forms.TextBox()
        Me.eParCfg_17 = New System.Windows.Forms.TextBox()
        Me.eParCfg_18 = New System.Windows.Forms.TextBox()
        Me.eParCfg_19 = New System.Windows.Forms.TextBox()
        Me.eParCfg_20 = New System.Windows.Forms.TextBox()
        Me.eParCfg_21 = New System.Windows.Forms.TextBox()
        Me.eParCfg_22 = New System.Windows.Forms.TextBox()
        Me.eParCfg_23 = New System.Windows.Forms.TextBox()
        Me.eParCfg_24 = New System.Windows.Forms.TextBox()
        Me.eParCfg_25 = New System.Windows.Forms.TextBox()
        Me.eParCfg_26 = New System.Windows.Forms.TextBox()
        Me.eParCfg_27 = New System.Windows.Forms.TextBox()
        Me.eParCfg_28 = New System.Windows.Forms.TextBox()
        Me.eParCfg_29 = New System.Windows.Forms.TextBox()
        Me.eParCfg_30 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfg_01 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_02 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_03 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_04 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_05 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_06 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_07 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_08 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_09 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_10 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_11 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_12 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_13 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_14 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_15 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_16 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_17 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_18 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_19 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_20 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_21 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_22 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_23 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_24 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_25 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_26 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_27 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_28 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_29 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_30 = New System.Windows.Forms.Button()
        Me.eSecLevel = New System.Windows.Forms.TextBox()
        Me.eSecPass = New System.Windows.Forms.TextBox()
        Me.txtOutNum = New System.Windows.Forms.TextBox()
        Me.txtOutTime = New System.Windows.Forms.TextBox()
        Me.txtRelNum = New System.Windows.Forms.TextBox()
        Me.txtRelTime = New System.Windows.Forms.TextBox()
        Me.txtRF_Gan = New System.Windows.Forms.TextBox()
        Me.txtRF_TOut = New System.Windows.Forms.TextBox()
        Me.txtStatus1 = New System.Windows.Forms.TextBox()
        Me.txtStatus2 = New System.Windows.Forms.TextBox()
        Me.cSetSecurityLevel = New System.Windows.Forms.Button()
        Me.cmdGetCfg = New System.Windows.Forms.Button()
        Me.cmdFacCfg = New System.Windows.Forms.Button()
        Me.cmdApplyCfg = New System.Windows.Forms.Button()
        Me.cmdActivateDigOut = New System.Windows.Forms.Button()
        Me.cmdSwitchDigOutOn = New System.Windows.Forms.Button()
        Me.cmdSwitchDigOutOff = New System.Windows.Forms.Button()
        Me.cmdActivateRelay = New System.Windows.Forms.Button()
        Me.cmdSwitchRelayOn = New System.Windows.Forms.Button()
        Me.cmdSwitchRelayOff = New System.Windows.Forms.Button()
        Me.cmdReadCfgRF = New System.Windows.Forms.Button()
        Me.cmdWriteCfgRF = New System.Windows.Forms.Button()
        Me.cProgramar = New System.Windows.Forms.Button()
        Me.cLeer = New System.Windows.Forms.Button()
        Me.cmdBorrar = New System.Windows.Forms.Button()
        Me.txtInfoRef = New System.Windows.Forms.Label()
        Me.SSTab1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        Me.SSTab1.Location = New System.Drawing.Point(8, 8)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(660, 520)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        '
        'cFrame_00
        '
        Me.cFrame_00.Location = New System.Drawing.Point(8, 8)
        Me.cFrame_00.Name = "cFrame_00"
        Me.cFrame_00.Size = New System.Drawing.Size(636, 410)
        Me._SSTab1_TabPage0.Controls.Add(Me.cFrame_00)
        '
        'cmdGetCfg
        '
        Me.cmdGetCfg.Location = New System.Drawing.Point(8, 425)
        Me.cmdGetCfg.Name = "cmdGetCfg"
        Me.cmdGetCfg.Size = New System.Drawing.Size(100, 25)
        Me._SSTab1_TabPage0.Controls.Add(Me.cmdGetCfg)
        '
        'cmdFacCfg
        '
        Me.cmdFacCfg.Location = New System.Drawing.Point(116, 425)
        Me.cmdFacCfg.Name = "cmdFacCfg"
        Me.cmdFacCfg.Size = New System.Drawing.Size(100, 25)
        Me._SSTab1_TabPage0.Controls.Add(Me.cmdFacCfg)
        '
        'cmdApplyCfg
        '
        Me.cmdApplyCfg.Location = New System.Drawing.Point(224, 425)
        Me.cmdApplyCfg.Name = "cmdApplyCfg"
        Me.cmdApplyCfg.Size = New System.Drawing.Size(100, 25)
        Me._SSTab1_TabPage0.Controls.Add(Me.cmdApplyCfg)
        '
        'cFrame_01
        '
        Me.cFrame_01.Location = New System.Drawing.Point(340, 420)
        Me.cFrame_01.Name = "cFrame_01"
        Me.cFrame_01.Size = New System.Drawing.Size(304, 66)
        Me._SSTab1_TabPage0.Controls.Add(Me.cFrame_01)
        '
        'cLabel_00
        '
        Me.cLabel_00.Location = New System.Drawing.Point(8, 18)
        Me.cLabel_00.Name = "cLabel_00"
        Me.cLabel_00.Size = New System.Drawing.Size(110, 18)
        Me.cFrame_01.Controls.Add(Me.cLabel_00)
        '
        'eSecLevel
        '
        Me.eSecLevel.Location = New System.Drawing.Point(120, 16)
        Me.eSecLevel.Name = "eSecLevel"
        Me.eSecLevel.Size = New System.Drawing.Size(50, 20)
        Me.cFrame_01.Controls.Add(Me.eSecLevel)
        '
        'cLabel_01
        '
        Me.cLabel_01.Location = New System.Drawing.Point(8, 42)
        Me.cLabel_01.Name = "cLabel_01"
        Me.cLabel_01.Size = New System.Drawing.Size(110, 18)
        Me.cFrame_01.Controls.Add(Me.cLabel_01)
        '
        'eSecPass
        '
        Me.eSecPass.Location = New System.Drawing.Point(120, 40)
        Me.eSecPass.Name = "eSecPass"
        Me.eSecPass.Size = New System.Drawing.Size(50, 20)
        Me.cFrame_01.Controls.Add(Me.eSecPass)
        '
        'cSetSecurityLevel
        '
        Me.cSetSecurityLevel.Location = New System.Drawing.Point(180, 28)
        Me.cSetSecurityLevel.Name = "cSetSecurityLevel"
        Me.cSetSecurityLevel.Size = New System.Drawing.Size(110, 25)
        Me.cFrame_01.Controls.Add(Me.cSetSecurityLevel)
        '
        'cFrame_02
        '
        Me.cFrame_02.Location = New System.Drawing.Point(8, 8)
        Me.cFrame_02.Name = "cFrame_02"
        Me.cFrame_02.Size = New System.Drawing.Size(636, 90)
        Me._SSTab1_TabPage1.Controls.Add(Me.cFrame_02)
        '
        'cLabel_02
        '
        Me.cLabel_02.Location = New System.Drawing.Point(8, 22)
        Me.cLabel_02.Name = "cLabel_02"
        Me.cLabel_02.Size = New System.Drawing.Size(110, 18)
        Me.cFrame_02.Controls.Add(Me.cLabel_02)
        '
        'txtOutNum
        '
        Me.txtOutNum.Location = New System.Drawing.Point(120, 20)
        Me.txtOutNum.Name = "txtOutNum"
        Me.txtOutNum.Size = New System.Drawing.Size(50, 20)
        Me.cFrame_02.Controls.Add(Me.txtOutNum)
        '
        'cLabel_03
        '
        Me.cLabel_03.Location = New System.Drawing.Point(8, 50)
        Me.cLabel_03.Name = "cLabel_03"
        Me.cLabel_03.Size = New System.Drawing.Size(110, 18)
        Me.cFrame_02.Controls.Add(Me.cLabel_03)
        '
        'txtOutTime
        '
        Me.txtOutTime.Location = New System.Drawing.Point(120, 48)
        Me.txtOutTime.Name = "txtOutTime"
        Me.txtOutTime.Size = New System.Drawing.Size(50, 20)
        Me.cFrame_02.Controls.Add(Me.txtOutTime)
        '
        'cmdActivateDigOut
        '
        Me.cmdActivateDigOut.Location = New System.Drawing.Point(200, 34)
        Me.cmdActivateDigOut.Name = "cmdActivateDigOut"
        Me.cmdActivateDigOut.Size = New System.Drawing.Size(100, 25)
        Me.cFrame_02.Controls.Add(Me.cmdActivateDigOut)
        '
        'cmdSwitchDigOutOn
        '
        Me.cmdSwitchDigOutOn.Location = New System.Drawing.Point(310, 34)
        Me.cmdSwitchDigOutOn.Name = "cmdSwitchDigOutOn"
        Me.cmdSwitchDigOutOn.Size = New System.Drawing.Size(100, 25)
        Me.cFrame_02.Controls.Add(Me.cmdSwitchDigOutOn)
        '
        'cmdSwitchDigOutOff
        '
        Me.cmdSwitchDigOutOff.Location = New System.Drawing.Point(420, 34)
        Me.cmdSwitchDigOutOff.Name = "cmdSwitchDigOutOff"
        Me.cmdSwitchDigOutOff.Size = New System.Drawing.Size(100, 25)
        Me.cFrame_02.Controls.Add(Me.cmdSwitchDigOutOff)
        '
        'cFrame_03
        '
        Me.cFrame_03.Location = New System.Drawing.Point(8, 110)
        Me.cFrame_03.Name = "cFrame_03"
        Me.cFrame_03.Size = New System.Drawing.Size(636, 90)
        Me._SSTab1_TabPage1.Controls.Add(Me.cFrame_03)
        '
        'cLabel_04
        '
        Me.cLabel_04.Location = New System.Drawing.Point(8, 22)
        Me.cLabel_04.Name = "cLabel_04"
        Me.cLabel_04.Size = New System.Drawing.Size(110, 18)
        Me.cFrame_03.Controls.Add(Me.cLabel_04)
        '
        'txtRelNum
        '
        Me.txtRelNum.Location = New System.Drawing.Point(120, 20)
        Me.txtRelNum.Name = "txtRelNum"
        Me.txtRelNum.Size = New System.Drawing.Size(50, 20)
        Me.cFrame_03.Controls.Add(Me.txtRelNum)
        '
        'cLabel_05
        '
        Me.cLabel_05.Location = New System.Drawing.Point(8, 50)
        Me.cLabel_05.Name = "cLabel_05"
        Me.cLabel_05.Size = New System.Drawing.Size(110, 18)
        Me.cFrame_03.Controls.Add(Me.cLabel_05)
        '
        'txtRelTime
        '
        Me.txtRelTime.Location = New System.Drawing.Point(120, 48)
        Me.txtRelTime.Name = "txtRelTime"
        Me.txtRelTime.Size = New System.Drawing.Size(50, 20)
        Me.cFrame_03.Controls.Add(Me.txtRelTime)
        '
        'cmdActivateRelay
        '
        Me.cmdActivateRelay.Location = New System.Drawing.Point(200, 34)
        Me.cmdActivateRelay.Name = "cmdActivateRelay"
        Me.cmdActivateRelay.Size = New System.Drawing.Size(100, 25)
        Me.cFrame_03.Controls.Add(Me.cmdActivateRelay)
        '
        'cmdSwitchRelayOn
        '
        Me.cmdSwitchRelayOn.Location = New System.Drawing.Point(310, 34)
        Me.cmdSwitchRelayOn.Name = "cmdSwitchRelayOn"
        Me.cmdSwitchRelayOn.Size = New System.Drawing.Size(100, 25)
        Me.cFrame_03.Controls.Add(Me.cmdSwitchRelayOn)
        '
        'cmdSwitchRelayOff
        '
        Me.cmdSwitchRelayOff.Location = New System.Drawing.Point(420, 34)
        Me.cmdSwitchRelayOff.Name = "cmdSwitchRelayOff"
        Me.cmdSwitchRelayOff.Size = New System.Drawing.Size(100, 25)
        Me.cFrame_03.Controls.Add(Me.cmdSwitchRelayOff)
        '
        'cFrame_04
        '
        Me.cFrame_04.Location = New System.Drawing.Point(8, 8)
        Me.cFrame_04.Name = "cFrame_04"
        Me.cFrame_04.Size = New System.Drawing.Size(636, 90)
        Me._SSTab1_TabPage2.Controls.Add(Me.cFrame_04)
        '
        'cLabel_06
        '
        Me.cLabel_06.Location = New System.Drawing.Point(8, 22)
        Me.cLabel_06.Name = "cLabel_06"
        Me.cLabel_06.Size = New System.Drawing.Size(110, 18)
        Me.cFrame_04.Controls.Add(Me.cLabel_06)
        '
        'txtRF_Gan
        '
        Me.txtRF_Gan.Location = New System.Drawing.Point(120, 20)
        Me.txtRF_Gan.Name = "txtRF_Gan"
        Me.txtRF_Gan.Size = New System.Drawing.Size(60, 20)
        Me.cFrame_04.Controls.Add(Me.txtRF_Gan)
        '
        'cLabel_07
        '
        Me.cLabel_07.Location = New System.Drawing.Point(8, 50)
        Me.cLabel_07.Name = "cLabel_07"
        Me.cLabel_07.Size = New System.Drawing.Size(110, 18)
        Me.cFrame_04.Controls.Add(Me.cLabel_07)
        '
        'txtRF_TOut
        '
        Me.txtRF_TOut.Location = New System.Drawing.Point(120, 48)
        Me.txtRF_TOut.Name = "txtRF_TOut"
        Me.txtRF_TOut.Size = New System.Drawing.Size(60, 20)
        Me.cFrame_04.Controls.Add(Me.txtRF_TOut)
        '
        'cmdReadCfgRF
        '
        Me.cmdReadCfgRF.Location = New System.Drawing.Point(200, 34)
        Me.cmdReadCfgRF.Name = "cmdReadCfgRF"
        Me.cmdReadCfgRF.Size = New System.Drawing.Size(100, 25)
        Me.cFrame_04.Controls.Add(Me.cmdReadCfgRF)
        '
        'cmdWriteCfgRF
        '
        Me.cmdWriteCfgRF.Location = New System.Drawing.Point(310, 34)
        Me.cmdWriteCfgRF.Name = "cmdWriteCfgRF"
        Me.cmdWriteCfgRF.Size = New System.Drawing.Size(100, 25)
        Me.cFrame_04.Controls.Add(Me.cmdWriteCfgRF)
        '
        'cFrame_05
        '
        Me.cFrame_05.Location = New System.Drawing.Point(8, 110)
        Me.cFrame_05.Name = "cFrame_05"
        Me.cFrame_05.Size = New System.Drawing.Size(636, 150)
        Me._SSTab1_TabPage2.Controls.Add(Me.cFrame_05)
        '
        'cLabel_08
        '
        Me.cLabel_08.Location = New System.Drawing.Point(8, 22)
        Me.cLabel_08.Name = "cLabel_08"
        Me.cLabel_08.Size = New System.Drawing.Size(110, 18)
        Me.cFrame_05.Controls.Add(Me.cLabel_08)
        '
        'txtStatus1
        '
        Me.txtStatus1.Location = New System.Drawing.Point(120, 20)
        Me.txtStatus1.Name = "txtStatus1"
        Me.txtStatus1.Size = New System.Drawing.Size(500, 20)
        Me.cFrame_05.Controls.Add(Me.txtStatus1)
        '
        'cLabel_09
        '
        Me.cLabel_09.Location = New System.Drawing.Point(8, 50)
        Me.cLabel_09.Name = "cLabel_09"
        Me.cLabel_09.Size = New System.Drawing.Size(110, 18)
        Me.cFrame_05.Controls.Add(Me.cLabel_09)
        '
        'txtStatus2
        '
        Me.txtStatus2.Location = New System.Drawing.Point(120, 48)
        Me.txtStatus2.Name = "txtStatus2"
        Me.txtStatus2.Size = New System.Drawing.Size(500, 20)
        Me.cFrame_05.Controls.Add(Me.txtStatus2)
        '
        'cLabel_10
        '
        Me.cLabel_10.Location = New System.Drawing.Point(8, 78)
        Me.cLabel_10.Name = "cLabel_10"
        Me.cLabel_10.Size = New System.Drawing.Size(110, 18)
        Me.cFrame_05.Controls.Add(Me.cLabel_10)
        '
        'txtInfoRef
        '
        Me.txtInfoRef.Location = New System.Drawing.Point(120, 78)
        Me.txtInfoRef.Name = "txtInfoRef"
        Me.txtInfoRef.Size = New System.Drawing.Size(500, 18)
        Me.cFrame_05.Controls.Add(Me.txtInfoRef)
        '
        'cProgramar
        '
        Me.cProgramar.Location = New System.Drawing.Point(120, 108)
        Me.cProgramar.Name = "cProgramar"
        Me.cProgramar.Size = New System.Drawing.Size(110, 25)
        Me.cFrame_05.Controls.Add(Me.cProgramar)
        '
        'cLeer
        '
        Me.cLeer.Location = New System.Drawing.Point(240, 108)
        Me.cLeer.Name = "cLeer"
        Me.cLeer.Size = New System.Drawing.Size(110, 25)
        Me.cFrame_05.Controls.Add(Me.cLeer)
        '
        'cmdBorrar
        '
        Me.cmdBorrar.Location = New System.Drawing.Point(360, 108)
        Me.cmdBorrar.Name = "cmdBorrar"
        Me.cmdBorrar.Size = New System.Drawing.Size(110, 25)
        Me.cFrame_05.Controls.Add(Me.cmdBorrar)
        Me.cmdBorrar.Text = "Borrar flash"
        '
        'Parámetros 1 a 30, en dos columnas de quince
        '
        Dim nInd As Byte
        For nInd = 1 To 30
            Dim x As Integer = 8 + ((nInd - 1) \ 15) * 316
            Dim y As Integer = 20 + ((nInd - 1) Mod 15) * 25
            GetLabelCfg(nInd).Location = New System.Drawing.Point(x, y + 3)
            GetLabelCfg(nInd).Size = New System.Drawing.Size(180, 18)
            GetEditBoxCfg(nInd).Location = New System.Drawing.Point(x + 185, y)
            GetEditBoxCfg(nInd).Size = New System.Drawing.Size(60, 20)
            GetButtonCfg(nInd).Location = New System.Drawing.Point(x + 250, y - 1)
            GetButtonCfg(nInd).Size = New System.Drawing.Size(50, 22)
            Me.cFrame_00.Controls.Add(GetLabelCfg(nInd))
            Me.cFrame_00.Controls.Add(GetEditBoxCfg(nInd))
            Me.cFrame_00.Controls.Add(GetButtonCfg(nInd))
        Next nInd
        '
        'frmCALRAZOCfg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(676, 536)
        Me.Controls.Add(Me.SSTab1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCALRAZOCfg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.SSTab1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


    Public WithEvents eParCfg_30 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetCfg_30 As System.Windows.Forms.Button
    Public WithEvents eParCfg_29 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetCfg_29 As System.Windows.Forms.Button
    Public WithEvents eParCfg_28 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetCfg_28 As System.Windows.Forms.Button
    Public WithEvents eParCfg_27 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetCfg_27 As System.Windows.Forms.Button
    Public WithEvents cmdBorrar As System.Windows.Forms.Button
    Public WithEvents eParCfg_26 As System.Windows.Forms.TextBox
    Public WithEvents txtInfoRef As System.Windows.Forms.Label
    Public WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents cFrame_03 As System.Windows.Forms.GroupBox
    Public WithEvents cmdActivateRelay As System.Windows.Forms.Button
    Public WithEvents txtRelNum As System.Windows.Forms.TextBox
    Public WithEvents txtRelTime As System.Windows.Forms.TextBox
    Public WithEvents cmdSwitchRelayOn As System.Windows.Forms.Button
    Public WithEvents cmdSwitchRelayOff As System.Windows.Forms.Button
    Public WithEvents cLabel_04 As System.Windows.Forms.Label
    Public WithEvents cLabel_05 As System.Windows.Forms.Label
    Public WithEvents cFrame_02 As System.Windows.Forms.GroupBox
    Public WithEvents cmdSwitchDigOutOff As System.Windows.Forms.Button
    Public WithEvents cmdSwitchDigOutOn As System.Windows.Forms.Button
    Public WithEvents txtOutTime As System.Windows.Forms.TextBox
    Public WithEvents txtOutNum As System.Windows.Forms.TextBox
    Public WithEvents cmdActivateDigOut As System.Windows.Forms.Button
    Public WithEvents cLabel_03 As System.Windows.Forms.Label
    Public WithEvents cLabel_02 As System.Windows.Forms.Label
    Public WithEvents cFrame_04 As System.Windows.Forms.GroupBox
    Public WithEvents txtRF_Gan As System.Windows.Forms.TextBox
    Public WithEvents txtRF_TOut As System.Windows.Forms.TextBox
    Public WithEvents cmdReadCfgRF As System.Windows.Forms.Button
    Public WithEvents cmdWriteCfgRF As System.Windows.Forms.Button
    Public WithEvents cLabel_09 As System.Windows.Forms.Label
    Public WithEvents cLabel_10 As System.Windows.Forms.Label
    Public WithEvents cLabel_08 As System.Windows.Forms.Label
    Public WithEvents cmdSetCfg_26 As System.Windows.Forms.Button
    Public WithEvents eParCfg_25 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetCfg_25 As System.Windows.Forms.Button
    Public WithEvents eParCfg_24 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetCfg_24 As System.Windows.Forms.Button
    Public WithEvents eParCfg_23 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetCfg_23 As System.Windows.Forms.Button
    Public WithEvents eParCfg_22 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetCfg_22 As System.Windows.Forms.Button
    Public WithEvents cLabel_07 As System.Windows.Forms.Label
    Public WithEvents eParCfg_21 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetCfg_21 As System.Windows.Forms.Button
    Public WithEvents eParCfg_20 As System.Windows.Forms.TextBox
    Public WithEvents cProgramar As System.Windows.Forms.Button
    Public WithEvents cmdGetCfg As System.Windows.Forms.Button
    Public WithEvents cmdSetCfg_20 As System.Windows.Forms.Button
    Public WithEvents txtStatus1 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_19 As System.Windows.Forms.TextBox
    Public WithEvents lParCfg_25 As System.Windows.Forms.Label
	Public WithEvents SSTab1 As System.Windows.Forms.TabControl
    Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents cFrame_01 As GroupBox
    Public WithEvents cSetSecurityLevel As System.Windows.Forms.Button
    Public WithEvents eSecLevel As System.Windows.Forms.TextBox
    Public WithEvents eSecPass As System.Windows.Forms.TextBox
    Public WithEvents cLabel_00 As System.Windows.Forms.Label
    Public WithEvents cLabel_01 As System.Windows.Forms.Label
    Public WithEvents cFrame_00 As GroupBox
    Public WithEvents lParCfg_24 As System.Windows.Forms.Label
    Public WithEvents lParCfg_23 As System.Windows.Forms.Label
    Public WithEvents lParCfg_22 As System.Windows.Forms.Label
    Public WithEvents lParCfg_21 As System.Windows.Forms.Label
    Public WithEvents lParCfg_20 As System.Windows.Forms.Label
    Public WithEvents lParCfg_19 As System.Windows.Forms.Label
    Public WithEvents lParCfg_18 As System.Windows.Forms.Label
    Public WithEvents lParCfg_17 As System.Windows.Forms.Label
    Public WithEvents lParCfg_16 As System.Windows.Forms.Label
    Public WithEvents lParCfg_15 As System.Windows.Forms.Label
    Public WithEvents lParCfg_14 As System.Windows.Forms.Label
    Public WithEvents lParCfg_13 As System.Windows.Forms.Label
    Public WithEvents lParCfg_12 As System.Windows.Forms.Label
    Public WithEvents lParCfg_11 As System.Windows.Forms.Label
    Public WithEvents lParCfg_10 As System.Windows.Forms.Label
    Public WithEvents lParCfg_09 As System.Windows.Forms.Label
    Public WithEvents lParCfg_08 As System.Windows.Forms.Label
    Public WithEvents lParCfg_07 As System.Windows.Forms.Label
    Public WithEvents lParCfg_06 As System.Windows.Forms.Label
    Public WithEvents lParCfg_05 As System.Windows.Forms.Label
    Public WithEvents lParCfg_04 As System.Windows.Forms.Label
    Public WithEvents lParCfg_03 As System.Windows.Forms.Label
    Public WithEvents lParCfg_02 As System.Windows.Forms.Label
    Public WithEvents lParCfg_01 As System.Windows.Forms.Label
    Public WithEvents cFrame_05 As GroupBox
    Public WithEvents cLeer As Button
    Public WithEvents txtStatus2 As TextBox
    Public WithEvents cLabel_06 As Label
    Public WithEvents cmdApplyCfg As Button
    Public WithEvents _SSTab1_TabPage1 As TabPage
    Public WithEvents cmdSetCfg_19 As Button
    Public WithEvents eParCfg_18 As TextBox
    Public WithEvents cmdSetCfg_18 As Button
    Public WithEvents eParCfg_17 As TextBox
    Public WithEvents cmdSetCfg_17 As Button
    Public WithEvents eParCfg_16 As TextBox
    Public WithEvents cmdSetCfg_16 As Button
    Public WithEvents eParCfg_15 As TextBox
    Public WithEvents cmdSetCfg_15 As Button
    Public WithEvents eParCfg_14 As TextBox
    Public WithEvents cmdSetCfg_14 As Button
    Public WithEvents eParCfg_13 As TextBox
    Public WithEvents cmdSetCfg_13 As Button
    Public WithEvents eParCfg_12 As TextBox
    Public WithEvents cmdSetCfg_12 As Button
    Public WithEvents eParCfg_11 As TextBox
    Public WithEvents cmdSetCfg_11 As Button
    Public WithEvents eParCfg_10 As TextBox
    Public WithEvents cmdSetCfg_10 As Button
    Public WithEvents eParCfg_09 As TextBox
    Public WithEvents cmdSetCfg_09 As Button
    Public WithEvents eParCfg_08 As TextBox
    Public WithEvents cmdSetCfg_08 As Button
    Public WithEvents eParCfg_07 As TextBox
    Public WithEvents cmdFacCfg As Button
    Public WithEvents cmdSetCfg_07 As Button
    Public WithEvents eParCfg_06 As TextBox
    Public WithEvents cmdSetCfg_06 As Button
    Public WithEvents eParCfg_05 As TextBox
    Public WithEvents cmdSetCfg_05 As Button
    Public WithEvents eParCfg_04 As TextBox
    Public WithEvents cmdSetCfg_04 As Button
    Public WithEvents eParCfg_03 As TextBox
    Public WithEvents cmdSetCfg_03 As Button
    Public WithEvents eParCfg_02 As TextBox
    Public WithEvents cmdSetCfg_02 As Button
    Public WithEvents eParCfg_01 As TextBox
    Public WithEvents cmdSetCfg_01 As Button
    Public WithEvents lParCfg_30 As Label
    Public WithEvents lParCfg_29 As Label
    Public WithEvents lParCfg_28 As Label
    Public WithEvents lParCfg_27 As Label
    Public WithEvents lParCfg_26 As Label
End Class
