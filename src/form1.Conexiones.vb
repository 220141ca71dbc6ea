' Handles the connection lifecycle and manual commands for a card reader, which can be reached
' through a generic serial or TCP link, or through the BioNet and BioKSP objects over COM, TCP,
' UDP, a KSP UDP channel or a TCP server. Every open routine refuses to run unless m_iPortType is
' 0, and on success it records a channel code there. ExeClose uses that code to pick the matching
' close call and then resets it to 0. m_bUseBioNet, set at open time, decides whether node
' commands go through BioNET or through BioKSP with an address and group. Reader frame commands
' send a request and then pump UI events until an answer flag, a frame-error flag or the timeout
' counter ends the wait.
Imports KNet
Imports System.IO.Ports
Imports System.Management
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Imports System.Web.HttpUtility
Partial Friend Class form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True when the firmware-version answer arrives; cGetFWVersion_Click clears it before
    ''' each request and polls it.
    ''' </summary>
    Dim m_bAnsGetFWVer As Boolean
    'Respuestas de configuración (frmCALRAZOCfg las lee a través de frmDemo).
    Public m_iGetCfgPar As Byte
    Public m_iSetCfgPar As Byte
    Public m_iGetCfgVal As Byte
    Dim m_iTipHard As Byte
    Dim m_iSetConfig As Byte
    Dim m_iSetConfigNet As Byte
    Dim m_iGetConfigVal As Byte
    Dim m_iGetConfigParam As Byte
    Dim m_iGetConfigNetParam As Byte
    Dim m_sGetConfigNetVal As String
    Public m_iInitialDir As String
    'Saldo leído de la tarjeta (ocho dígitos hex, byte bajo primero).
    Dim saldo As String = ""
    ''' <summary>
    ''' Cleared by cmdStop_Click together with the other auto-run options.
    ''' </summary>
    Public con_Saldo As Boolean
    ''' <summary>
    ''' Acknowledge flag for the LED or beeper command; ExeLed clears it before sending and polls it
    ''' afterwards.
    ''' </summary>
    Dim m_bAnsActLed As Boolean
    ''' <summary>
    ''' Set when a bad frame is received; it ends the LED wait and the first firmware-version wait
    ''' early.
    ''' </summary>
    Dim m_bFrameErr As Boolean
    ''' <summary>
    ''' Countdown for the polling loops, loaded with 20 before each request; a wait gives up when it
    ''' reaches 0.
    ''' </summary>
    Dim m_iTimeOut As Int16
    ''' <summary>
    ''' Stop flag for the auto-run loop, set by cmdStop_Click or when cmdStart_Click rejects missing
    ''' write data.
    ''' </summary>
    Dim m_bFinBucle As Boolean
    ''' <summary>
    ''' Channel code: 0 closed, 1 generic COM, 2 generic TCP, 11 BioNet COM, 12 BioNet TCP, 13
    ''' BioNet UDP, 14 BioKSP UDP, 15 BioKSP TCP server. Every open routine requires 0 and ExeClose
    ''' restores it.
    ''' </summary>
    Public m_iPortType As Byte
    ''' <summary>
    ''' Set by every open routine except the TCP server, and cleared by ExeClose.
    ''' </summary>
    Public m_bSetUpRD As Boolean
    ''' <summary>
    ''' True only for the BioNet and KSP channels; the generic COM and TCP opens set it False.
    ''' </summary>
    Public m_bSetUpBM As Boolean

    ''' <summary>
    ''' True for channel codes 11 to 13, so node commands go through BioNET. ExeClose does not reset
    ''' it, so it keeps its last value after a close.
    ''' </summary>
    Public m_bUseBioNet As Boolean

