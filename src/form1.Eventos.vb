' Receives device data from a serial port, a TCP client and the BioNET and BioKSP components, and
' turns it into logged text and state fields on the form. Raw characters go one at a time through
' OnRxChar, which assembles STX-started frames and passes each complete one to RebTrama. RebTrama
' checks the length and CRC, splits out the opcode and arguments, and hands them to OnRxGeneric,
' which sets answer flags and result fields. The BioNET and BioKSP answer and error events store
' configuration results or sentinel codes and log through SetTextEvent_COM or SetTextEvent_KSP,
' which move the call to the UI thread first. SendTrama_EspResp sends a frame and then pumps
' messages until RebTrama clears m_bGetAnswer or m_iTimeOut reaches zero.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Web.Mail


Partial Friend Class form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Serial data is used only when m_iPortType is 1, so a port that is open but not selected
    ''' cannot inject characters into the frame parser.
    ''' </summary>
    Private Sub m_oSerialCom_DataReceived(ByVal sData As String) Handles m_oSerialCom.DataReceived
        If m_iPortType = 1 Then
            For i = 1 To Len(sData) 'Uso For porque puedo generar mas de un evento por vez, entonces siempre analizo un caracter por llamada
                OnRxChar(Mid(sData, i, 1))
            Next
        End If
    End Sub


    ''' <summary>
    ''' Same per-character feed as the serial handler, but active only when m_iPortType is 2.
    ''' </summary>
    Private Sub m_oTCPclient_DataReceived(ByVal sData As String) Handles m_oTCPclient.DataReceived
        If m_iPortType = 2 Then
            For i = 1 To Len(sData)
                OnRxChar(Mid(sData, i, 1))
            Next
        End If
    End Sub


    Private Sub m_oTCPclient_TCPClose() Handles m_oTCPclient.TCPClose
        SetTextEvent_COM("TCPClose")
    End Sub


    Private Sub m_oTCPclient_TCPError(ByVal Number As Integer, ByVal Description As String) Handles m_oTCPclient.TCPError
        SetTextEvent_COM("TCPError: " & Number & "-" & Description)
    End Sub


#Region "Eventos Recepcion BioNET port en sobremesa"

    Private Sub BioNET_AnsTestNodeLink() Handles BioNET.AnsTestNodeLink
        SetTextEvent_COM("AnsTestNodeLink")
    End Sub


    Private Sub BioNET_AnsHotReset() Handles BioNET.AnsHotReset
        SetTextEvent_COM("AnsHotReset")
    End Sub


    Private Sub BioNET_AnsActivateDigitalOutput() Handles BioNET.AnsActivateDigitalOutput
        SetTextEvent_COM("AnsActivateDigitalOutput")
    End Sub


    Private Sub BioNET_AnsActivateRelay() Handles BioNET.AnsActivateRelay
        SetTextEvent_COM("AnsActivateRelay")
    End Sub


    Private Sub BioNET_OnDigitalInput(ByVal DigInput As Byte) Handles BioNET.OnDigitalInput
        SetTextEvent_COM("OnDigitalInput: " & Hex2(DigInput))
    End Sub


    ''' <summary>
    ''' Accepts only incoming ("&gt;&gt;") data from the UART chosen in m_iNumUART. Unless the pass
    ''' mode is PAS_TRANSP, the data is wrapped in STX/ETX, which supplies the start character
    ''' OnRxChar needs to open a frame.
    ''' </summary>
    Private Sub BioNET_AnsInputUART(ByVal NumUART As Byte, ByVal Ins As String, ByVal Data As String) Handles BioNET.AnsInputUART

        If NumUART = m_iNumUART And Ins = ">>" Then
            If m_iTipPas <> PAS_TRANSP Then
                Data = STX & Data & ETX
            End If
            For i As Int16 = 1 To Len(Data)
                OnRxChar(Mid(Data, i, 1))
            Next
        End If
    End Sub


    ''' <summary>
    ''' Track data is always wrapped in STX/ETX, whatever the pass mode, before it is fed character
    ''' by character into the same frame parser.
    ''' </summary>
    Private Sub BioNET_OnTrack(ByVal Track As String) Handles BioNET.OnTrack
        Track = STX & Track & ETX
        For i As Int16 = 1 To Len(Track)
            OnRxChar(Mid(Track, i, 1))
        Next
    End Sub

    ''' <summary>
    ''' m_iTipHard defaults to 1 and becomes 2 when Code1 is 98, or 3 when it is 99. The version
    ''' text joins the codes with dots.
    ''' </summary>
    Private Sub BioNET_AnsGetFirmwareVersion(ByVal Code1 As Byte, ByVal Code2 As Byte) Handles BioNET.AnsGetFirmwareVersion

        m_iTipHard = 1
        If Code1 = 98 Then
            m_iTipHard = 2
        End If

        If Code1 = 99 Then
            m_iTipHard = 3
        End If

        m_sFWVersion = Hex2(Code1) & "." & Hex2(Code2)
        SetTextEvent_COM("AnsGetFirmwareVersion: " & m_sFWVersion)
    End Sub

    ''' <summary>
    ''' Same hardware-type rule as the two-code version, with a third code added to the dotted
    ''' version text.
    ''' </summary>
    Private Sub BioNET_AnsGetFirmwareVersion3(ByVal Code1 As Byte, ByVal Code2 As Byte, ByVal Code3 As Byte) Handles BioNET.AnsGetFirmwareVersion3

        m_iTipHard = 1
        If Code1 = 98 Then
            m_iTipHard = 2
        End If

        If Code1 = 99 Then
            m_iTipHard = 3
        End If

        m_sFWVersion = Hex2(Code1) & "." & Hex2(Code2) & "." & Hex2(Code3)
        SetTextEvent_COM("AnsGetFirmwareVersion3: " & m_sFWVersion)
    End Sub


    ''' <summary>
    ''' The echoed parameter is kept in m_iSetConfig for code that checks the answer. The error
    ''' handlers below overwrite it with a sentinel.
    ''' </summary>
    Private Sub BioNET_AnsSetConfig(ByVal Param As Byte) Handles BioNET.AnsSetConfig

        m_iSetConfig = Param
        SetTextEvent_COM("AnsSetConfig: P" & Hex2(Param))
    End Sub

    Private Sub BioNET_AnsSetConfigNet(ByVal Param As Byte) Handles BioNET.AnsSetConfigNet
        m_iSetConfigNet = Param
        SetTextEvent_COM("AnsSetConfigNet: P" & Hex2(Param))
    End Sub


    ''' <summary>
    ''' Both the parameter number and its value are stored, so a reader can check that the value
    ''' belongs to the parameter it asked for.
    ''' </summary>
    Private Sub BioNET_AnsGetConfig(ByVal Param As Byte, ByVal ValPar As Byte) Handles BioNET.AnsGetConfig

        m_iGetConfigVal = ValPar
        m_iGetConfigParam = Param
        SetTextEvent_COM("AnsGetConfig: P" & Hex2(Param) & "=" & Hex2(ValPar))

    End Sub


    ''' <summary>
    ''' Network configuration values arrive as a string and are stored as-is in m_sGetConfigNetVal.
    ''' </summary>
    Private Sub BioNET_AnsGetConfigNet(ByVal Param As Byte, ByVal ValPar As String) Handles BioNET.AnsGetConfigNet

        m_sGetConfigNetVal = ValPar
        m_iGetConfigNetParam = Param
        SetTextEvent_COM("AnsGetConfigNet: P" & Hex2(Param) & "=" & ValPar)

    End Sub


    ''' <summary>
    ''' Every configuration result field is set to &amp;HFF, so code reading them sees a timeout
    ''' marker instead of a parameter answer. ErrOpCode, FrameDelay and FrameError use &amp;HFC,
    ''' &amp;HFD and &amp;HFE in the same way.
    ''' </summary>
    Private Sub BioNET_NodeTimeOut() Handles BioNET.NodeTimeOut

        m_iSetCfgPar = &HFF
        m_iGetCfgPar = &HFF
        m_iGetCfgVal = &HFF
        m_iSetConfig = &HFF
        m_iSetConfigNet = &HFF
        m_iGetConfigParam = &HFF
        m_iGetConfigNetParam = &HFF
        SetTextEvent_COM("NodeTimeOut")
    End Sub


    Private Sub BioNET_ErrOpCode() Handles BioNET.ErrOpCode

        m_iSetCfgPar = &HFC
        m_iGetCfgPar = &HFC
        m_iGetCfgVal = &HFC
        m_iSetConfig = &HFC
        m_iSetConfigNet = &HFC
        m_iGetConfigParam = &HFC
        m_iGetConfigNetParam = &HFC
        SetTextEvent_COM("ErrOpCode")
    End Sub


    Private Sub BioNET_FrameDelay() Handles BioNET.FrameDelay

        m_iSetCfgPar = &HFD
        m_iGetCfgPar = &HFD
        m_iGetCfgVal = &HFD
        m_iSetConfig = &HFD
        m_iSetConfigNet = &HFD
        m_iGetConfigParam = &HFD
        m_iGetConfigNetParam = &HFD
        SetTextEvent_COM("FrameDelay")
    End Sub


    Private Sub BioNET_FrameError() Handles BioNET.FrameError

        m_iSetCfgPar = &HFE
        m_iGetCfgPar = &HFE
        m_iGetCfgVal = &HFE
        m_iSetConfig = &HFE
        m_iSetConfigNet = &HFE
        m_iGetConfigParam = &HFE
        m_iGetConfigNetParam = &HFE
        SetTextEvent_COM("FrameError")
    End Sub


    Private Sub BioNET_TCPClose() Handles BioNET.TCPClose

        SetTextEvent_COM("TCPClose")
    End Sub


    Private Sub BioNET_TCPError(ByVal Number As Integer, ByVal Description As String) Handles BioNET.TCPError

        SetTextEvent_COM("TCPError: " & Number & "-" & Description)
    End Sub

