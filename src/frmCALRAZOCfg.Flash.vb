' Programs and checks a second flash area of a connected device from a text file of S1 records,
' and drives digital outputs, relays and RF settings through frames sent by frmDemo. Each flash
' routine builds a hex command string, sends it with SendTrama_EspResp, judges the reply and shows
' request and reply through SetStatus. Grabar and Verificar read the same file: the record at
' INI_FLASH2 is kept in m_sCapData, and records above it up to FIN_FLASH2 are programmed or
' compared. GrabarCap and VerificarCap act on m_sCapData, so one of those two must run first.
' Three lookups map a number from 1 to 30 to numbered controls.
Imports System.Math
Imports DraviDor.EvvetiaLib01

Partial Friend Class frmCALRAZOCfg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads two 16-byte blocks, at INFO_PER1 and INFO_PER2, and shows the 64 hex characters they
    ''' form through SetInfoPer. Returns 1 if either read fails. On success the result is never
    ''' assigned, so it is 0.
    ''' </summary>
    Private Function LeerRef() As Short

        Dim sAddress As String
        Dim sVer1 As String
        Dim sRes As String

        sAddress = INFO_PER1
        sVer1 = Flash2Leer(sAddress, 16)
        ' Flash2Leer returns either 32 characters or an empty string, so this test fails only on
        ' an empty read.
        If Len(sVer1) <> (16 * 2) Then
            LeerRef = 1
            GoTo ERR_CFG
        End If
        sRes = sVer1
        sAddress = INFO_PER2
        sVer1 = Flash2Leer(sAddress, 16)
        If Len(sVer1) <> (16 * 2) Then
            LeerRef = 1
            GoTo ERR_CFG
        End If

        ' The name bytes that SetInfoPer reads run past byte 15, so bytes 16 to 29 come from the
        ' INFO_PER2 block.
        sRes = sRes & sVer1
        SetInfoPer(sRes)

        Exit Function
ERR_CFG:
        sRes = "ERROR"
        MsgBox(frmDemo.GetMis(337), vbCritical)    'Lectura de referencias incorrecta. Operación abortada.'

    End Function

    ''' <summary>
    ''' Returns Flash2Erase's 0 or 1 and shows a message when it is 1.
    ''' </summary>
    Private Function Borrar() As Short

        Borrar = Flash2Erase()
        If Borrar <> 0 Then GoTo ERR_Borrar

        Exit Function
ERR_Borrar:
        MsgBox(frmDemo.GetMis(338), vbCritical)    'No se ha podido borrar la memoria flash. Operación abortada.'

    End Function

    ''' <summary>
    ''' Returns 255 when no file name is set. Each record sent replaces that value with
    ''' Flash2Program's 0 or 1, and the first 1 stops the loop.
    ''' </summary>
    Private Function Grabar() As Byte

        Dim iFile As Short
        Dim iDir As Integer
        Dim iLon As Short
        Dim sDir As String
        Dim sDat As String
        Dim sIn As String

        Grabar = 255
        iFile = FreeFile()

        If m_sPerFile = "" Then GoTo Final
        FileOpen(iFile, m_sPerFile, OpenMode.Input)
        m_sCapData = ""
        Do Until EOF(iFile)
            sIn = LineInput(iFile)
            ' A record whose whole data field is 16 FF bytes is skipped, as Verificar skips it.
            If Mid(sIn, 1, 2) = "S1" And Mid(sIn, 9, (Val("&H" & Mid(sIn, 3, 2)) - 3) * 2) <> "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF" Then
                ' The S1 count byte covers two address bytes, the data and one checksum byte, so
                ' subtracting 3 leaves the data length. For example, count 13 hex is 19, which
                ' gives 16 data bytes, 32 characters from position 9.
                iLon = Val("&H" & Mid(sIn, 3, 2)) - 3
                sDir = Mid(sIn, 5, 4)
                sDat = Mid(sIn, 9, iLon * 2)
                ' The four address characters become a number. For example, "1A40" gives 26 * 256
                ' + 64 = 6720.
                iDir = Val("&H" & Mid(sDir, 1, 2)) * 256 + Val("&H" & Mid(sDir, 3, 2))
                ' The record at INI_FLASH2 is not programmed here. It is shown in the info box and
                ' kept for GrabarCap.
                If iDir = INI_FLASH2 Then
                    SetInfoPer(sDat)
                    m_sCapData = sDat
                End If
                ' Only records that start above INI_FLASH2 and end no later than FIN_FLASH2 are
                ' sent. For example, a 16-byte record needs iDir + 16 <= FIN_FLASH2. Records at
                ' other addresses are ignored.
                If iDir > INI_FLASH2 And (iDir + iLon) <= FIN_FLASH2 Then
                    Grabar = Flash2Program(sDir, sDat)
                    If Grabar <> 0 Then GoTo Final
                End If
            End If
        Loop
        FileClose(iFile)
        Exit Function