#Region "Communications Functions"
    'VARIABLES MODIFICAR -------------------------------------------
    Private WithEvents m_oSerialCom As KNet.SerialCom
    'VARIABLES MODIFICAR -------------------------------------------
    Dim WithEvents m_oTCPclient As KNet.TCPClient

    Public WithEvents BioKSP As KNet.BioKSP
    Public WithEvents BioNET As KNet.BioNet
    '---------------------------------------------
    'Open COM Port
    '---------------------------------------------
    Private Sub cmdScanCOM_Click(sender As System.Object, e As System.EventArgs) Handles cmdScanCOM.Click
        ' Probes COM1 to COM64 by really opening each one at the selected baud rate.
        Dim iCommPort As Byte
        Dim sConCom As String = ""
        Dim iRes As Byte
        cSelCOM.Items.Clear()
        ' Closes any open channel first, so m_iPortType is 0 and GEN_OpenCom will actually try
        ' each port rather than return 1.
        ExeClose()
        For iCommPort = 1 To 64
            iRes = GEN_OpenCom(iCommPort, cSelBaudRate.Text & ",n,8,1")
            If iRes = 0 Then
                cSelCOM.Items.Add("COM" & iCommPort)
                ' Each port that opens is closed straight away so the next probe can run. The
                ' first one found becomes the selection; if none opens, the box text is left
                ' empty.
                ExeClose()
                If sConCom = "" Then
                    sConCom = "COM" & iCommPort
                End If
            End If
        Next iCommPort
        cSelCOM.Text = sConCom
    End Sub
    Public Sub buscar_com()
        ' Same scan as cmdScanCOM_Click, exposed for callers outside the click handler.
        Dim iCommPort As Byte
        Dim sConCom As String = ""
        Dim iRes As Byte
        cSelCOM.Items.Clear()
        ExeClose()
        For iCommPort = 1 To 64
            iRes = GEN_OpenCom(iCommPort, cSelBaudRate.Text & ",n,8,1")
            If iRes = 0 Then
                cSelCOM.Items.Add("COM" & iCommPort)
                ExeClose()
                If sConCom = "" Then
                    sConCom = "COM" & iCommPort
                End If
            End If
        Next iCommPort
        cSelCOM.Text = sConCom
    End Sub
    Private Sub cmdOpenCOM_Click(sender As System.Object, e As System.EventArgs) Handles cmdOpenCOM.Click
        Dim iRes As Byte

        If m_iPortType <> 0 Then Exit Sub
        If chkBioMax2.CheckState = CheckState.Unchecked Then
            ' Mid(...,4) strips the "COM" prefix, so "COM12" gives port 12. With settings "9600"
            ' this passes "9600,n,8,1", and GEN_OpenCom then sends "12,9600,n,8,1".
            iRes = GEN_OpenCom(CByte(Val(Mid(cSelCOM.Text, 4))), LTrim(cSelBaudRate.Text & ",n,8,1"))
        Else
            iRes = BIO_OpenCom(CByte(Val(Mid(cSelCOM.Text, 4))), LTrim(cSelBaudRate.Text & ",n,8,1"))
        End If
        IniTipPas()
        SetStatus("OpenPortCOM:", iRes)
    End Sub
    Public Sub conectar_com()
        ' Same open logic as cmdOpenCOM_Click, exposed for callers outside the click handler.
        Dim iRes As Byte

        If m_iPortType <> 0 Then Exit Sub
        If chkBioMax2.CheckState = CheckState.Unchecked Then
            iRes = GEN_OpenCom(CByte(Val(Mid(cSelCOM.Text, 4))), LTrim(cSelBaudRate.Text & ",n,8,1"))
        Else
            iRes = BIO_OpenCom(CByte(Val(Mid(cSelCOM.Text, 4))), LTrim(cSelBaudRate.Text & ",n,8,1"))
        End If
        IniTipPas()
        SetStatus("OpenPortCOM:", iRes)
    End Sub

    Private Function GEN_OpenCom(ByRef iCommPort As Byte, ByRef sSettings As String) As Byte
        ' Returns 1 without trying if a channel is already open, 0 on success, the Connect code on
        ' a refused connection and 255 if an exception is raised.
        On Error GoTo Err
        GEN_OpenCom = 1
        If m_iPortType = 0 Then
            GEN_OpenCom = m_oSerialCom.Connect(iCommPort & "," & sSettings)
            If GEN_OpenCom = 0 Then
                m_iPortType = 1
                m_bUseBioNet = False
                m_bSetUpRD = True
                m_bSetUpBM = False
            End If
        End If
        Exit Function
