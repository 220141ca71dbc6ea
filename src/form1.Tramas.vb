Imports System.IO.Ports
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.Xml.XPath
Imports System.Management

Imports KNet

Partial Friend Class form1
    Inherits System.Windows.Forms.Form

#Region "Declaraciones generales"

#Region "Captura de respuestas (para versión 3.1)"

    'Almacena la respuesta al comando Increment.
    Dim m_bAnsIncrement As Boolean
    'Almacena el argumento de la respuesta al comando Increment.
    Dim m_iAnsIncrementArg As Byte
    'Almacena la respuesta al comando Decrement.
    Dim m_bAnsDecrement As Boolean
    'Almacena el argumento de la respuesta al comando Decrement.
    Dim m_iAnsDecrementArg As Byte
    'Almacena la respuesta al comando Halt.
    Dim m_bAnsHalt As Boolean
    'Almacena el argumento de la respuesta al comando Halt.
    Dim m_iAnsHaltArg As Byte
    'Almacena la respuesta al comando Restore.
    Dim m_bAnsRestore As Boolean
    'Almacena el argumento de la respuesta al comando Restore.
    Dim m_iAnsRestoreArg As Byte
    'Respuestas y argumentos del resto de comandos del lector.
    Dim m_bAnsTestLink As Boolean
    Dim m_bAnsStartUp As Boolean
    Dim m_bAnsSelect As Boolean
    Dim m_iAnsSelectArg As Byte
    Dim m_bAnsLogin As Boolean
    Dim m_iAnsLoginArg As Byte
    Dim m_bAnsRead As Boolean
    Dim m_iAnsReadArg As Byte
    Dim m_bAnsWrite As Boolean
    Dim m_iAnsWriteArg As Byte
    Dim m_bAnsWriteRead As Boolean
    Dim m_iAnsWriteReadArg As Byte
    Dim m_bAnsBackUp As Boolean
    Dim m_iAnsBackUpArg As Byte
    Dim m_bAnsBackUpRead As Boolean
    Dim m_iAnsBackUpReadArg As Byte
    Dim m_bAnsWriteKey As Boolean
    Dim m_iAnsWriteKeyArg As Byte
    Dim m_bAnsGetUID As Boolean
    Dim m_bAnsGetATQA As Boolean
    'Nivel de cascada del UID recibido.
    Dim byCL As Byte
    'Longitud esperada de la trama en recepción.
    Dim m_iDataLen As Integer
    'Captura de la siguiente trama válida para SendTrama_EspResp.
    Dim m_bGetAnswer As Boolean
    Dim m_sGetAnswer As String
    'Delimitadores de trama.
    Private Const STX As String = Chr(2)
    Private Const ETX As String = Chr(3)
    'Time-Out de retado de respuesta.

#End Region

#Region "Declaraciones nuevas en la versión 2.0"

    'Variable de bucle para bajadas urgentes

    'Tipo de puerto
    'Número de UART para el puerto NET.
    Dim m_iNumUART As Byte
    'Tipo de Paso (transparente, OK, +, -, Halt, Restore)
    Dim m_iTipPas As Byte
    'Paso transparente

#End Region

#Region "Controles y objetos de comunicación"

    'Declaración de los objetos para la conexión serie/Ethernet

#End Region

#End Region

#Region "Funciones y subrutinas"