#End Region


#Region "Eventos Recepcion KSP BioKSP"

    ''' <summary>
    ''' Events can arrive on a non-UI thread. When listInfo needs marshalling, the method re-calls
    ''' itself through Invoke, which blocks until the UI thread has run it, and only then writes the
    ''' text.
    ''' </summary>
    Public Sub SetTextEvent_COM(ByVal sTextEvent As String)      'Version: 001
        If Me Is Nothing Then Exit Sub

        If Me.listInfo.InvokeRequired Then
            Dim d As New SetTextEvent_COMCallBack(AddressOf SetTextEvent_COM)
            Me.Invoke(d, New Object() {sTextEvent})
        Else
            SetTextEvent(sTextEvent)
        End If

    End Sub


    ''' <summary>
    ''' Port type 15 takes the address from the SVR text boxes and any other type from the KSP
    ''' boxes. Val turns non-numeric or empty text into 0, and Mod 256 wraps larger values, so "300"
    ''' gives 44.
    ''' </summary>
    Public Sub GetAddress(ByRef uiAppId As Byte, ByRef uiNodeId As Byte)

        If (m_iPortType = 15) Then
            uiAppId = Val(txtSVRAppId.Text) Mod 256
            uiNodeId = Val(txtSVRNodeId.Text) Mod 256
        Else
            uiAppId = Val(txtKSPAppId.Text) Mod 256
            uiNodeId = Val(txtKSPNodeId.Text) Mod 256
        End If
    End Sub


    ''' <summary>
    ''' In direct mode, forced by bDirect or by chkDirectMode, the AppId is offset by &amp;H40 times
    ''' (m_iNumUART + 1). With AppId 1 and m_iNumUART 0 this gives 65, and with m_iNumUART 1 it
    ''' gives 129.
    ''' </summary>
    Public Sub GetAddressReader(ByRef uiAppId As Byte, ByRef uiNodeId As Byte, Optional ByRef bDirect As Boolean = False)

        GetAddress(uiAppId, uiNodeId)
        If (chkDirectMode.Checked Or bDirect) Then
            uiAppId = uiAppId + (&H40 * (m_iNumUART + 1))
        End If

    End Sub


    ''' <summary>
    ''' A BioKSP answer frame is accepted only when it is addressed to the reader, at either its
    ''' normal or its direct-mode address. It is then rebuilt as a hex frame and sent through
    ''' RebTrama, the same path serial frames take.
    ''' </summary>
    Private Sub BioKSP_AnsSendTrama(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal OP As Byte, ByVal NA As Integer, ByVal Arg() As Byte, ByVal iNumETB As Integer) Handles BioKSP.AnsSendTrama

        Dim sTrama As String
        Dim iCont As Byte
        Dim uiAppIdRD As Byte  'Application Id del Lector
        Dim uiNodeIdRD As Byte 'Node Id del Lector
        Dim uiAppIdDir As Byte
        Dim uiNodeIdDir As Byte

        ' The first call follows the checkbox and the second always applies the direct-mode
        ' offset, so both addresses are recognised whatever the checkbox state.
        GetAddressReader(uiAppIdRD, uiNodeIdRD)
        GetAddressReader(uiAppIdDir, uiNodeIdDir, True)
        If ((uiAppId = uiAppIdRD And uiNodeId = uiNodeIdRD) Or (uiAppId = uiAppIdDir And uiNodeId = uiNodeIdDir)) Then
            sTrama = Hex2(OP) & Hex2(NA)
            For iCont = 1 To NA
                sTrama = sTrama & Hex2(Arg(iCont - 1))
            Next
            ' The CRC is calculated over the OP, NA and argument hex text only. With OP &H80 and
            ' NA 0 the body is "8000", and the frame becomes "02" + "8000" + CRC + "03".
            sTrama = "02" & sTrama & CalcCRC(sTrama) & "03"

            RebTrama(StrHex2StrByte(sTrama))
        End If

    End Sub


    ''' <summary>
    ''' The connecting node is matched against the plain Biomax address and the reader address, and
    ''' the matching set-up flags are raised.
    ''' </summary>
    Private Sub BioKSP_NodeConnected(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal uiCode1 As Byte, ByVal uiCode2 As Byte) Handles BioKSP.NodeConnected

        Dim uiAppIdBM As Byte  'Application Id del Biomax
        Dim uiNodeIdBM As Byte  'Node Id del Biomax
        Dim uiAppIdRD As Byte  'Application Id del Lector
        Dim uiNodeIdRD As Byte  'Node Id del Lector

        GetAddress(uiAppIdBM, uiNodeIdBM)
        GetAddressReader(uiAppIdRD, uiNodeIdRD)

        ' With direct mode off both addresses are equal, so a single connection marks both the
        ' Biomax and the reader as set up.
        If (uiAppId = uiAppIdBM And uiNodeId = uiNodeIdBM And uiAppId = uiAppIdRD And uiNodeId = uiNodeIdRD) Then
            m_bSetUpBM = True
            m_bSetUpRD = True
            SetTextEvent_KSP(uiAppId, uiNodeId, "NodeConnected")
        Else
            If (uiAppId = uiAppIdBM And uiNodeId = uiNodeIdBM) Then
                m_bSetUpBM = True
                SetTextEvent_KSP(uiAppId, uiNodeId, "NodeConnected (Biomax2)")
            Else
                If (uiAppId = uiAppIdRD And uiNodeId = uiNodeIdRD) Then
                    m_bSetUpRD = True
                    SetTextEvent_KSP(uiAppId, uiNodeId, "NodeConnected (Reader)")
                End If
            End If
        End If

    End Sub


    Private Sub BioKSP_AnsTestNodeLink(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) Handles BioKSP.AnsTestNodeLink

        SetTextEvent_KSP(uiAppId, uiNodeId, "AnsTestNodeLink")

    End Sub


    Private Sub BioKSP_AnsHotReset(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) Handles BioKSP.AnsHotReset

        SetTextEvent_KSP(uiAppId, uiNodeId, "AnsHotReset ")


    End Sub


    Private Sub BioKSP_AnsActivateDigitalOutput(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) Handles BioKSP.AnsActivateDigitalOutput

        SetTextEvent_KSP(uiAppId, uiNodeId, "AnsActivateDigitalOutput")
    End Sub


    Private Sub BioKSP_AnsActivateRelay(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) Handles BioKSP.AnsActivateRelay

        SetTextEvent_KSP(uiAppId, uiNodeId, "AnsActivateRelay")
    End Sub


    Private Sub BioKSP_OnDigitalInput(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal DigInput As Byte) Handles BioKSP.OnDigitalInput

        SetTextEvent_KSP(uiAppId, uiNodeId, "OnDigitalInput: " & Hex2(DigInput))
    End Sub


    ''' <summary>
    ''' Same filtering and STX/ETX wrapping as the BioNET handler. The node address is not checked
    ''' here.
    ''' </summary>
    Private Sub BioKSP_AnsInputUART(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal NumUART As Byte, ByVal Ins As String, ByVal Data As String) Handles BioKSP.AnsInputUART

        If NumUART = m_iNumUART And Ins = ">>" Then
            If m_iTipPas <> PAS_TRANSP Then
                Data = STX & Data & ETX
            End If
            For i As Int16 = 1 To Len(Data)
                OnRxChar(Mid(Data, i, 1))
            Next
        End If

    End Sub


    Private Sub BioKSP_OnTrack(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Track As String) Handles BioKSP.OnTrack

        Track = STX & Track & ETX
        For i As Int16 = 1 To Len(Track)
            OnRxChar(Mid(Track, i, 1))
        Next

    End Sub


    Private Sub BioKSP_AnsGetFirmwareVersion(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Code1 As Byte, ByVal Code2 As Byte) Handles BioKSP.AnsGetFirmwareVersion

        m_iTipHard = 1
        If Code1 = 98 Then
            m_iTipHard = 2
        End If

        If Code1 = 99 Then
            m_iTipHard = 3
        End If

        ' The KSP path separates the version codes with "/", whereas the BioNET handlers use ".".
        m_sFWVersion = Hex2(Code1) & "/" & Hex2(Code2)

        SetTextEvent_KSP(uiAppId, uiNodeId, "AnsGetFirmwareVersion3: " & m_sFWVersion)
    End Sub

    Private Sub BioKSP_AnsGetFirmwareVersion3(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Code1 As Byte, ByVal Code2 As Byte, ByVal Code3 As Byte) Handles BioKSP.AnsGetFirmwareVersion3

        m_iTipHard = 1
        If Code1 = 98 Then
            m_iTipHard = 2
        End If

        If Code1 = 99 Then
            m_iTipHard = 3
        End If

        m_sFWVersion = Hex2(Code1) & "/" & Hex2(Code2) & "/" & Hex2(Code3)

        SetTextEvent_KSP(uiAppId, uiNodeId, "AnsGetFirmwareVersion3: " & m_sFWVersion)
    End Sub


    ''' <summary>
    ''' Logging happens before the fields are stored. Because Invoke is synchronous, the fields
    ''' update only after the UI has written the line.
    ''' </summary>
    Private Sub BioKSP_AnsGetConfig(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Param As Byte, ByVal ValPar As Byte) Handles BioKSP.AnsGetConfig

        SetTextEvent_KSP(uiAppId, uiNodeId, "AnsGetConfig: P" & Hex2(Param) & "=" & Hex2(ValPar))
        m_iGetConfigVal = ValPar
        m_iGetConfigParam = Param

    End Sub


    Private Sub BioKSP_AnsGetConfigNet(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Param As Byte, ByVal ValPar As String) Handles BioKSP.AnsGetConfigNet

        SetTextEvent_KSP(uiAppId, uiNodeId, "AnsGetConfigNet: P" & Hex2(Param) & "=" & ValPar)
        m_sGetConfigNetVal = ValPar
        m_iGetConfigNetParam = Param

    End Sub


    Private Sub BioKSP_AnsSetConfig(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Param As Byte) Handles BioKSP.AnsSetConfig

        SetTextEvent_KSP(uiAppId, uiNodeId, "AnsSetConfig: P" & Hex2(Param))
        m_iSetConfig = Param

    End Sub


    Private Sub BioKSP_AnsSetConfigNet(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Param As Byte) Handles BioKSP.AnsSetConfigNet

        SetTextEvent_KSP(uiAppId, uiNodeId, "AnsSetConfigNet: P" & Hex2(Param))
        m_iSetConfigNet = Param

    End Sub


    ''' <summary>
    ''' Same &amp;HFF timeout sentinel on all configuration fields as the BioNET handler, set here
    ''' after logging.
    ''' </summary>
    Private Sub BioKSP_NodeTimeOut(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) Handles BioKSP.NodeTimeOut

        SetTextEvent_KSP(uiAppId, uiNodeId, "NodeTimeOut")
        m_iSetCfgPar = &HFF
        m_iGetCfgPar = &HFF
        m_iGetCfgVal = &HFF
        m_iSetConfig = &HFF
        m_iSetConfigNet = &HFF
        m_iGetConfigParam = &HFF
        m_iGetConfigNetParam = &HFF
    End Sub


    Private Sub BioKSP_FrameDelay(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) Handles BioKSP.FrameDelay

        SetTextEvent_KSP(uiAppId, uiNodeId, "FrameDelay")
        m_iSetCfgPar = &HFD
        m_iGetCfgPar = &HFD
        m_iGetCfgVal = &HFD
        m_iSetConfig = &HFD
        m_iSetConfigNet = &HFD
        m_iGetConfigParam = &HFD
        m_iGetConfigNetParam = &HFD
    End Sub


    Private Sub BioKSP_FrameError(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) Handles BioKSP.FrameError

        SetTextEvent_KSP(uiAppId, uiNodeId, "FrameError")
        m_iSetCfgPar = &HFE
        m_iGetCfgPar = &HFE
        m_iGetCfgVal = &HFE
        m_iSetConfig = &HFE
        m_iSetConfigNet = &HFE
        m_iGetConfigParam = &HFE
        m_iGetConfigNetParam = &HFE
    End Sub


    Private Sub BioKSP_ErrOpCode(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) Handles BioKSP.ErrOpCode

        SetTextEvent_KSP(uiAppId, uiNodeId, "ErrOpCode")
        m_iSetCfgPar = &HFC
        m_iGetCfgPar = &HFC
        m_iGetCfgVal = &HFC
        m_iSetConfig = &HFC
        m_iSetConfigNet = &HFC
        m_iGetConfigParam = &HFC
        m_iGetConfigNetParam = &HFC
    End Sub

    ''' <summary>
    ''' Marshals to the UI thread like SetTextEvent_COM, then prefixes the text with the node's
    ''' AppId and NodeId.
    ''' </summary>
    Public Sub SetTextEvent_KSP(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal sTextEvent As String)
        If Me Is Nothing Then Exit Sub

        If Me.listInfo.InvokeRequired Then
            Dim d As New SetTextEvent_KSPCallBack(AddressOf SetTextEvent_KSP)
            Me.Invoke(d, New Object() {uiAppId, uiNodeId, sTextEvent})
        Else
            Me.SetTextEvent("AppId: " & uiAppId & " NodeId: " & uiNodeId & ">>>" & sTextEvent)
        End If

    End Sub

    ''' <summary>
    ''' Event lines carry the "BM&gt;&gt;&gt; " prefix. EnableButtons runs after each line so the
    ''' controls reflect the latest answer.
    ''' </summary>
    Public Sub SetTextEvent(ByRef sTextEvent As String)
        Me.AddInfoLine("BM>>> " & sTextEvent)
        EnableButtons()

    End Sub


    Public Sub SetTextStatusCOM(ByRef sTextStatus As String)
        SetTextStatus(sTextStatus)

    End Sub


    Public Sub SetTextStatusKSP(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByRef sTextStatus As String)
        Me.SetTextStatus("AppId: " & uiAppId & "NodeId: " & uiNodeId & "---" & sTextStatus)
    End Sub

