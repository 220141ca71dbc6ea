' Stand-in for KNet.dll, the reader maker's communications library, which can't be had here.
' Only the members the program calls. SerialCom and TCPClient do the real line work; BioNet and
' BioKSP play a BioMax2 unit (a device): each command answers as a unit on the line would, and
' the reader frames handed to them go on to the reader over TCP port 1001 or the serial line.
' One character is one byte, as the program builds frames with Chr and reads them with Asc.
Imports System.IO
Imports System.Net.Sockets
Imports System.Threading

Namespace KNet

    ''' <summary>
    ''' What every object of the library has: its version, and its events raised on the thread that
    ''' created it (the form's), as a line's answers come in on other threads.
    ''' </summary>
    Public MustInherit Class KNetObject
        Protected ReadOnly m_oCtx As SynchronizationContext = SynchronizationContext.Current

        Public ReadOnly Property GetVersion As String
            Get
                Return "VER1.0.0"
            End Get
        End Property

        Protected Sub Post(ByVal oAct As Action)
            If m_oCtx Is Nothing Then oAct() Else m_oCtx.Post(Sub(o) oAct(), Nothing)
        End Sub
    End Class

    ''' <summary>A byte stream read on its own thread.</summary>
    Public MustInherit Class StreamLine
        Inherits KNetObject
        Public Event DataReceived(ByVal sData As String)
        Protected m_oStream As Stream

        Protected Sub StartReading(ByVal oStream As Stream)
            m_oStream = oStream
            Dim t As New Thread(Sub() ReadLoop(oStream)) With {.IsBackground = True}
            t.Start()
        End Sub

        Private Sub ReadLoop(ByVal oStream As Stream)
            Dim b(1023) As Byte, n As Integer, s As String
            Do While oStream Is m_oStream
                Try
                    n = oStream.Read(b, 0, b.Length)
                Catch ex As Exception
                    If oStream Is m_oStream Then OnFailure(ex)
                    Exit Do
                End Try
                If n > 0 Then
                    s = ""
                    For i = 0 To n - 1 : s &= Chr(b(i)) : Next
                    Dim sData As String = s
                    Post(Sub() RaiseEvent DataReceived(sData))
                ElseIf OnEndOfStream() Then
                    Exit Do
                End If
            Loop
        End Sub

        ''' <summary>A read gave nothing: True ends the line.</summary>
        Protected MustOverride Function OnEndOfStream() As Boolean
        Protected Overridable Sub OnFailure(ByVal ex As Exception)
        End Sub

        Public Function SendData(ByVal sData As String) As Integer
            If m_oStream Is Nothing Then Return 1
            Dim b(Len(sData) - 1) As Byte
            For i = 0 To Len(sData) - 1 : b(i) = Asc(sData(i)) : Next
            m_oStream.Write(b, 0, b.Length)
            m_oStream.Flush()
            Return 0
        End Function

        Public Function Disconnect() As Integer
            Dim o As Stream = m_oStream
            m_oStream = Nothing
            If o IsNot Nothing Then o.Close()
            Return 0
        End Function
    End Class

    ''' <summary>
    ''' Serial line: COM(n) is the device, or a link to it, in the working folder.
    ''' </summary>
    Public Class SerialCom
        Inherits StreamLine

        ''' <summary>sSettings: "port,baud,parity,bits,stop", as "3,9600,n,8,1".</summary>
        Public Function Connect(ByVal sSettings As String) As Integer
            Dim p() As String = sSettings.Split(","c)
            Dim sDev As String = "COM" & p(0)
            If m_oStream IsNot Nothing OrElse Not File.Exists(sDev) Then Return 1
            Dim sParity As String = If(LCase(p(2)) = "n", "-parenb", If(LCase(p(2)) = "o", "parenb parodd", "parenb -parodd"))
            ' min 0 time 1: a read gives up after a tenth of a second, so Disconnect ends the reader.
            Dim oStty As Process = Process.Start(New ProcessStartInfo("stty", "-F " & sDev & " " & p(1) & " cs" & p(3) & " " & sParity & If(p(4) = "2", " cstopb", " -cstopb") & " raw -echo min 0 time 1") With {.UseShellExecute = False})
            oStty.WaitForExit()
            If oStty.ExitCode <> 0 Then Return 2
            Try
                StartReading(New FileStream(sDev, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1))
            Catch
                Return 3
            End Try
            Return 0
        End Function

        Protected Overrides Function OnEndOfStream() As Boolean
            Return False
        End Function
    End Class

    Public Class TCPClient
        Inherits StreamLine
        Public Event TCPClose()
        Public Event TCPError(ByVal Number As Integer, ByVal Description As String)

        Public Function Connect(ByVal sAddress As String, ByVal iPort As Integer, ByVal iTimeOut As Integer) As Integer
            If m_oStream IsNot Nothing Then Return 1
            Try
                Dim oCli As New System.Net.Sockets.TcpClient()
                oCli.Connect(sAddress, iPort)
                StartReading(oCli.GetStream())
            Catch ex As SocketException
                Return 2
            End Try
            Return 0
        End Function

        Protected Overrides Function OnEndOfStream() As Boolean
            m_oStream = Nothing
            Post(Sub() RaiseEvent TCPClose())
            Return True
        End Function

        Protected Overrides Sub OnFailure(ByVal ex As Exception)
            m_oStream = Nothing
            Post(Sub() RaiseEvent TCPError(1, ex.Message))
        End Sub
    End Class

    ''' <summary>
    ''' The unit's link to the reader: cuts what arrives into frames (STX, opcode, count, arguments,
    ''' checksum, ETX) and hands each on.
    ''' </summary>
    Public MustInherit Class BioMax2Unit
        Inherits KNetObject
        Private WithEvents m_oSerial As SerialCom
        Private WithEvents m_oTCP As TCPClient
        Private m_sRx As String = ""

        Protected Function OpenSerial(ByVal sSettings As String) As Integer
            m_oSerial = New SerialCom
            Return m_oSerial.Connect(sSettings)
        End Function

        Protected Function OpenTCP(ByVal sAddress As String) As Integer
            m_oTCP = New TCPClient
            Return m_oTCP.Connect(sAddress, 1001, 0)
        End Function

        Public Function ClosePort() As Integer
            If m_oSerial IsNot Nothing Then m_oSerial.Disconnect()
            If m_oTCP IsNot Nothing Then m_oTCP.Disconnect()
            m_oSerial = Nothing
            m_oTCP = Nothing
            Return 0
        End Function

        ''' <summary>Sends a frame to the reader, adding STX and ETX where it lacks them.</summary>
        Protected Function ToReader(ByVal sFrame As String) As Integer
            If Left(sFrame, 1) <> Chr(2) Then sFrame = Chr(2) & sFrame & Chr(3)
            If m_oTCP IsNot Nothing Then Return m_oTCP.SendData(sFrame)
            If m_oSerial IsNot Nothing Then Return m_oSerial.SendData(sFrame)
            Return 1
        End Function

        Private Sub OnData(ByVal sData As String) Handles m_oSerial.DataReceived, m_oTCP.DataReceived
            m_sRx &= sData
            Do
                Dim iStx As Integer = InStr(m_sRx, Chr(2))
                If iStx = 0 Then m_sRx = "" : Exit Do
                m_sRx = Mid(m_sRx, iStx)
                If Len(m_sRx) < 3 OrElse Len(m_sRx) < Asc(m_sRx(2)) + 5 Then Exit Do
                Dim iLen As Integer = Asc(m_sRx(2)) + 5
                FromReader(Mid(m_sRx, 2, iLen - 2))
                m_sRx = Mid(m_sRx, iLen + 1)
            Loop
        End Sub

        ''' <summary>A reader frame without STX and ETX: opcode, count, arguments, checksum.</summary>
        Protected MustOverride Sub FromReader(ByVal sFrame As String)
    End Class

    ''' <summary>A BioMax2 unit on a serial, TCP or UDP port.</summary>
    Public Class BioNet
        Inherits BioMax2Unit
        Public Event AnsTestNodeLink()
        Public Event AnsHotReset()
        Public Event AnsActivateDigitalOutput()
        Public Event AnsActivateRelay()
        Public Event OnDigitalInput(ByVal DigInput As Byte)
        Public Event AnsInputUART(ByVal NumUART As Byte, ByVal Ins As String, ByVal Data As String)
        Public Event OnTrack(ByVal Track As String)
        Public Event AnsGetFirmwareVersion(ByVal Code1 As Byte, ByVal Code2 As Byte)
        Public Event AnsGetFirmwareVersion3(ByVal Code1 As Byte, ByVal Code2 As Byte, ByVal Code3 As Byte)
        Public Event AnsSetConfig(ByVal Param As Byte)
        Public Event AnsSetConfigNet(ByVal Param As Byte)
        Public Event AnsGetConfig(ByVal Param As Byte, ByVal ValPar As Byte)
        Public Event AnsGetConfigNet(ByVal Param As Byte, ByVal ValPar As String)
        Public Event NodeTimeOut()
        Public Event ErrOpCode()
        Public Event FrameDelay()
        Public Event FrameError()
        Public Event TCPClose()
        Public Event TCPError(ByVal Number As Integer, ByVal Description As String)
        Private m_iUART As Byte

        Public Function OpenPortCom(ByVal iCommPort As Byte, ByVal sSettings As String) As Integer
            Return OpenSerial(iCommPort & "," & sSettings)
        End Function

        Public Function OpenPortTCP(ByVal sAddress As String, ByVal iPort As Integer, ByVal iTimeOut As Integer) As Integer
            ' In this stub iPort and iTimeOut are ignored and the unit is always dialled on port
            ' 1001, while the library's BioNet connects on the port it is passed.
            Return OpenTCP(sAddress)
        End Function

        Public Function OpenPortUDP(ByVal sAddress As String, ByVal iRemotePort As Integer, ByVal iLocalPort As Integer) As Integer
            ' Here OpenPortUDP opens a TCP connection to port 1001 and ignores both ports given,
            ' while the library's BioNet reaches the unit over UDP.
            Return OpenTCP(sAddress)
        End Function

        Public Function SetUpBiomax2(ByVal iNode As Byte) As Integer
            Return 0
        End Function

        Public Function TestNodeLink() As Integer
            ' Each BioNet command here raises its answer event at once through Post and sends
            ' nothing on the line, while the library's BioNet sends the command to the unit and
            ' raises the event when the unit's answer arrives.
            Post(Sub() RaiseEvent AnsTestNodeLink())
            Return 0
        End Function

        Public Function HotReset() As Integer
            Post(Sub() RaiseEvent AnsHotReset())
            Return 0
        End Function

        Public Function GetFirmwareVersion() As Integer
            ' The version is fixed at 1.0 here, whatever unit is on the line, while the library's
            ' class reports the codes the unit sends back.
            Post(Sub() RaiseEvent AnsGetFirmwareVersion(1, 0))
            Return 0
        End Function

        Public Function GetFirmwareVersion3() As Integer
            Post(Sub() RaiseEvent AnsGetFirmwareVersion3(1, 0, 0))
            Return 0
        End Function

        Public Function ActivateDigitalOutput(ByVal iOutput As Byte, ByVal iTime As Byte) As Integer
            Post(Sub() RaiseEvent AnsActivateDigitalOutput())
            Return 0
        End Function

        Public Function ActivateRelay(ByVal iRelay As Byte, ByVal iTime As Byte) As Integer
            Post(Sub() RaiseEvent AnsActivateRelay())
            Return 0
        End Function

        Public Function TxDigitalInput() As Integer
            Post(Sub() RaiseEvent OnDigitalInput(0))
            Return 0
        End Function

        Public Function OutputUART(ByVal iNumUART As Byte, ByVal sIns As String, ByVal sData As String) As Integer
            m_iUART = iNumUART
            Return ToReader(sData)
        End Function

        Protected Overrides Sub FromReader(ByVal sFrame As String)
            RaiseEvent AnsInputUART(m_iUART, ">>", sFrame)
        End Sub
    End Class

    ''' <summary>BioMax2 units and readers reached by address over KSP.</summary>
    Public Class BioKSP
        Inherits BioMax2Unit
        Public Event NodeConnected(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal uiCode1 As Byte, ByVal uiCode2 As Byte)
        Public Event AnsTestNodeLink(ByVal uiAppId As Byte, ByVal uiNodeId As Byte)
        Public Event AnsHotReset(ByVal uiAppId As Byte, ByVal uiNodeId As Byte)
        Public Event AnsActivateDigitalOutput(ByVal uiAppId As Byte, ByVal uiNodeId As Byte)
        Public Event AnsActivateRelay(ByVal uiAppId As Byte, ByVal uiNodeId As Byte)
        Public Event OnDigitalInput(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal DigInput As Byte)
        Public Event AnsInputUART(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal NumUART As Byte, ByVal Ins As String, ByVal Data As String)
        Public Event OnTrack(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Track As String)
        Public Event AnsGetFirmwareVersion(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Code1 As Byte, ByVal Code2 As Byte)
        Public Event AnsGetFirmwareVersion3(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Code1 As Byte, ByVal Code2 As Byte, ByVal Code3 As Byte)
        Public Event AnsGetConfig(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Param As Byte, ByVal ValPar As Byte)
        Public Event AnsGetConfigNet(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Param As Byte, ByVal ValPar As String)
        Public Event AnsSetConfig(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Param As Byte)
        Public Event AnsSetConfigNet(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal Param As Byte)
        Public Event AnsSendTrama(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal OP As Byte, ByVal NA As Integer, ByVal Arg() As Byte, ByVal iNumETB As Integer)
        Public Event NodeTimeOut(ByVal uiAppId As Byte, ByVal uiNodeId As Byte)
        Public Event FrameDelay(ByVal uiAppId As Byte, ByVal uiNodeId As Byte)
        Public Event FrameError(ByVal uiAppId As Byte, ByVal uiNodeId As Byte)
        Public Event ErrOpCode(ByVal uiAppId As Byte, ByVal uiNodeId As Byte)
        ' Who the frame on its way to the reader came from, and whether its answer is decoded.
        Private m_iApp, m_iNode, m_iUART As Byte
        Private m_bDirect As Boolean

        Public Function OpenPortUDP(ByVal sAddress As String, ByVal iLocalPort As Integer) As Integer
            ' As in BioNet, this stub opens a TCP connection to port 1001 in place of UDP and
            ' ignores iLocalPort.
            Return OpenTCP(sAddress)
        End Function

        ''' <summary>Waits for units to call in; none does here, so no reader is reached.</summary>
        Public Function OpenServerTCP(ByVal iLocalPort As Integer) As Integer
            Return 0
        End Function

        Public Function CloseServerTCP() As Integer
            Return ClosePort()
        End Function

        Public Function SetUpBiomax2(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal iMode As Integer, ByVal sPass As String) As Integer
            Post(Sub() RaiseEvent NodeConnected(uiAppId, uiNodeId, 0, 0))
            Return 0
        End Function

        Public Function SetUpGeneric(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal iMode As Integer, ByVal sPass As String) As Integer
            Post(Sub() RaiseEvent NodeConnected(uiAppId, uiNodeId, 0, 0))
            Return 0
        End Function

        Public Function TestNodeLink(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) As Integer
            ' As with BioNet, BioKSP answers these commands here without line traffic, so any app
            ' and node address gets its answer event, while the library's class waits for the
            ' addressed unit to answer.
            Post(Sub() RaiseEvent AnsTestNodeLink(uiAppId, uiNodeId))
            Return 0
        End Function

        Public Function HotReset(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) As Integer
            Post(Sub() RaiseEvent AnsHotReset(uiAppId, uiNodeId))
            Return 0
        End Function

        Public Function GetFirmwareVersion(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) As Integer
            Post(Sub() RaiseEvent AnsGetFirmwareVersion(uiAppId, uiNodeId, 1, 0))
            Return 0
        End Function

        Public Function GetFirmwareVersion3(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) As Integer
            Post(Sub() RaiseEvent AnsGetFirmwareVersion3(uiAppId, uiNodeId, 1, 0, 0))
            Return 0
        End Function

        Public Function ActivateDigitalOutput(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal iOutput As Byte, ByVal iTime As Byte) As Integer
            Post(Sub() RaiseEvent AnsActivateDigitalOutput(uiAppId, uiNodeId))
            Return 0
        End Function

        Public Function ActivateRelay(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal iRelay As Byte, ByVal iTime As Byte) As Integer
            Post(Sub() RaiseEvent AnsActivateRelay(uiAppId, uiNodeId))
            Return 0
        End Function

        Public Function TxDigitalInput(ByVal uiAppId As Byte, ByVal uiNodeId As Byte) As Integer
            Post(Sub() RaiseEvent OnDigitalInput(uiAppId, uiNodeId, 0))
            Return 0
        End Function

        Public Function OutputUART(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal iNumUART As Byte, ByVal sIns As String, ByVal sData As String) As Integer
            m_iApp = uiAppId : m_iNode = uiNodeId : m_iUART = iNumUART : m_bDirect = False
            Return ToReader(sData)
        End Function

        ''' <summary>Arg(1) to Arg(NA) are the arguments; the checksum is added here.</summary>
        Public Function SendTrama(ByVal uiAppId As Byte, ByVal uiNodeId As Byte, ByVal OP As Byte, ByVal NA As Byte, ByVal Arg() As Byte, ByVal iNumETB As Integer) As Integer
            Dim sFrame As String = Chr(OP) & Chr(NA)
            Dim iSum As Integer = OP + NA
            For i = 1 To NA
                sFrame &= Chr(Arg(i))
                iSum += Arg(i)
            Next
            m_iApp = uiAppId : m_iNode = uiNodeId : m_bDirect = True
            Return ToReader(sFrame & Chr(iSum Mod 256))
        End Function

        Protected Overrides Sub FromReader(ByVal sFrame As String)
            If Not m_bDirect Then
                RaiseEvent AnsInputUART(m_iApp, m_iNode, m_iUART, ">>", sFrame)
                Exit Sub
            End If
            Dim NA As Integer = Asc(sFrame(1))
            Dim Arg(Math.Max(NA - 1, 0)) As Byte
            For i = 0 To NA - 1 : Arg(i) = Asc(sFrame(2 + i)) : Next
            RaiseEvent AnsSendTrama(m_iApp, m_iNode, Asc(sFrame(0)), NA, Arg, 0)
        End Sub
    End Class

End Namespace