Final:
        FileClose(iFile)
        MsgBox(frmDemo.GetMis(339), vbCritical)    'Error en la programación de la memoria flash. Operación abortada.'

    End Function

    ''' <summary>
    ''' Programs the kept INI_FLASH2 record. It returns 0 without sending anything when Grabar or
    ''' Verificar found no such record.
    ''' </summary>
    Private Function GrabarCap() As Short

        Dim sAdd As String

        GrabarCap = 0
        If m_sCapData <> "" Then
            ' Pads the address to four hex digits, the same form as the address taken from the
            ' file. For example, Hex of 800 hex is "800", which becomes "0800".
            sAdd = Microsoft.VisualBasic.Right("0000" & Hex(INI_FLASH2), 4)
            GrabarCap = Flash2Program(sAdd, m_sCapData)
        End If
        If GrabarCap <> 0 Then GoTo ERR_GrabaCap
        Exit Function
ERR_GrabaCap:
        MsgBox(frmDemo.GetMis(340), vbCritical)    'Error en la grabación de la información de capacidad.'

    End Function

    ''' <summary>
    ''' Uses file number 20 rather than FreeFile. It is set to 0 once the file is open, so a file
    ''' with nothing to compare returns 0.
    ''' </summary>
    Private Function Verificar() As Short

        Dim iFile As Short
        Dim iDir As Integer
        Dim iLon As Short
        Dim sDir As String
        Dim sDat As String
        Dim sIn As String

        Verificar = 255
        iFile = 20
        If m_sPerFile = "" Then GoTo Final
        FileOpen(iFile, m_sPerFile, OpenMode.Input)
        Verificar = 0
        Do Until EOF(iFile)
            sIn = LineInput(iFile)
            If Mid(sIn, 1, 2) = "S1" Then
                iLon = Val("&H" & Mid(sIn, 3, 2)) - 3
                sDir = Mid(sIn, 5, 4)
                sDat = Mid(sIn, 9, iLon * 2)
                iDir = Val("&H" & Mid(sDir, 1, 2)) * 256 + Val("&H" & Mid(sDir, 3, 2))
                ' This compares the whole data field, so only a 16-byte all-FF record is skipped,
                ' here as in Grabar.
                If sDat <> "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF" Then
                    ' Unlike Grabar, this only stores the record and does not update the info box.
                    ' That is still enough for VerificarCap.
                    If iDir = INI_FLASH2 Then m_sCapData = sDat
                    If iDir > INI_FLASH2 And (iDir + iLon) <= FIN_FLASH2 Then
                        Verificar = Flash2Verifica(sDir, sDat)
                        If Verificar <> 0 Then GoTo Final
                    End If
                End If
            End If
        Loop
        FileClose(iFile)
        Exit Function

Final:
        FileClose(iFile)
        MsgBox(frmDemo.GetMis(341), vbCritical)    'Error en la verificación de la memoria flash. Operación abortada.'

    End Function

    ''' <summary>
    ''' Compares the kept INI_FLASH2 record with the device. It returns 0 without sending anything
    ''' when m_sCapData is empty.
    ''' </summary>
    Private Function VerificarCap() As Short

        Dim sAdd As String

        VerificarCap = 0
        If m_sCapData <> "" Then
            sAdd = Microsoft.VisualBasic.Right("0000" & Hex(INI_FLASH2), 4)
            VerificarCap = Flash2Verifica(sAdd, m_sCapData)
        End If
        If VerificarCap <> 0 Then GoTo ERR_VerificaCap
        Exit Function