#End Region


#Region "Rutinas Comunes Acceso COM/KSP"
    ''' <summary>
    ''' Status lines carry "BM--- " so they can be told apart from the "BM&gt;&gt;&gt; " event
    ''' lines.
    ''' </summary>
    Public Sub SetTextStatus(ByRef sTextStatus As String)  'Version: 001
        Me.AddInfoLine("BM--- " & sTextStatus)
        EnableButtons()

    End Sub
#End Region


#Region "Comandos simplificados KSP sin parametros extra (Receiver)"

    ''' <summary>
    ''' A frame is STX, OP, NA, NA argument bytes, CRC and ETX. m_ucKP2_Timeout is nonzero while a
    ''' frame is open, and m_iDataLen stays at 4 until the length byte has arrived.
    ''' </summary>
    Private Sub OnRxChar(ByRef sData As String)
        ' STX opens a frame only when none is in progress. An STX byte inside a frame is kept as
        ' ordinary data.
        If (sData = STX And m_ucKP2_Timeout = 0) Then
            m_sDataCom = sData
            m_iDataLen = 4
            m_ucKP2_Timeout = 5
        Else
            m_sDataCom = m_sDataCom & sData
        End If

        If (m_ucKP2_Timeout <> 0) Then
            If (Len(m_sDataCom) = 3) Then
                ' The third character is the NA byte. With NA = 2 the frame must be 7 characters
                ' long (m_iDataLen 5, plus 2), which is STX, OP, NA, two arguments, CRC and ETX.
                m_iDataLen = Asc(sData) + 3
            End If
            If (Len(m_sDataCom) >= (m_iDataLen + 2)) Then
                ' The buffer and the open-frame marker are reset only after RebTrama returns,
                ' ready for the next STX.
                RebTrama(m_sDataCom)
                m_sDataCom = ""
                m_ucKP2_Timeout = 0
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns 0 when the frame is handled, 1 when it is shorter than 10 hex characters (5 bytes),
    ''' 2 on a CRC or length mismatch, and otherwise OnRxGeneric's code, which is 4 for an unknown
    ''' opcode. sData is ByRef and is replaced by its hex text.
    ''' </summary>
    Private Function RebTrama(ByRef sData As String) As Byte
        Dim Arg() As Byte
        Dim i As Int16
        Dim OpC As Byte              'OpC = Operation Code
        Dim NA As Byte               'NA = Number of Arguments
        Dim ucRet As Byte
        Dim sCRC As String
        Dim sTextRx As String

        ucRet = 0
        sData = StrByte2StrHex(sData)
        '-------------------- Chequeo CheckSum -----------------------------
        If Len(sData) < 10 Then
            ucRet = 1
            Return ucRet
        End If
        ' The CRC covers everything between the leading "02" and the CRC itself. It is compared
        ' with the two hex characters just before the trailing "03".
        sCRC = CalcCRC(Mid(sData, 3, Len(sData) - 6))
        If sCRC <> Mid(sData, Len(sData) - 3, 2) Then
            ucRet = 2
            Return ucRet
        End If
        '------------------- Chequeo longitud de trama ---------------------
        NA = Val("&H" & Mid(sData, 5, 2))                'Obtengo LEN
        ' The hex length must be exactly 10 plus 2 per argument, so NA = 3 requires 16 hex
        ' characters.
        If (NA * 2) <> (Len(sData) - 10) Then
            ucRet = 2
            Return ucRet
        End If
        '-------------------- Analizo los datos recibidos ------------------
        sTextRx = GetTextCmd(sData)
        If sTextRx <> "" Then
            Me.AddInfoLine(">>> " & sTextRx)
        End If

        OpC = Val("&H" & Mid(sData, 3, 2))               'Agarro el OP code
        ' Arguments are kept at indexes 1 to NA, and Arg(0) is left unused. Argument i starts at
        ' hex position 5 + 2i, so the first one follows the NA field at position 7.
        ReDim Arg(0 To NA)
        For i = 1 To NA                                  'Agarro el resto de la trama
            Arg(i) = Val("&H" & Mid(sData, 5 + (i * 2), 2))
        Next
        ucRet = OnRxGeneric(OpC, NA, Arg)                'Mando los datos recortados

        ' m_bGetAnswer is raised by SendTrama_EspResp. The OP, NA and argument hex text is saved
        ' for it, and clearing the flag ends its wait loop.
        If m_bGetAnswer = True Then
            m_sGetAnswer = Mid(sData, 3, Len(sData) - 6)
            m_bGetAnswer = False
        End If
        Return (ucRet)

    End Function

    ''' <summary>
    ''' Maps each answer opcode to the m_bAns* flags and argument fields read by the command code.
    ''' It returns 0 for a known opcode and 4 otherwise, and opcodes outside this list leave all
    ''' state unchanged.
    ''' </summary>
    Private Function OnRxGeneric(ByRef OpC As Byte, ByRef NA As Byte, ByRef Arg() As Byte) As Byte
        Dim ucRet As Byte
        Dim i As Byte
        ucRet = 0
        Select Case OpC
            Case &H80
                m_bAnsTestLink = True
            Case &H81
                m_bAnsStartUp = True
            Case &H82
                m_bAnsGetFWVer = True
            Case &H8F
                m_iSetCfgPar = &HFE
                m_iGetCfgPar = &HFE
            ' The configuration read answer carries the parameter in Arg(1) and its value in
            ' Arg(2).
            Case &HBA
                '2017 VERSION BIOKSP
                m_iGetCfgPar = Arg(1)
                m_iGetCfgVal = Arg(2)
            Case &HBB
                '2017 VERSION BIOKSP
                m_iSetCfgPar = Arg(1)
            Case &HBC
                m_bAnsActLed = True
            ' NA sets the cascade level byCL: 2 gives 0; 5 and 7 give 1; 8 and 10 give 2; 11 and
            ' 13 give 3. The odd counts 7, 10 and 13 also carry ATQA, and m_bAnsGetATQA is cleared
            ' first so it stays set only for those.
            Case &H90             'NFCInitialize
                m_bAnsGetATQA = False
                Select Case NA
                    Case 2 'MIS
                        byCL = 0
                        m_bAnsGetUID = True
                        For i = 1 To 2
                            arrUID(i) = Arg(i)
                        Next
                    Case 5 'VIS
                        byCL = 1
                        m_bAnsGetUID = True
                        For i = 1 To 5
                            arrUID(i) = Arg(i)
                        Next
                    ' In the ATQA forms, Arg(2) and Arg(3) hold ATQA, Arg(1) minus &HA0 gives the
                    ' first UID byte, and the rest of the UID starts at Arg(4). With Arg(1) =
                    ' &HA5, arrUID(1) becomes 5.
                    Case 7 'ATQA VIS
                        byCL = 1
                        m_bAnsGetATQA = True
                        arrATQA(1) = Arg(2)
                        arrATQA(2) = Arg(3)
                        'UID
                        m_bAnsGetUID = True
                        arrUID(1) = CByte(Arg(1) - &HA0S)
                        For i = 2 To 5
                            arrUID(i) = Arg(i + 2)
                        Next
                    Case 8  'EMER
                        byCL = 2
                        m_bAnsGetUID = True
                        For i = 1 To 8
                            arrUID(i) = Arg(i)
                        Next
                    Case 10  'ATQA EMER
                        byCL = 2
                        m_bAnsGetATQA = True
                        arrATQA(1) = Arg(2)
                        arrATQA(2) = Arg(3)
                        'UID
                        m_bAnsGetUID = True
                        arrUID(1) = CByte(Arg(1) - &HA0S)
                        For i = 2 To 8
                            arrUID(i) = Arg(i + 2)
                        Next
                    Case 11  'ULTIMO
                        byCL = 3  'ultimo cascade level
                        m_bAnsGetUID = True
                        For i = 1 To 11
                            arrUID(i) = Arg(i)
                        Next
                    Case 13 'ATQA ULTIMO
                        byCL = 3
                        m_bAnsGetATQA = True
                        arrATQA(1) = Arg(2)
                        arrATQA(2) = Arg(3)
                        'UID
                        m_bAnsGetUID = True
                        arrUID(1) = CByte(Arg(1) - &HA0S)
                        For i = 2 To 11
                            arrUID(i) = Arg(i + 2)
                        Next
                    ' Any other argument count leaves arrUID and byCL unchanged and is only
                    ' logged.
                    Case Else
                        Me.AddInfoLine(">>> AnsGetUID: Corrupt UID")
                End Select
            Case &H91
                If NA = 1 Then
                    m_iAnsSelectArg = Arg(1)
                    m_bAnsSelect = True
                End If
            Case &H92
                If NA = 1 Then
                    m_iAnsHaltArg = Arg(1)
                    m_bAnsHalt = True
                End If
            Case &HA0
                If NA = 1 Then
                    m_iAnsWriteKeyArg = Arg(1)
                    m_bAnsWriteKey = True
                End If
            Case &HA1
                If NA = 1 Then
                    m_iAnsLoginArg = Arg(1)
                    m_bAnsLogin = True
                End If
            ' The block is copied only when NA is exactly 16, but m_bAnsRead is raised either way.
            ' m_iAnsReadArg keeps NA so a short status answer can be told apart from a full block.
            Case &HA2
                If NA = 16 Then
                    For i = 1 To 16
                        arrBlock(i) = Arg(i)
                    Next
                End If
                m_iAnsReadArg = NA
                m_bAnsRead = True
            Case &HA3
                If NA = 1 Then
                    m_iAnsWriteArg = Arg(1)
                    m_bAnsWrite = True
                End If
            Case &HA4
                If NA = 1 Then
                    m_iAnsIncrementArg = Arg(1)
                    m_bAnsIncrement = True
                End If
            Case &HA5
                If NA = 1 Then
                    m_iAnsDecrementArg = Arg(1)
                    m_bAnsDecrement = True
                End If
            Case &HA6
                If NA = 1 Then
                    m_iAnsBackUpArg = Arg(1)
                    m_bAnsBackUp = True
                End If
            Case &HA8
                If NA = 1 Then
                    m_iAnsWriteReadArg = Arg(1)
                    m_bAnsWriteRead = True
                End If
            Case &HA9
                If NA = 1 Then
                    m_iAnsBackUpReadArg = Arg(1)
                    m_bAnsBackUpRead = True
                End If
            Case &HAA
                If NA = 1 Then
                    m_iAnsRestoreArg = Arg(1)
                    m_bAnsRestore = True
                End If
            ' Same rule as &HA2, but a full block here is 48 bytes.
            Case &HDA
                If NA = 48 Then  'BioTGA
                    For i = 1 To 48
                        arrBlock(i) = Arg(i)
                    Next
                End If
                m_iAnsReadArg = NA
                m_bAnsRead = True
            Case &HDB
                If NA = 1 Then  'BioTGA
                    m_iAnsWriteArg = Arg(1)
                    m_bAnsWrite = True
                End If
            ' A frame-error answer marks the configuration fields with &HFE, matching the
            ' FrameError events, and raises m_bFrameErr.
            Case &HFE
                m_iSetCfgPar = &HFE
                m_iGetCfgPar = &HFE
                m_bFrameErr = True

            Case Else
                ucRet = 4
        End Select
        Return (ucRet)
    End Function

    '---------------Funcion para llamar las que tienen respuesta
    Public Function SendTrama_EspResp(ByVal sTrama As String) As String
        ' Returns the answer's OP, NA and argument hex text, or an empty string when sending fails
        ' or no answer arrives in time.
        Dim sResp As String
        Dim iRet As Int16

        sResp = ""
        ' The wait starts only when SendTrama returns 0.
        iRet = SendTrama(sTrama)
        If iRet = 0 Then
            m_bGetAnswer = True
            m_iTimeOut = 20
            ' DoEvents lets the UI and the receive events run, so RebTrama can clear m_bGetAnswer
            ' while this loop is spinning.
            While (m_bGetAnswer = True And m_iTimeOut > 0)
                Application.DoEvents()
            End While
            If m_bGetAnswer = False Then
                sResp = m_sGetAnswer
            End If
            ' The flag is cleared even after a timeout, so a late answer is not stored into
            ' m_sGetAnswer.
            m_bGetAnswer = False
        End If
        Return sResp
    End Function
#End Region

End Class