Err:
        GEN_OpenCom = 255
    End Function
    ''' <summary>
    ''' Has no error handler, so an exception from BioNET reaches the caller. On success it
    ''' configures BioMax2 mode before setting channel code 11.
    ''' </summary>
    Private Function BIO_OpenCom(ByRef iCommPort As Byte, ByRef sSettings As String) As Byte
        BIO_OpenCom = BioNET.OpenPortCom(iCommPort, sSettings)
        If BIO_OpenCom = 0 Then
            BioNET.SetUpBiomax2(0)
            m_iPortType = 11
            m_bUseBioNet = True
            m_bSetUpRD = True
            m_bSetUpBM = True
        End If
    End Function
    Private Sub cmdCloseCOM_Click(sender As System.Object, e As System.EventArgs) Handles cmdCloseCOM.Click
        ExeClose()
    End Sub
    '---------------------------------------------
    'Open TCP Port
    '---------------------------------------------
    Private Sub cmdOpenTCP_Click(sender As System.Object, e As System.EventArgs) Handles cmdOpenTCP.Click
        Dim iRes As Byte

        ' The BioMax2 check box picks BioNET over the generic TCP client; both connect to TCP port
        ' 1001.
        If m_iPortType <> 0 Then Exit Sub
        If chkBioMax2.CheckState = CheckState.Checked Then
            iRes = BIO_OpenTCP(txtTCPAddr.Text)
        Else
            iRes = GEN_OpenTCP(txtTCPAddr.Text)
        End If
        IniTipPas()
        SetStatus("OpenPortTCP:", iRes)
    End Sub
    Private Function GEN_OpenTCP(ByRef sIPAddress As String) As Byte
        On Error GoTo Err
        GEN_OpenTCP = 1
        If m_iPortType = 0 Then
            ' Unlike the BioNet variant, this path neither calls SetUpBiomax2 nor sets m_bSetUpBM.
            GEN_OpenTCP = m_oTCPclient.Connect(sIPAddress, 1001, 0)
            If GEN_OpenTCP = 0 Then
                m_iPortType = 2
                m_bUseBioNet = False
                m_bSetUpRD = True
                m_bSetUpBM = False
            End If
        End If
        Exit Function