ERR_VerificaCap:
        MsgBox(frmDemo.GetMis(342), vbCritical)    'Error en la verificación de la información de capacidad.'

    End Function

    ''' <summary>
    ''' Sends a fixed frame. It returns 0 when characters 5 and 6 of the reply, its third byte, are
    ''' F0, and 1 otherwise.
    ''' </summary>
    Function Flash2Erase() As Short

        Dim sPreg As String
        Dim sResp As String

        sPreg = "40021900"
        sResp = frmDemo.SendTrama_EspResp(sPreg)
        Flash2Erase = 0
        If Mid(sResp, 5, 2) <> "F0" Then Flash2Erase = 1
        SetStatus("[" & sPreg & "]", "[" & sResp & "]", Flash2Erase)

    End Function

    ''' <summary>
    ''' Accepts only a reply of 36 hex characters (18 bytes) that begins with C310. It returns the
    ''' 32 characters after that four-character header, or an empty string with an error status.
    ''' </summary>
    Private Function Flash2Leer(ByRef sAddress As String, ByRef iLonData As Short) As String

        Dim sPreg As String
        Dim sResp As String

        Flash2Leer = ""

        sPreg = "4302" & sAddress
        sResp = frmDemo.SendTrama_EspResp(sPreg)

        If (Microsoft.VisualBasic.Left(sResp, 4) = "C310" And Len(sResp) = ((2 + 16) * 2)) Then Flash2Leer = Mid(sResp, 5, 32)
        If Flash2Leer = "" Then
            SetStatus("[" & sPreg & "]", "[" & sResp & "]", 1)
        Else
            SetStatus("[" & sPreg & "]", "[" & sResp & "]", 0)
        End If
        Exit Function

    End Function

    ''' <summary>
    ''' The frame is 41, then a length byte equal to 3 plus the data bytes, the four-digit address,
    ''' the data byte count and the data. For 16 bytes at 1A40 this gives 41 13 1A40 10 followed by
    ''' 32 data characters.
    ''' </summary>
    Private Function Flash2Program(ByRef sAddress As String, ByRef sData As String) As Short

        Dim sPreg As String
        Dim sResp As String
        Dim sLon As String
        Dim sLi1 As String

        ' Right keeps only two hex digits, so a length above 255 loses its high digit.
        sLon = Microsoft.VisualBasic.Right("00" & Hex(3 + Len(sData) / 2), 2)
        sLi1 = Microsoft.VisualBasic.Right("00" & Hex(Len(sData) / 2), 2)
        sPreg = "41" & sLon & sAddress & sLi1 & sData
        sResp = frmDemo.SendTrama_EspResp(sPreg)
        Flash2Program = 0
        If Mid(sResp, 5, 2) <> "F0" Then Flash2Program = 1
        SetStatus("[" & sPreg & "]", "[" & sResp & "]", Flash2Program)

    End Function

    ''' <summary>
    ''' Uses the same frame layout and F0 test as Flash2Program, with command 42.
    ''' </summary>
    Private Function Flash2Verifica(ByRef sAddress As String, ByRef sData As String) As Short

        Dim sPreg As String
        Dim sResp As String
        Dim sLon As String
        Dim sLi1 As String

        sLon = Microsoft.VisualBasic.Right("00" & Hex(3 + Len(sData) / 2), 2)
        sLi1 = Microsoft.VisualBasic.Right("00" & Hex(Len(sData) / 2), 2)
        sPreg = "42" & sLon & sAddress & sLi1 & sData
        sResp = frmDemo.SendTrama_EspResp(sPreg)
        Flash2Verifica = 0
        If Mid(sResp, 5, 2) <> "F0" Then Flash2Verifica = 1
        SetStatus("[" & sPreg & "]", "[" & sResp & "]", Flash2Verifica)

    End Function

    Private Sub cmdActivateDigOut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdActivateDigOut.Click

        Dim bDat(2) As Byte

        ' Val returns a Double and it is converted to Byte here. Values outside 0-255 are not
        ' sent and the message says so, and fractions are rounded. Element 0 is not sent.
        Try
            bDat(1) = Val(txtOutNum.Text)
            bDat(2) = Val(txtOutTime.Text)
        Catch ex As OverflowException
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
            Exit Sub
        End Try
        EnviaTrama(60, 2, bDat)

    End Sub

    ''' <summary>
    ''' The on and off handlers both send code 61 and differ only in bDat(2), which is 1 or 0.
    ''' </summary>
    Private Sub cmdSwitchDigOutOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSwitchDigOutOn.Click

        Dim bDat(2) As Byte

        Try
            bDat(1) = Val(txtOutNum.Text)
        Catch ex As OverflowException
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
            Exit Sub
        End Try
        bDat(2) = 1
        EnviaTrama(61, 2, bDat)

    End Sub

    Private Sub cmdSwitchDigOutOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSwitchDigOutOff.Click

        Dim bDat(2) As Byte

        Try
            bDat(1) = Val(txtOutNum.Text)
        Catch ex As OverflowException
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
            Exit Sub
        End Try
        bDat(2) = 0
        EnviaTrama(61, 2, bDat)

    End Sub

    ''' <summary>
    ''' Sends the relay number and time with code 62, the same layout as the digital-output
    ''' activation.
    ''' </summary>
    Private Sub cmdActivateRelay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdActivateRelay.Click

        Dim bDat(2) As Byte

        Try
            bDat(1) = Val(txtRelNum.Text)
            bDat(2) = Val(txtRelTime.Text)
        Catch ex As OverflowException
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
            Exit Sub
        End Try
        EnviaTrama(62, 2, bDat)

    End Sub

    ''' <summary>
    ''' The relay on and off handlers both send code 63, with bDat(2) set to 1 or 0.
    ''' </summary>
    Private Sub cmdSwitchRelayOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSwitchRelayOn.Click

        Dim bDat(2) As Byte

        Try
            bDat(1) = Val(txtRelNum.Text)
        Catch ex As OverflowException
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
            Exit Sub
        End Try
        bDat(2) = 1
        EnviaTrama(63, 2, bDat)

    End Sub

    Private Sub cmdSwitchRelayOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSwitchRelayOff.Click

        Dim bDat(2) As Byte

        Try
            bDat(1) = Val(txtRelNum.Text)
        Catch ex As OverflowException
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
            Exit Sub
        End Try
        bDat(2) = 0
        EnviaTrama(63, 2, bDat)

    End Sub

    Private Sub cmdReadCfgRF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReadCfgRF.Click

        ExeReadCfgRF()

    End Sub

    ''' <summary>
    ''' Asks for parameter 15 with code 58, then waits for frmDemo.m_iGetCfgPar to change from 0.
    ''' The buttons stay disabled until every exit path turns them back on.
    ''' </summary>
    Private Sub ExeReadCfgRF()

        Dim bDat(2), bRes, bVal As Byte

        SetEnableButtons(False)
        txtRF_Gan.Text = ""
        txtRF_TOut.Text = ""
        m_iTimeOut = 10
        frmDemo.m_iGetCfgPar = 0
        bDat(1) = 15
        bRes = frmDemo.EnviaTrama(58, 1, bDat)
        If bRes <> 0 Then GoTo ERR_RF
        ' Nothing in this loop changes either variable. DoEvents lets other code set m_iGetCfgPar
        ' or bring m_iTimeOut to 0, and until then the loop keeps spinning.
        Do While (frmDemo.m_iGetCfgPar = 0 And m_iTimeOut <> 0)
            Application.DoEvents()
        Loop
        ' An echoed 15 means a value arrived. 254 shows dashes and disables writing. Any other
        ' value, including 0 left by a timeout, is reported as an error.
        If frmDemo.m_iGetCfgPar <> 15 Then
            If frmDemo.m_iGetCfgPar = 254 Then
                txtRF_Gan.Text = "---"
                txtRF_TOut.Text = "---"
                cmdWriteCfgRF.Enabled = False
            Else
                GoTo ERR_RF
            End If
        Else
            bVal = frmDemo.m_iGetCfgVal
            ' Splits one byte into its top three bits and its low five bits. For example, A7 hex
            ' (167) gives (167 And 224) \ 32 = 5 and 167 And 31 = 7.
            txtRF_Gan.Text = "&H" & Hex2((bVal And &HE0) \ 32)
            txtRF_TOut.Text = "&H" & Hex2(bVal And &H1F)
        End If
        SetEnableButtons(True)
        Exit Sub