#Region "Comandos de incrementar y decrementar saldo (versión 3.1)"

    ''' <summary>
    ''' Método de incremento de saldo a la taj. Mifare de la CPU-Reader.
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Increment() As Byte
        Dim VetLong(17) As Byte                 'Vector de número de argumentos
        Dim iInd As Short                       'Indice

        If Not ChkValHex(txtIncrValue.Text, 8) Then
            AddInfoLine(GetMis(255))
            Return 2
        Else
            m_iTimeOut = 20
            ' Cleared before sending so that an answer left over from an earlier command is not
            ' taken as this one's.
            m_bAnsIncrement = False

            ' Absolute block number with four blocks per sector, e.g. sector 2 and block 1 give 9.
            VetLong(1) = (GetSector(cSelSector03) * 4) + GetBlock(cSelIOBlock)

            'Carga de la última parte del saldo en los bytes del argumento
            For iInd = 1 To 4
                ' Hex pairs are stored in reverse order, so the last pair is the low byte:
                ' "0000012C" gives VetLong(2)=&H2C, VetLong(3)=&H01, VetLong(4)=0 and
                ' VetLong(5)=0. Index 0 is never sent.
                VetLong(6 - iInd) = Val("&H" & Mid(txtIncrValue.Text, (2 * iInd) - 1, 2))
            Next iInd
            VetLong(6) = (GetSector(cSelSector03) * 4) + GetBlock(cSelIDBlock)

            'Si los sectores son iguales -> Increment
            'Si los sectores son diferentes -> TransferIncrement
            If VetLong(1) = VetLong(6) Then
                'Envío el comando Increment y los argumentos
                EnviaTrama(&H24, 5, VetLong)
            Else
                'Envío el comando TransferIncrement y los argumentos
                EnviaTrama(&H24, 6, VetLong)
            End If

            ' Nothing in this loop changes the three exit conditions, so they must be set by
            ' handlers that DoEvents lets run. It ends on a reply, on m_iTimeOut reaching 0 or on
            ' m_bFinBucle.
            Do
                Application.DoEvents()
            Loop While Not (m_bAnsIncrement Or m_iTimeOut = 0 Or m_bFinBucle)

            ' Return codes: 0 success, 1 timeout or reader error, 2 invalid value, 255 loop
            ' aborted.
            If m_bFinBucle Then
                Return 255
            ElseIf Not m_bAnsIncrement Then
                AddInfoLine("AnsIncrement: " & GetMis(240))
            Else 'Si ha llegado la respuesta
                If m_iAnsIncrementArg = 0 Then
                    Return 0
                ElseIf m_iAnsIncrementArg = 2 Then
                    AddInfoLine(GetMis(256))
                Else
                    AddInfoLine("AnsIncrement: " & GetMis(241) & " - " & m_iAnsIncrementArg)
                End If
            End If

        End If

        Return 1

    End Function

    ''' <summary>
    ''' Método de decremento de saldo a la taj. Mifare de la CPU-Reader.
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Decrement() As Byte

        Dim VetLong(17) As Byte         'Vector de número de argumentos
        Dim iInd As Short               'Indice

        ' The value is checked as in Increment, so no wrong amount is debited.
        If Not ChkValHex(txtIncrValue.Text, 8) Then
            AddInfoLine(GetMis(255))
            Return 2
        End If

        m_iTimeOut = 20
        ' Cleared before sending so that a previous Decrement answer is not taken as this one's.
        m_bAnsDecrement = False

        VetLong(1) = (GetSector(cSelSector03) * 4) + GetBlock(cSelIOBlock)

        'Carga de la última parte del saldo en los bytes del argumento
        For iInd = 1 To 4
            VetLong(6 - iInd) = Val("&H" & Mid(txtIncrValue.Text, (2 * iInd) - 1, 2))
        Next iInd
        VetLong(6) = (GetSector(cSelSector03) * 4) + GetBlock(cSelIDBlock)

        'Si los sectores son iguales -> Decrement
        'Si los sectores son diferentes -> TransferDecrement
        If VetLong(1) = VetLong(6) Then
            EnviaTrama(&H25, 5, VetLong)
        Else
            EnviaTrama(&H25, 6, VetLong)
        End If

        Do
            Application.DoEvents()
        Loop While Not (m_bAnsDecrement Or m_iTimeOut = 0 Or m_bFinBucle)

        If m_bFinBucle Then
            Return 255
        ElseIf Not m_bAnsDecrement Then
            AddInfoLine("AnsDecrement: " & GetMis(240))
        Else
            If m_iAnsDecrementArg = 0 Then
                Return 0
            ElseIf m_iAnsDecrementArg = 2 Then
                AddInfoLine(GetMis(257))
            Else
                AddInfoLine("AnsDecrement: " & GetMis(241) & " - " & m_iAnsDecrementArg)
            End If
        End If

        Return 1

    End Function


    ''' <summary>
    ''' Método de restauración de saldo a la taj. Mifare de la CPU-Reader.
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Restore() As Byte
        Dim VetLong(17) As Byte                 'Vector de número de argumentos

        m_iTimeOut = 20
        m_bAnsRestore = False

        ' Both blocks use the same sector, so only the block within the sector differs.
        VetLong(1) = (GetSector(cSelSector03) * 4) + GetBlock(cSelROBlock)
        VetLong(2) = (GetSector(cSelSector03) * 4) + GetBlock(cSelRDBlock)
        EnviaTrama(&H2A, 2, VetLong)

        Do
            Application.DoEvents()
        Loop While Not (m_bAnsRestore Or m_iTimeOut = 0 Or m_bFinBucle)

        If m_bFinBucle Then
            Return 255
        ElseIf Not m_bAnsRestore Then
            AddInfoLine("AnsRestore: " & GetMis(240))
        Else
            If m_iAnsRestoreArg = 0 Then
                Return 0
            ElseIf m_iAnsRestoreArg = 2 Then
                AddInfoLine(GetMis(258))
            Else
                AddInfoLine("AnsRestore: " & GetMis(241) & " - " & m_iAnsRestoreArg)
            End If
        End If

        Return 1

    End Function


    ''' <summary>
    ''' Método de envío del comando Halt a la taj. Mifare de la CPU-Reader.
    ''' </summary>
    ''' <remarks></remarks>
    Private Function Halt() As Byte
        Dim VetLong(17) As Byte                 'Vector de número de argumentos

        m_iTimeOut = 20
        m_bAnsHalt = False

        ' Halt carries no arguments, so VetLong is passed only to satisfy the signature.
        EnviaTrama(&H12, 0, VetLong)

        Do
            Application.DoEvents()
        Loop While Not (m_bAnsHalt Or m_iTimeOut = 0 Or m_bFinBucle)

        If m_bFinBucle Then
            Return 255
        ElseIf Not m_bAnsHalt Then
            AddInfoLine("AnsHalt: " & GetMis(240))
        Else
            If m_iAnsHaltArg = 0 Then
                Return 0
            Else
                AddInfoLine("AnsHalt: " & GetMis(241) & " - " & m_iAnsHaltArg)
            End If
        End If

        Return 1

    End Function

    ''' <summary>
    ''' Método de envío de una trama
    ''' </summary>
    ''' <param name="OpC">Comando.</param>
    ''' <param name="NA">Número de argumentos.</param>
    ''' <param name="Arg">Vector con todos los argumentos.</param>
    ''' <remarks></remarks>
    Public Function EnviaTrama(ByRef OpC As Byte, ByRef NA As Byte, ByRef Arg() As Byte) As Byte
        On Error Resume Next
        ' If sending throws (port closed, connection dropped), the frame counts as unsent: 1.
        EnviaTrama = 1

        Dim sTramaHex As String
        Dim iInd As Short

        ' 48 is the size of bArg in SendTrama's direct mode, which rebuilds the arguments from
        ' this frame. Longer frames return 2 without sending.
        If NA <= 48 Then
            ' Frame layout: opcode, argument count, then arguments 1 to NA as one character per
            ' byte.
            sTramaHex = Chr(OpC) & Chr(NA)

            For iInd = 1 To NA
                sTramaHex = sTramaHex & Chr(Arg(iInd))
            Next iInd

            Return (SendTrama(StrByte2StrHex(sTramaHex)))
        Else
            Return 2
        End If

    End Function

    ''' <summary>
    ''' Envío de una trama binaria con LRCC incluído.
    ''' </summary>
    ''' <param name="sTrama"></param>
    ''' <returns>El código de error.</returns>
    ''' <remarks></remarks>
    Private Function SendTrama(ByRef sTrama As String) As Byte

        Dim sTmpTrama As String                 'Variable para almacenar la trama entera.
        Dim iRet As Byte                        'Retorno de la función.
        Dim sCommand As String                  'Comando a mostrar en el infoline.

        ' The checksum is computed over the hex text before conversion and framing, so it covers
        ' opcode, count and arguments but not STX or ETX.
        sTrama = sTrama & CalcCRC(sTrama)       'Se calcula la LRCC
        sTrama = StrHex2StrByte(sTrama)         'Convierte la trama de HEX a bytes
        ' sTrama is ByRef and is rewritten here, so the caller's string ends up holding the framed
        ' bytes.
        sTrama = STX & sTrama & ETX
        ' The full framed copy is kept for the log, because the NET and RDCHD cases below strip
        ' the delimiters from sTrama.
        sTmpTrama = sTrama                      'Se carga la variable temporal con la trama entera

        Select Case m_iPortType
            'Puerto serie:
            Case 1
                m_oSerialCom.SendData(sTrama)
                ' Serial and TCP always report 0 here; only the wait for the reply shows whether
                ' the reader accepted the command.
                iRet = 0
                'Puerto TCP C/S:
            Case 2
                m_oTCPclient.SendData(sTrama)
                iRet = 0
                'Puerto NET, puerto interno:
            Case 11, 12, 13
                ' Outside transparent mode, the first and last characters (STX and ETX) are
                ' removed before handing the frame to the module.
                If Not m_iTipPas = PAS_TRANSP Then sTrama = Mid(sTrama, 2, Len(sTrama) - 2)
                iRet = BioNET.OutputUART(m_iNumUART, ">>", sTrama)
                'Puerto RDCHD y ModBus:
            Case 14, 15
                If Not m_iTipPas = PAS_TRANSP Then sTrama = Mid(sTrama, 2, Len(sTrama) - 2)
                Dim bytAddrLect As Byte, bytHostConf As Byte, bExCRC As Boolean
                GetAddressReader(bytAddrLect, bytHostConf, bExCRC)
                If Not chkDirectMode.Checked Then
                    iRet = BioKSP.OutputUART(bytAddrLect, bytHostConf, m_iNumUART, ">>", sTrama)
                Else
                    'Parseo de la trama y envío directo:
                    Dim bInd As Byte, bOpC As Byte, bNA As Byte, bArg(48) As Byte
                    ' Reads the stripped frame back as byte 1 opcode, byte 2 count, then the
                    ' arguments.
                    bOpC = Asc(Mid(sTrama, 1, 1))
                    bNA = Asc(Mid(sTrama, 2, 1))
                    For bInd = 1 To bNA
                        bArg(bInd) = Asc(Mid(sTrama, 2 + bInd, 1))
                    Next bInd
                    iRet = BioKSP.SendTrama(bytAddrLect, bytHostConf, bOpC, bNA, bArg, 0)
                End If
            Case Else
                ' An unknown port type sends nothing and returns 1.
                iRet = 1
        End Select

        sCommand = GetTextCmd(StrByte2StrHex(sTmpTrama))            'Devuelve el comando.

        ' Only frames that GetTextCmd recognises are written to the info line.
        If sCommand <> "" Then
            AddInfoLine("--- " & sCommand & ": " & iRet)             'Información para el WorkLine
        End If

        Return iRet

    End Function

#End Region

#End Region

End Class
