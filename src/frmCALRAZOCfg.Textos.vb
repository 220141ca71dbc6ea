Option Explicit On
Imports System
Imports KNET
Partial Friend Class frmCALRAZOCfg
	Inherits System.Windows.Forms.Form
	
	' Constantes base de textos de misceláneos
	Private Const INI_MIS_LABEL As Integer = 285
	Private Const INI_MIS_FRAME As Integer = 300
	Private Const INI_MIS_TAB As Integer = 310
	Private Const INI_MIS_CMD As Integer = 315
	Private Const INI_MIS_TIP_CMD As Integer = 345
	Private Const INI_MIS_TIP_EDIT As Integer = 365
    ''' <summary>
    ''' Thirty parameter labels use messages 380 to 409, so the next block cannot start below 410.
    ''' </summary>
    Private Const INI_MIS_PAR As Integer = 380
    ''' <summary>
    ''' Thirty parameter tooltips use messages 415 to 444.
    ''' </summary>
    Private Const INI_MIS_TIP_PAR As Integer = 415
    ''' <summary>
    ''' Message shown when reading the configuration fails.
    ''' </summary>
    Private Const INI_MIS_ERR As Integer = 335

    ' Zona de flash que programan Grabar y Verificar; el registro de referencia está al inicio.
    Private Const INI_FLASH2 As Integer = &HE000
    Private Const FIN_FLASH2 As Integer = &HFFFF
    Private Const INFO_PER1 As String = "E000"
    Private Const INFO_PER2 As String = "E010"

    ' Décimas de segundo que quedan de espera (m_oTimer las descuenta).
    Private m_iTimeOut As Integer
    ' Último valor leído o aceptado de cada parámetro, 1 a 30.
    Private m_iValCfg(30) As Integer
    ' Fichero .s19 a programar y registro de capacidad que contiene.
    Private m_sPerFile As String = ""
    Private m_sCapData As String = ""

    'variable para llamar la forma principal
    Private frmDemo As form1
	' Botones deshabilitados?
	Private m_bEnButtons As Boolean
	
    ' Objeto tool tips
	Private m_oToolTip As System.Windows.Forms.ToolTip

	''' <summary>
	''' Requires frmDemo and m_oToolTip to be set before the call, since every text and tooltip is
	''' read from or attached through them.
	''' </summary>
	Private Sub IniMis()
		Dim nInd As Short
        Dim sTamInd As String
		' Titulo de la ventana
		Text = frmDemo.GetMis(280)
		
		'Labels de los campos de configuracion
        cLabel_00.Text = frmDemo.GetMis(INI_MIS_LABEL)
		' Labels take consecutive messages after INI_MIS_LABEL, 285 for label 00 through 295 for
		' label 10.
		cLabel_01.Text = frmDemo.GetMis(INI_MIS_LABEL + 1)
		cLabel_02.Text = frmDemo.GetMis(INI_MIS_LABEL + 2)
		cLabel_03.Text = frmDemo.GetMis(INI_MIS_LABEL + 3)
		cLabel_04.Text = frmDemo.GetMis(INI_MIS_LABEL + 4)
		cLabel_05.Text = frmDemo.GetMis(INI_MIS_LABEL + 5)
		cLabel_06.Text = frmDemo.GetMis(INI_MIS_LABEL + 6)
		cLabel_07.Text = frmDemo.GetMis(INI_MIS_LABEL + 7)
		cLabel_08.Text = frmDemo.GetMis(INI_MIS_LABEL + 8)
		cLabel_09.Text = frmDemo.GetMis(INI_MIS_LABEL + 9)
		cLabel_10.Text = frmDemo.GetMis(INI_MIS_LABEL + 10)
		
		' Textos de los frames
        cFrame_00.Text = frmDemo.GetMis(INI_MIS_FRAME)
        ' Frames follow INI_MIS_FRAME in order, 300 for frame 00 through 305 for frame 05.
        cFrame_01.Text = frmDemo.GetMis(INI_MIS_FRAME + 1)
        cFrame_02.Text = frmDemo.GetMis(INI_MIS_FRAME + 2)
        cFrame_03.Text = frmDemo.GetMis(INI_MIS_FRAME + 3)
        cFrame_04.Text = frmDemo.GetMis(INI_MIS_FRAME + 4)
        cFrame_05.Text = frmDemo.GetMis(INI_MIS_FRAME + 5)
		
		'Pestañas
		SSTab1.TabPages.Item(0).Text = frmDemo.GetMis(INI_MIS_TAB)
		' The tab control must have at least three pages, or these indexes raise
		' ArgumentOutOfRangeException.
		SSTab1.TabPages.Item(1).Text = frmDemo.GetMis(INI_MIS_TAB + 1)
		SSTab1.TabPages.Item(2).Text = frmDemo.GetMis(INI_MIS_TAB + 2)
		
		' Botones
		cmdGetCfg.Text = frmDemo.GetMis(INI_MIS_CMD)
		' Buttons take consecutive messages after INI_MIS_CMD, 315 through 326.
		cmdFacCfg.Text = frmDemo.GetMis(INI_MIS_CMD + 1)
		cmdApplyCfg.Text = frmDemo.GetMis(INI_MIS_CMD + 2)
		cSetSecurityLevel.Text = frmDemo.GetMis(INI_MIS_CMD + 3)
		cmdActivateDigOut.Text = frmDemo.GetMis(INI_MIS_CMD + 4)
		cmdSwitchDigOutOn.Text = frmDemo.GetMis(INI_MIS_CMD + 5)
		cmdSwitchDigOutOff.Text = frmDemo.GetMis(INI_MIS_CMD + 6)
		cmdActivateRelay.Text = frmDemo.GetMis(INI_MIS_CMD + 7)
		cmdSwitchRelayOn.Text = frmDemo.GetMis(INI_MIS_CMD + 8)
		cmdSwitchRelayOff.Text = frmDemo.GetMis(INI_MIS_CMD + 9)
		cProgramar.Text = frmDemo.GetMis(INI_MIS_CMD + 10)
		cLeer.Text = frmDemo.GetMis(INI_MIS_CMD + 11)
		
		' Asocia botones de configuracion
		For nInd = 1 To 30
			' Indexes run 1 to 30, and all thirty edit buttons share one caption.
			GetButtonCfg(nInd).Text = frmDemo.GetMis(INI_MIS_CMD + 12)
		Next nInd
		
		' Botones del cuadro de configuracion del nodo coordinador
		cmdReadCfgRF.Text = frmDemo.GetMis(INI_MIS_CMD + 13)
		cmdWriteCfgRF.Text = frmDemo.GetMis(INI_MIS_CMD + 14)
		
		' Tool tips
		' Pestaña 0
		m_oToolTip.SetToolTip(cmdGetCfg, frmDemo.GetMis(INI_MIS_TIP_CMD))
		m_oToolTip.SetToolTip(cmdFacCfg, frmDemo.GetMis(INI_MIS_TIP_CMD + 1))
		m_oToolTip.SetToolTip(cmdApplyCfg, frmDemo.GetMis(INI_MIS_TIP_CMD + 2))
		m_oToolTip.SetToolTip(cSetSecurityLevel, frmDemo.GetMis(INI_MIS_TIP_CMD + 3))
		m_oToolTip.SetToolTip(cmdActivateDigOut, frmDemo.GetMis(INI_MIS_TIP_CMD + 4))
		m_oToolTip.SetToolTip(cmdSwitchDigOutOn, frmDemo.GetMis(INI_MIS_TIP_CMD + 5))
		m_oToolTip.SetToolTip(cmdSwitchDigOutOff, frmDemo.GetMis(INI_MIS_TIP_CMD + 6))
		m_oToolTip.SetToolTip(cmdActivateRelay, frmDemo.GetMis(INI_MIS_TIP_CMD + 7))
		m_oToolTip.SetToolTip(cmdSwitchRelayOn, frmDemo.GetMis(INI_MIS_TIP_CMD + 8))
		m_oToolTip.SetToolTip(cmdSwitchRelayOff, frmDemo.GetMis(INI_MIS_TIP_CMD + 9))
		m_oToolTip.SetToolTip(cProgramar, frmDemo.GetMis(INI_MIS_TIP_CMD + 10))
		m_oToolTip.SetToolTip(cLeer, frmDemo.GetMis(INI_MIS_TIP_CMD + 11))
		' Botones de edicion
		For nInd = 1 To 30
			m_oToolTip.SetToolTip(GetButtonCfg(nInd), frmDemo.GetMis(INI_MIS_TIP_CMD + 12))
		Next nInd
		' Pestaña 2
		m_oToolTip.SetToolTip(cmdReadCfgRF, frmDemo.GetMis(INI_MIS_TIP_CMD + 13))
		m_oToolTip.SetToolTip(cmdWriteCfgRF, frmDemo.GetMis(INI_MIS_TIP_CMD + 14))
		
		' Edit boxes de credenciales
		m_oToolTip.SetToolTip(eSecLevel, frmDemo.GetMis(INI_MIS_TIP_EDIT))
		m_oToolTip.SetToolTip(eSecPass, frmDemo.GetMis(INI_MIS_TIP_EDIT + 1))
		
		' Edit boxes de los canales de salida digital y relevadores
		m_oToolTip.SetToolTip(txtOutNum, frmDemo.GetMis(INI_MIS_TIP_EDIT + 2))
		m_oToolTip.SetToolTip(txtOutTime, frmDemo.GetMis(INI_MIS_TIP_EDIT + 3))
		m_oToolTip.SetToolTip(txtRelNum, frmDemo.GetMis(INI_MIS_TIP_EDIT + 4))
		m_oToolTip.SetToolTip(txtRelTime, frmDemo.GetMis(INI_MIS_TIP_EDIT + 5))
		
		' Cuadros de estado de la ultima configuracion aplicada
		m_oToolTip.SetToolTip(txtStatus1, frmDemo.GetMis(INI_MIS_TIP_EDIT + 6))
		m_oToolTip.SetToolTip(txtStatus2, frmDemo.GetMis(INI_MIS_TIP_EDIT + 7))
		
		' Cuadro de configuracion de nodo coordinador
        m_oToolTip.SetToolTip(txtRF_Gan, frmDemo.GetMis(INI_MIS_TIP_EDIT + 8))
        m_oToolTip.SetToolTip(txtRF_TOut, frmDemo.GetMis(INI_MIS_TIP_EDIT + 9))

        ' Parameter n reads label message 380 + n - 1 and tooltip message 415 + n - 1, so n = 30
        ' gives 409 and 444.
        For nInd = 1 To 30
            ' Textos de los labels que presentan los parametros
            GetLabelCfg(nInd).Text = frmDemo.GetMis(INI_MIS_PAR + nInd - 1)
            ' self documentation
            m_oToolTip.SetToolTip(GetEditBoxCfg(nInd), frmDemo.GetMis(INI_MIS_TIP_PAR + nInd - 1))
        Next nInd

        ' This loop must run after the labels are filled, because the shading is decided from
        ' their text.
        For nInd = 1 To 30
            ' Mid$ counts from 1, so this takes characters 5 to 7. A label shorter than that
            ' yields a shorter string, which never matches and stays white.
            sTamInd = Mid$(GetLabelCfg(nInd).Text, 5, 3)
            If sTamInd = "RFU" Or sTamInd = "---" Then
                ' A pale yellow box marks a parameter whose label shows RFU or "---" in that
                ' position.
                GetEditBoxCfg(nInd).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 192))
            Else
                GetEditBoxCfg(nInd).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
            End If
        Next nInd
	End Sub
	
	' Según la clave de acceso y la clave maestra del actual radiodemodulador decide si
	' puede conectarse
	Private Sub SetEnableButtons(ByRef bEnable As Boolean)
		' Storing the flag alone does not enable anything. The buttons also depend on the main
		' window's two flags.
		m_bEnButtons = bEnable
		EnableButtons()
	End Sub
	
	Private Sub EnableButtons()
		' Analizar las credenciales
		Dim bEnable As Boolean
	
		' All three flags must be true. Or does not short-circuit, so frmDemo must be set even
		' when m_bEnButtons is False.
		If Not m_bEnButtons Or Not frmDemo.m_bEnableButtons Or Not frmDemo.m_bSetUpRD Then
			bEnable = False
		Else
			bEnable = True
		End If
		
		' Only buttons are switched. The text boxes stay editable either way.
		cmdGetCfg.Enabled = bEnable
		cmdFacCfg.Enabled = bEnable
		cmdApplyCfg.Enabled = bEnable
		cSetSecurityLevel.Enabled = bEnable
		cmdActivateDigOut.Enabled = bEnable
		cmdSwitchDigOutOn.Enabled = bEnable
		cmdSwitchDigOutOff.Enabled = bEnable
		cmdActivateRelay.Enabled = bEnable
		cmdSwitchRelayOn.Enabled = bEnable
		cmdSwitchRelayOff.Enabled = bEnable
		
		cProgramar.Enabled = bEnable
		cLeer.Enabled = bEnable
		' Botones de edicion
		Dim nInd As Short
		' The same thirty edit buttons that IniMis labels.
		For nInd = 1 To 30
			GetButtonCfg(nInd).Enabled = bEnable
		Next nInd
		
		cmdReadCfgRF.Enabled = bEnable
		cmdWriteCfgRF.Enabled = bEnable
		
	End Sub
	
	
	Private Sub _SSTab1_TabPage0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _SSTab1_TabPage0.Click
	End Sub
End Class