ERR_RF:
        MsgBox("Error en la lectura de la configuración RF")
        SetEnableButtons(True)
    End Sub

    ''' <summary>
    ''' Val reads the "&amp;H" text that ExeReadCfgRF writes, so values just read can be sent back
    ''' unchanged. They go as two separate bytes with code 54, not repacked into one.
    ''' </summary>
    Private Sub cmdWriteCfgRF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdWriteCfgRF.Click

        Dim bDat(2) As Byte

        Try
            bDat(1) = Val(txtRF_Gan.Text)
            bDat(2) = Val(txtRF_TOut.Text)
        Catch ex As OverflowException
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
            Exit Sub
        End Try
        EnviaTrama(54, 2, bDat)

    End Sub

    ''' <summary>
    ''' Str puts a space before a positive number, so a failure shows as "ERROR( 1)" after the
    ''' reply.
    ''' </summary>
    Private Sub SetStatus(ByRef sPreg As String, ByRef sResp As String, ByRef iVal As Short)

        Dim sAux As String

        If iVal = 0 Then
            sAux = sResp & " OK"
        Else
            sAux = sResp & " ERROR(" & Str(iVal) & ")"
        End If
        txtStatus1.Text = sPreg
        txtStatus2.Text = sAux

    End Sub

    Private Sub SetInfoPer(ByRef sInfo As String)

        Dim iPos As Short
        Dim sAux, sAux2 As String

        ' The input is hex text, two characters per byte. Bytes 9 to 29 are taken as ASCII up to
        ' the first FF or the end of the text, and bytes 1-3 become the "vA.B.C" suffix. Byte 0 is
        ' not used.
        If Len(sInfo) > 16 Then
            sAux = ""
            iPos = 9
            Do While iPos < 30
                ' Byte n starts at character 2n + 1. For example, byte 9 is characters 19 and 20.
                sAux2 = Mid(sInfo, iPos * 2 + 1, 2)
                If sAux2 <> "FF" And sAux2 <> "" Then
                    sAux = sAux & Chr(Val("&H" & sAux2))
                    iPos = iPos + 1
                Else
                    iPos = 30
                End If
            Loop
            ' The version is added only after a non-empty name. For example, bytes 1 to 3 of 31,
            ' 32 and 33 give " v1.2.3".
            If sAux <> "" Then
                sAux = sAux & " v" & Chr(Val("&H" & Mid(sInfo, 3, 2))) & "." & Chr(Val("&H" & Mid(sInfo, 5, 2))) & "." & Chr(Val("&H" & Mid(sInfo, 7, 2)))
            Else
                sAux = "-----"
            End If
        Else
            sAux = "-----"
        End If
        txtInfoRef.Text = sAux

    End Sub

    ''' <summary>
    ''' Returns Nothing for 0 or any number above 30, so callers must check before use.
    ''' </summary>
    Private Function GetLabelCfg(ByVal iNumBox As Byte) As System.Windows.Forms.Label

        GetLabelCfg = Nothing
        Select Case iNumBox
            Case 1
                GetLabelCfg = lParCfg_01
            Case 2
                GetLabelCfg = lParCfg_02
            Case 3
                GetLabelCfg = lParCfg_03
            Case 4
                GetLabelCfg = lParCfg_04
            Case 5
                GetLabelCfg = lParCfg_05
            Case 6
                GetLabelCfg = lParCfg_06
            Case 7
                GetLabelCfg = lParCfg_07
            Case 8
                GetLabelCfg = lParCfg_08
            Case 9
                GetLabelCfg = lParCfg_09
            Case 10
                GetLabelCfg = lParCfg_10
            Case 11
                GetLabelCfg = lParCfg_11
            Case 12
                GetLabelCfg = lParCfg_12
            Case 13
                GetLabelCfg = lParCfg_13
            Case 14
                GetLabelCfg = lParCfg_14
            Case 15
                GetLabelCfg = lParCfg_15
            Case 16
                GetLabelCfg = lParCfg_16
            Case 17
                GetLabelCfg = lParCfg_17
            Case 18
                GetLabelCfg = lParCfg_18
            Case 19
                GetLabelCfg = lParCfg_19
            Case 20
                GetLabelCfg = lParCfg_20
            Case 21
                GetLabelCfg = lParCfg_21
            Case 22
                GetLabelCfg = lParCfg_22
            Case 23
                GetLabelCfg = lParCfg_23
            Case 24
                GetLabelCfg = lParCfg_24
            Case 25
                GetLabelCfg = lParCfg_25
            Case 26
                GetLabelCfg = lParCfg_26
            Case 27
                GetLabelCfg = lParCfg_27
            Case 28
                GetLabelCfg = lParCfg_28
            Case 29
                GetLabelCfg = lParCfg_29
            Case 30
                GetLabelCfg = lParCfg_30
        End Select

    End Function

    ''' <summary>
    ''' Uses the same numbering as GetLabelCfg and returns Nothing outside 1 to 30.
    ''' </summary>
    Private Function GetEditBoxCfg(ByVal iNumBox As Byte) As System.Windows.Forms.TextBox

        GetEditBoxCfg = Nothing
        Select Case iNumBox
            Case 1
                GetEditBoxCfg = eParCfg_01
            Case 2
                GetEditBoxCfg = eParCfg_02
            Case 3
                GetEditBoxCfg = eParCfg_03
            Case 4
                GetEditBoxCfg = eParCfg_04
            Case 5
                GetEditBoxCfg = eParCfg_05
            Case 6
                GetEditBoxCfg = eParCfg_06
            Case 7
                GetEditBoxCfg = eParCfg_07
            Case 8
                GetEditBoxCfg = eParCfg_08
            Case 9
                GetEditBoxCfg = eParCfg_09
            Case 10
                GetEditBoxCfg = eParCfg_10
            Case 11
                GetEditBoxCfg = eParCfg_11
            Case 12
                GetEditBoxCfg = eParCfg_12
            Case 13
                GetEditBoxCfg = eParCfg_13
            Case 14
                GetEditBoxCfg = eParCfg_14
            Case 15
                GetEditBoxCfg = eParCfg_15
            Case 16
                GetEditBoxCfg = eParCfg_16
            Case 17
                GetEditBoxCfg = eParCfg_17
            Case 18
                GetEditBoxCfg = eParCfg_18
            Case 19
                GetEditBoxCfg = eParCfg_19
            Case 20
                GetEditBoxCfg = eParCfg_20
            Case 21
                GetEditBoxCfg = eParCfg_21
            Case 22
                GetEditBoxCfg = eParCfg_22
            Case 23
                GetEditBoxCfg = eParCfg_23
            Case 24
                GetEditBoxCfg = eParCfg_24
            Case 25
                GetEditBoxCfg = eParCfg_25
            Case 26
                GetEditBoxCfg = eParCfg_26
            Case 27
                GetEditBoxCfg = eParCfg_27
            Case 28
                GetEditBoxCfg = eParCfg_28
            Case 29
                GetEditBoxCfg = eParCfg_29
            Case 30
                GetEditBoxCfg = eParCfg_30
        End Select

    End Function

    ''' <summary>
    ''' Uses the same numbering as the label and text-box lookups, so one index selects a matching
    ''' row of controls. Outside 1 to 30 it returns Nothing.
    ''' </summary>
    Private Function GetButtonCfg(ByVal iNumBox As Byte) As System.Windows.Forms.Button

        GetButtonCfg = Nothing
        Select Case iNumBox
            Case 1
                GetButtonCfg = cmdSetCfg_01
            Case 2
                GetButtonCfg = cmdSetCfg_02
            Case 3
                GetButtonCfg = cmdSetCfg_03
            Case 4
                GetButtonCfg = cmdSetCfg_04
            Case 5
                GetButtonCfg = cmdSetCfg_05
            Case 6
                GetButtonCfg = cmdSetCfg_06
            Case 7
                GetButtonCfg = cmdSetCfg_07
            Case 8
                GetButtonCfg = cmdSetCfg_08
            Case 9
                GetButtonCfg = cmdSetCfg_09
            Case 10
                GetButtonCfg = cmdSetCfg_10
            Case 11
                GetButtonCfg = cmdSetCfg_11
            Case 12
                GetButtonCfg = cmdSetCfg_12
            Case 13
                GetButtonCfg = cmdSetCfg_13
            Case 14
                GetButtonCfg = cmdSetCfg_14
            Case 15
                GetButtonCfg = cmdSetCfg_15
            Case 16
                GetButtonCfg = cmdSetCfg_16
            Case 17
                GetButtonCfg = cmdSetCfg_17
            Case 18
                GetButtonCfg = cmdSetCfg_18
            Case 19
                GetButtonCfg = cmdSetCfg_19
            Case 20
                GetButtonCfg = cmdSetCfg_20
            Case 21
                GetButtonCfg = cmdSetCfg_21
            Case 22
                GetButtonCfg = cmdSetCfg_22
            Case 23
                GetButtonCfg = cmdSetCfg_23
            Case 24
                GetButtonCfg = cmdSetCfg_24
            Case 25
                GetButtonCfg = cmdSetCfg_25
            Case 26
                GetButtonCfg = cmdSetCfg_26
            Case 27
                GetButtonCfg = cmdSetCfg_27
            Case 28
                GetButtonCfg = cmdSetCfg_28
            Case 29
                GetButtonCfg = cmdSetCfg_29
            Case 30
                GetButtonCfg = cmdSetCfg_30
        End Select

    End Function

End Class