Err:
        GEN_OpenTCP = 255
    End Function
    Private Function BIO_OpenTCP(ByRef sIPAddress As String) As Byte
        BIO_OpenTCP = BioNET.OpenPortTCP(sIPAddress, 1001, 0)
        If BIO_OpenTCP = 0 Then
            BioNET.SetUpBiomax2(0)
            m_iPortType = 12
            m_bUseBioNet = True
            m_bSetUpRD = True
            m_bSetUpBM = True
        End If
    End Function
    Private Sub cmdCloseTCP_Click(sender As System.Object, e As System.EventArgs) Handles cmdCloseTCP.Click
        ExeClose()
    End Sub
    '---------------------------------------------
    'Open UDP Port
    '---------------------------------------------
    Private Sub cmdOpenUDP_Click(sender As System.Object, e As System.EventArgs) Handles cmdOpenUDP.Click
        Dim iRes As Byte

        ' UDP is available only through BioNET. With the box unchecked the click does nothing and
        ' shows no status.
        If m_iPortType <> 0 Then Exit Sub
        If chkBioMax2.CheckState = CheckState.Checked Then
            ' Uses 5500 and 5501 as the two UDP ports.
            iRes = BioNET.OpenPortUDP(txtUDPAddr.Text, 5500, 5501)
            If iRes = 0 Then
                BioNET.SetUpBiomax2(0)
                m_iPortType = 13
                m_bUseBioNet = True
                m_bSetUpRD = True
                m_bSetUpBM = True
            End If
            IniTipPas()
            SetStatus("OpenPortUDP:", iRes)
        End If
    End Sub
    Private Sub cmdCloseUDP_Click(sender As System.Object, e As System.EventArgs) Handles cmdCloseUDP.Click
        ExeClose()
    End Sub
    '---------------------------------------------
    'Open KSP Channel
    '---------------------------------------------
    Private Sub cmdOpenKSP_Click(sender As System.Object, e As System.EventArgs) Handles cmdOpenKSP.Click
        Dim iRes As Byte
        Dim iAddress As Byte
        Dim iGroup As Byte

        ' KSP requires the BioMax2 box; the local UDP port is taken from sKSPLocPort.
        If m_iPortType <> 0 Then Exit Sub
        If chkBioMax2.CheckState = CheckState.Checked Then
            iRes = BioKSP.OpenPortUDP(txtKSPAddr.Text, Val(sKSPLocPort.Text))
            If iRes = 0 Then
                ' Sets up the BioMax2 node, then passes the same two variables to GetAddressReader
                ' and SetUpGeneric. Leaves m_bUseBioNet False so node commands go through BioKSP.
                GetAddress(iAddress, iGroup)
                BioKSP.SetUpBiomax2(iAddress, iGroup, 0, "")
                IniTipPas()
                GetAddressReader(iAddress, iGroup, True)
                BioKSP.SetUpGeneric(iAddress, iGroup, 0, "")
                m_iPortType = 14
                m_bUseBioNet = False
                m_bSetUpRD = True
                m_bSetUpBM = True
            End If
            IniTipPas()
            SetStatus("OpenPortKSP:", iRes)
        End If
    End Sub
    Private Sub cmdCloseKSP_Click(sender As System.Object, e As System.EventArgs) Handles cmdCloseKSP.Click
        ExeClose()
    End Sub
    '---------------------------------------------
    'Open Ethernet Server
    '---------------------------------------------
    Private Sub cmdOpenServer_Click(sender As System.Object, e As System.EventArgs) Handles cmdOpenSVR.Click
        Dim iRes As Byte
        ' Opening the server sets only the channel code 15 and m_bUseBioNet; the setup flags stay
        ' as they were.
        If m_iPortType <> 0 Then Exit Sub
        If chkBioMax2.CheckState = CheckState.Checked Then
            iRes = BioKSP.OpenServerTCP(Val(sSVRLocPort.Text))
            If iRes = 0 Then
                m_iPortType = 15
                m_bUseBioNet = False
            End If
            IniTipPas()
            SetStatus("OpenServerTCP:", iRes)
        End If
    End Sub
    Private Sub cmdCloseServer_Click(sender As System.Object, e As System.EventArgs) Handles cmdCloseSVR.Click
        ExeClose()
    End Sub
    '---------------------------------------------
    'Close generic Open Port
    '---------------------------------------------
    Private Sub ExeClose()
        ' Each case closes with the call that matches how the channel was opened, and then reports
        ' status 0. With nothing open it reports 1, and an exception reports 255.
        On Error GoTo Err
        Select Case m_iPortType
            Case 1
                m_oSerialCom.Disconnect()
                m_iPortType = 0
                m_bSetUpRD = False
                m_bSetUpBM = False
                SetStatus("ClosePort:", 0)
            Case 2
                m_oTCPclient.Disconnect()
                m_iPortType = 0
                m_bSetUpRD = False
                m_bSetUpBM = False
                SetStatus("ClosePort:", 0)
            Case 11
                BioNET.ClosePort()
                m_iPortType = 0
                m_bSetUpRD = False
                m_bSetUpBM = False
                SetStatus("ClosePort:", 0)
            Case 12
                BioNET.ClosePort()
                m_iPortType = 0
                m_bSetUpRD = False
                m_bSetUpBM = False
                SetStatus("ClosePort:", 0)
            Case 13
                BioNET.ClosePort()
                m_iPortType = 0
                m_bSetUpRD = False
                m_bSetUpBM = False
                SetStatus("ClosePort:", 0)
            Case 14
                BioKSP.ClosePort()
                m_iPortType = 0
                m_bSetUpRD = False
                m_bSetUpBM = False
                SetStatus("ClosePort:", 0)
            Case 15
                BioKSP.CloseServerTCP()
                m_iPortType = 0
                m_bSetUpRD = False
                m_bSetUpBM = False
                SetStatus("ClosePort:", 0)
            Case Else
                SetStatus("ClosePort:", 1)
        End Select
        Exit Sub
Err:
        SetStatus("ClosePort:", 255)
    End Sub
#End Region

#Region "Communications Functions"
    '---------------------------------------------
    'Communications Reader
    '---------------------------------------------

    Private Sub cTestLink_Click(sender As System.Object, e As System.EventArgs) Handles cTestLink.Click
        Dim iRes As Byte
        ' A frame with a zero-length payload; the array is only a placeholder for EnviaTrama.
        Dim Trama(1) As Byte

        iRes = EnviaTrama(0, 0, Trama)
    End Sub
    Private Sub cStartUp_Click(sender As System.Object, e As System.EventArgs) Handles cStartUp.Click
        Dim iRes As Byte
        Dim Trama(1) As Byte

        iRes = EnviaTrama(1, 0, Trama)
    End Sub
    Private Sub cGetFWVersion_Click(sender As System.Object, e As System.EventArgs) Handles cGetFWVersion.Click
        Dim iRes As Byte
        Dim Trama(1) As Byte

        ' Buttons stay disabled during the wait, because DoEvents would otherwise let the user
        ' start a second request.
        SetEnableButtons(False)
        ' Payload bytes start at index 1: length 1 sends the single byte 4.
        Trama(1) = 4
        m_bAnsGetFWVer = False
        m_bFrameErr = False
        m_iTimeOut = 20
        iRes = EnviaTrama(2, 1, Trama)
        If iRes = 0 Then
            ' The wait ends only when the answer flag or frame-error flag becomes True or
            ' m_iTimeOut reaches 0, so something must change them while DoEvents pumps messages.
            Do
                Application.DoEvents()
            Loop Until m_bAnsGetFWVer = True Or m_bFrameErr = True Or m_iTimeOut = 0

            If m_bAnsGetFWVer = False Then
                m_iTimeOut = 20
                ' On no answer, the request is resent with length 0, so the parameter byte is not
                ' sent. This second wait ignores m_bFrameErr, and the result of this send is not
                ' checked.
                iRes = EnviaTrama(2, 0, Trama)
                Do
                    Application.DoEvents()
                Loop Until m_bAnsGetFWVer = True Or m_iTimeOut = 0
                If m_bAnsGetFWVer = False Then
                    ' Logged only after both attempts fail. If the first send itself fails,
                    ' nothing is logged.
                    AddInfoLine("AnsGetFWVer: " & GetMis(240))
                End If
            End If
        End If
        SetEnableButtons(True)
    End Sub
    Private Sub cShutDown_Click(sender As System.Object, e As System.EventArgs) Handles cShutDown.Click
        Dim iRes As Byte
        Dim Trama(1) As Byte

        iRes = EnviaTrama(5, 0, Trama)
    End Sub


    Private Sub cLedGreen_Click(sender As System.Object, e As System.EventArgs) Handles cLedGreen.Click
        Dim iRes As Byte

        SetEnableButtons(False)
        ' ExeLed index 0 drives the green LED, 1 the red one and 3 the beeper, each with duration
        ' byte 100; the result is not shown.
        iRes = ExeLed(0, 100)
        SetEnableButtons(True)
    End Sub
    Private Sub cLedRed_Click(sender As System.Object, e As System.EventArgs) Handles cLedRed.Click
        Dim iRes As Byte

        SetEnableButtons(False)
        iRes = ExeLed(1, 100)
        SetEnableButtons(True)
    End Sub
    Private Sub cBeeper_Click(sender As System.Object, e As System.EventArgs) Handles cBeeper.Click
        Dim iRes As Byte

        SetEnableButtons(False)
        iRes = ExeLed(3, 100)
        SetEnableButtons(True)
    End Sub
    ''' <summary>
    ''' Sends command 60 with payload index and duration at Trama(1) and Trama(2). Returns 0 only if
    ''' the acknowledge arrived; a send failure, a frame error or a timeout all return 1.
    ''' </summary>
    Private Function ExeLed(ByVal Index As Byte, ByVal Temp As Byte) As Byte
        Dim Trama(2) As Byte
        Dim iRes As Byte

        ExeLed = 0
        Trama(1) = Index
        Trama(2) = Temp
        m_bAnsActLed = False
        m_bFrameErr = False
        m_iTimeOut = 20
        iRes = EnviaTrama(60, 2, Trama)
        If iRes = 0 Then
            Do
                Application.DoEvents()
            Loop Until m_bAnsActLed = True Or m_bFrameErr = True Or m_iTimeOut = 0
        End If
        If m_bAnsActLed = False Then
            ExeLed = 1
        End If
    End Function
    Private Sub cConfig_Click(sender As System.Object, e As System.EventArgs) Handles cConfig.Click
        ' Opens the configuration form modally; it reads the m_iGetCfgPar, m_iSetCfgPar and
        ' m_iGetCfgVal answers.
        Dim X As New frmCALRAZOCfg
        X.ShowDialog()
    End Sub


    Private Sub cWriteKey_Click(sender As System.Object, e As System.EventArgs) Handles cWriteKey.Click
        ' After writing the key, the same text is mirrored into a_6 and saved to user settings, so
        ' it persists across runs.
        WriteKey()
        a_6.Text = eValKey.Text
        My.Settings.key_mifarekrd = a_6.Text
        My.Settings.Save()
    End Sub

    Private Sub cWakeUp_Click(sender As System.Object, e As System.EventArgs) Handles cWakeUp.Click
        Dim Trama(1) As Byte
        Dim iRes As Byte

        iRes = EnviaTrama(19, 0, Trama)
    End Sub
    '---------------------------------------------
    'Command Events
    '---------------------------------------------
    Private Sub cmdClear_Click(sender As System.Object, e As System.EventArgs) Handles clear.Click
        listInfo.Items.Clear()
    End Sub

    Private Sub cmdTestNodeLink_Click(sender As System.Object, e As System.EventArgs) Handles cmdTestLink.Click
        Dim iRes As Byte
        Dim iAddress As Byte
        Dim iGroup As Byte

        ' When m_bUseBioNet is False the node is addressed through BioKSP with the address and
        ' group from GetAddress. That includes the generic COM and TCP channels, which also set it
        ' False.
        If m_bUseBioNet = False Then
            GetAddress(iAddress, iGroup)
            iRes = BioKSP.TestNodeLink(iAddress, iGroup)
            SetTextStatusKSP(iAddress, iGroup, "TestNodeLink: " & iRes)
        Else
            iRes = BioNET.TestNodeLink()
            SetTextStatusCOM("TestNodeLink: " & iRes)
        End If
    End Sub
    Private Sub cmdHotReset_Click(sender As System.Object, e As System.EventArgs) Handles cmdHotReset.Click
        Dim iRes As Byte
        Dim iAddress As Byte
        Dim iGroup As Byte

        If m_bUseBioNet = False Then
            GetAddress(iAddress, iGroup)
            iRes = BioKSP.HotReset(iAddress, iGroup)
            SetTextStatusKSP(iAddress, iGroup, "HotReset: " & iRes)
        Else
            iRes = BioNET.HotReset()
            SetTextStatusCOM("HotReset: " & iRes)
        End If
    End Sub
    Private Sub cmdGetFrwVersion_Click(sender As System.Object, e As System.EventArgs) Handles cmdGetFrwVersion.Click
        Dim iRes As Byte
        Dim iAddress As Byte
        Dim iGroup As Byte

        If m_bUseBioNet = False Then
            GetAddress(iAddress, iGroup)
            ' The check box picks the full firmware-version query (GetFirmwareVersion3) instead of
            ' the short one.
            If chkCompletVersion.CheckState <> CheckState.Checked Then
                iRes = BioKSP.GetFirmwareVersion(iAddress, iGroup)
                SetTextStatusKSP(iAddress, iGroup, "GetFirmwareVersion: " & iRes)
            Else
                iRes = BioKSP.GetFirmwareVersion3(iAddress, iGroup)
                SetTextStatusKSP(iAddress, iGroup, "GetFirmwareVersion3: " & iRes)
            End If
        Else
            If chkCompletVersion.CheckState <> CheckState.Checked Then
                iRes = BioNET.GetFirmwareVersion()
                SetTextStatusCOM("GetFirmwareVersion: " & iRes)
            Else
                iRes = BioNET.GetFirmwareVersion3()
                SetTextStatusCOM("GetFirmwareVersion3: " & iRes)
            End If
        End If
    End Sub
    Private Sub cmdActivate0_Click(sender As System.Object, e As System.EventArgs) Handles cmdActivate0.Click
        Dim iRes As Byte
        Dim iAddress As Byte
        Dim iGroup As Byte

        If m_bUseBioNet = False Then
            GetAddress(iAddress, iGroup)
            ' Output number and 2 are passed to ActivateDigitalOutput; the four buttons differ
            ' only in the output number 0 to 3.
            iRes = BioKSP.ActivateDigitalOutput(iAddress, iGroup, 0, 2)
            SetTextStatusKSP(iAddress, iGroup, "ActivateDigitalOutput(0, 2): " & iRes)
        Else
            iRes = BioNET.ActivateDigitalOutput(0, 2)
            SetTextStatus("ActivateDigitalOutput(0, 2): " & iRes)
        End If
    End Sub
    Private Sub cmdActivate1_Click(sender As System.Object, e As System.EventArgs) Handles cmdActivate1.Click
        Dim iRes As Byte
        Dim iAddress As Byte
        Dim iGroup As Byte

        If m_bUseBioNet = False Then
            GetAddress(iAddress, iGroup)
            iRes = BioKSP.ActivateDigitalOutput(iAddress, iGroup, 1, 2)
            SetTextStatusKSP(iAddress, iGroup, "ActivateDigitalOutput(1, 2): " & iRes)
        Else
            iRes = BioNET.ActivateDigitalOutput(1, 2)
            SetTextStatus("ActivateDigitalOutput(1, 2): " & iRes)
        End If
    End Sub
    Private Sub cmdActivate2_Click(sender As System.Object, e As System.EventArgs) Handles cmdActivate2.Click
        Dim iRes As Byte
        Dim iAddress As Byte
        Dim iGroup As Byte

        If m_bUseBioNet = False Then
            GetAddress(iAddress, iGroup)
            iRes = BioKSP.ActivateDigitalOutput(iAddress, iGroup, 2, 2)
            SetTextStatusKSP(iAddress, iGroup, "ActivateDigitalOutput(2, 2): " & iRes)
        Else
            iRes = BioNET.ActivateDigitalOutput(2, 2)
            SetTextStatus("ActivateDigitalOutput(2, 2): " & iRes)
        End If
    End Sub
    Private Sub cmdActivate3_Click(sender As System.Object, e As System.EventArgs) Handles cmdActivate3.Click
        Dim iRes As Byte
        Dim iAddress As Byte
        Dim iGroup As Byte

        If m_bUseBioNet = False Then
            GetAddress(iAddress, iGroup)
            iRes = BioKSP.ActivateDigitalOutput(iAddress, iGroup, 3, 2)
            SetTextStatusKSP(iAddress, iGroup, "ActivateDigitalOutput(3, 2): " & iRes)
        Else
            iRes = BioNET.ActivateDigitalOutput(3, 2)
            SetTextStatus("ActivateDigitalOutput(3, 2): " & iRes)
        End If
    End Sub
    Private Sub cmdActivateRele_Click(sender As System.Object, e As System.EventArgs) Handles cmdActivateRele.Click
        Dim iRes As Byte
        Dim iAddress As Byte
        Dim iGroup As Byte

        If m_bUseBioNet = False Then
            GetAddress(iAddress, iGroup)
            ' Relay 0 is activated with 10 as the second argument.
            iRes = BioKSP.ActivateRelay(iAddress, iGroup, 0, 10)
            SetTextStatusKSP(iAddress, iGroup, "ActivateRelay(0,10): " & iRes)
        Else
            iRes = BioNET.ActivateRelay(0, 10)
            SetTextStatus("ActivateRelay(0,10): " & iRes)
        End If
    End Sub
    Private Sub cmdTxDigitalInput_Click(sender As System.Object, e As System.EventArgs) Handles cmdTxDigitalInput.Click
        Dim iRes As Byte
        Dim iAddress As Byte
        Dim iGroup As Byte

        If m_bUseBioNet = False Then
            GetAddress(iAddress, iGroup)
            iRes = BioKSP.TxDigitalInput(iAddress, iGroup)
            SetTextStatusKSP(iAddress, iGroup, "TxDigitalInput: " & iRes)
        Else
            iRes = BioNET.TxDigitalInput()
            SetTextStatus("TxDigitalInput: " & iRes)
        End If
    End Sub
    Private Sub cmdConfig_Click(sender As System.Object, e As System.EventArgs) Handles cmdConfig.Click
    End Sub

    ''' <summary>
    ''' Builds a 16-byte value block as 32 hex characters: value, inverted value, value, then an
    ''' option byte and its complement twice. This matches the MIFARE Classic value-block layout.
    ''' The local Integer saldo hides the String field saldo, which this function leaves untouched.
    ''' </summary>
    Private Function GetInfoSaldo()

        Dim saldo As Integer
        Dim iLen As Integer
        Dim sNotOp As String
        Dim sOp As String
        Dim sNotSaldo As String
        Dim infof As String
        Dim infobool As String
        Dim infotot As Object
        Dim valop As Integer


        ' Non-numeric text gives 0, which yields "00000000" and "FFFFFFFF". A negative value such
        ' as -5 already gives eight hex digits, "FFFFFFFB".
        saldo = CInt(Val(txtsalval.Text))
        infof = Hex(saldo)
        While Len(infof) < 8
            infof = "0" + infof
        End While
        iLen = Len(infof) '>>   Obtiene en Valor de la longitud
        If iLen > 8 Then
            infof = Mid(infof, iLen - 7, 8)
        End If
        ' Reverses the byte order so the low byte comes first: 100 gives "00000064", which becomes
        ' "64000000".
        infobool = Mid(infof, 7, 2) + Mid(infof, 5, 2) + Mid(infof, 3, 2) + Mid(infof, 1, 2)
        ' The one's complement of 100 is -101, whose Hex is "FFFFFF9B"; reversed, that gives
        ' "9BFFFFFF".
        infof = Hex(Not saldo)
        While Len(infof) < 8
            infof = "F" + infof
        End While
        iLen = Len(infof)
        If iLen > 8 Then
            infof = Mid(infof, iLen - 7, 8)
        End If
        sNotSaldo = Mid(infof, 7, 2) + Mid(infof, 5, 2) + Mid(infof, 3, 2) + Mid(infof, 1, 2)
        ' formatea la opcion en uno o dos digitos
        valop = 1 * 4 + 2
        sOp = Hex(valop)
        While Len(sOp) < 2
            sOp = "0" + sOp
        End While
        iLen = Len(sOp)
        If iLen > 2 Then
            sOp = Mid(sOp, iLen - 1, 2)
        End If
        ' Hex(Not 6) is "FFFFFFF9", so the trim to the last two characters leaves "F9".
        sNotOp = Hex(Not valop)
        While Len(sNotOp) < 2
            sNotOp = "F" + sNotOp
        End While
        iLen = Len(sNotOp)
        If iLen > 2 Then
            sNotOp = Mid(sNotOp, iLen - 1, 2)
        End If
        ' For 100 this gives "640000009BFFFFFF6400000006F906F9".
        infotot = (infobool & sNotSaldo & infobool & sOp & sNotOp & sOp & sNotOp)
        s1.Text = (infotot)
        ' formatea la opcion en uno o dos digitos
        valop = 1 * 4 + 1
        sOp = Hex(valop)
        While Len(sOp) < 2
            sOp = "0" + sOp
        End While
        iLen = Len(sOp)
        If iLen > 2 Then
            sOp = Mid(sOp, iLen - 1, 2)
        End If
        sNotOp = Hex(Not valop)
        While Len(sNotOp) < 2
            sNotOp = "F" + sNotOp
        End While
        iLen = Len(sNotOp)
        If iLen > 2 Then
            sNotOp = Mid(sNotOp, iLen - 1, 2)
        End If
        infotot = (infobool & sNotSaldo & infobool & sOp & sNotOp & sOp & sNotOp)
        s2.Text = (infotot)
        GetInfoSaldo = infotot
    End Function
    Private Sub cmdStart_Click(sender As System.Object, e As System.EventArgs) Handles cmdStart.Click
        Dim Bucle As Integer


        ' Writing a block needs data; without it the stop flag is set and no loop runs.
        If chkWriteBlock.Checked = True And txtWriteBlock.Text = "" Then
            MsgBox("Establezca los datos antes")
            m_bFinBucle = True
        Else
            ' The tab index selects the loop mode: 1 block, 2 sector, 3 value.
            Bucle = tabAutoRun.SelectedIndex + 1

            If Bucle = 1 Then
                ' Only the selected page is kept while the loop runs, so the user cannot switch
                ' mode mid-run.
                tabAutoRun.Controls.Remove(pSector)
                tabAutoRun.Controls.Remove(pValue)
            ElseIf Bucle = 2 Then
                tabAutoRun.Controls.Remove(pBlock)
                tabAutoRun.Controls.Remove(pValue)
            ElseIf Bucle = 3 Then
                tabAutoRun.Controls.Remove(pBlock)
                tabAutoRun.Controls.Remove(pSector)
            End If

            ExeAutoLoop(Bucle)

            ' All pages are re-added in the fixed order block, sector, value, so index Bucle-1
            ' selects the same page again. With no page selected, Bucle is 0 and no page is
            ' removed.
            tabAutoRun.Controls.Clear()

            tabAutoRun.Controls.Add(pBlock)
            tabAutoRun.Controls.Add(pSector)
            tabAutoRun.Controls.Add(pValue)

            tabAutoRun.SelectedIndex = Bucle - 1
        End If
    End Sub

    Private Sub cmdStop_Click(sender As System.Object, e As System.EventArgs) Handles cmdStop.Click
        ' Sets the stop flag, clears the read, write, backup and balance options, resets the block
        ' and key selections to their first entries and stops Timer1.
        m_bFinBucle = True
        chkWriteBlock.Checked = False
        chkReadBlock01.Checked = False
        cSelRBlock01.SelectedIndex = 0
        cSelWBlock.SelectedIndex = 0
        chkBackup.Checked = False
        con_Saldo = False
        Timer1.Enabled = False
        cSelKeyNum01.SelectedIndex = 0

    End Sub
#End Region


End Class
