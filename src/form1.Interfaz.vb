' Runs the form's user interface for a device connection. It writes device and status text into an
' info list, enables or disables groups of controls from the connection state, picks a passthrough
' mode from two combo boxes, computes a hex byte checksum, counts down timeouts on a timer tick,
' and loads and switches language message tables. AddInfoLine can be called from any thread: it
' moves to the UI thread before AddLine writes the text and EnableButtons refreshes the controls.
' The timer prints and clears the buffered port text m_sDataCom each time m_ucKP2_Timeout reaches
' zero.
Option Explicit On
Imports System.Net.Sockets
Imports System.IO.Ports
Imports KNet

Partial Friend Class form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Zero means no transaction loop is running. EnableButtons then enables Start and disables
    ''' Stop; any other value does the reverse.
    ''' </summary>
    Private m_iExeBucle As Byte 'El bucle principal "realizar transacción" especifica EB
    ''' <summary>
    ''' Bit values stored in m_iTipPas by IniTipPas, chosen from the first three characters of the
    ''' cSelMode text.
    ''' </summary>
    Private Const PAS_TRANSP As Integer = &H80
    Private Const PAS_LECTOR As Integer = &H40
    Private Const PAS_KPLUS2 As Integer = &H20
    ''' <summary>
    ''' Counted down once per timer tick. While it is nonzero, received text stays in m_sDataCom.
    ''' </summary>
    Private m_ucKP2_Timeout As Short 'timeout especifico de Keypad+2
    Private m_sDataCom As String 'Cadena con el contenido recividos del puerto (Quitando el NACK , EOT) por el puerto
    Public m_bEnableButtons As Boolean
    ''' <summary>
    ''' A 1-based language number. GetMis subtracts 1 to index the first dimension of m_sMisApli.
    ''' </summary>
    Private m_iNumIdioma As Short 'Número de idioma que se esta utilizando

    'Inicializa el modo passthrough
    Private Sub IniTipPas()
        ' Mid from position 6 skips the first five characters of the port name, so text like "Port
        ' 2" gives 2. Val returns 0 when no digits follow.
        m_iNumUART = CByte(Val(Mid(cSelBioPort.Text, 6)))
        m_iTipPas = PAS_TRANSP 'por defecto pasamos a modo transparente
        ' The prefix "0x4" selects the reader mode and "0x2" selects Keypad+2. Any other text
        ' keeps the transparent default.
        If Strings.Left(cSelMode.Text, 3) = "0x4" Then
            m_iTipPas = PAS_LECTOR
        End If
        If Strings.Left(cSelMode.Text, 3) = "0x2" Then
            m_iTipPas = PAS_KPLUS2
        End If
    End Sub
    ' Text box postwrite
    Public Sub AddInfoLine(ByRef strLine As String)
        If Me Is Nothing = False Then
            ' Timer or port code can call this from another thread. Invoke runs this same method
            ' again on the UI thread and waits for it to finish.
            If listInfo.InvokeRequired Then
                Dim d As New AddInfoLine_CallBack(AddressOf AddInfoLine)
                Me.Invoke(d, New Object() {strLine})
            Else
                AddLine(strLine)
                EnableButtons()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds one list item per CRLF-separated segment, plus the text after the last CRLF. "A" CRLF
    ''' "B" gives the items "A" and "B", and a trailing CRLF gives an empty last item.
    ''' </summary>
    Public Sub AddLine(ByVal sLine As String)
        Dim Ini As Integer
        Dim Fin As Integer
        Dim Salto As Integer
        Dim Patron_Busqueda As String
        Dim Respuesta_Codificada As String
        Ini = 1
        Salto = 1
        Do While Salto <> 0
            Salto = InStr(Ini, sLine, vbCrLf)
            If Salto <> 0 Then
                listInfo.Items.Add(Mid(sLine, Ini, Salto - Ini))
                ' Moves the selection forward one item from where it currently is, so that a newly
                ' added item becomes selected.
                listInfo.SelectedIndex = listInfo.SelectedIndex + 1
                Ini = Salto + 2
            End If
        Loop
        listInfo.Items.Add(Mid(sLine, Ini))
        Fin = Len(sLine)
        ' Only the start of the whole text is checked, not each segment. For ">>> AnsGetUID:
        ' 0x1A2B", the 17-character prefix matches and Mid from position 18 puts "1A2B" into
        ' TextBox1.
        Patron_Busqueda = Mid(sLine, 1, 17)
        If Patron_Busqueda = ">>> AnsGetUID: 0x" Then
            Respuesta_Codificada = Mid(sLine, 18, Fin - 17)
            TextBox1.Text = Respuesta_Codificada
        End If
        listInfo.SelectedIndex = listInfo.SelectedIndex + 1
    End Sub
    ''' <summary>
    ''' Str puts a leading space before positive numbers, so iVal 5 produces "... ERROR( 5)" and 0
    ''' produces "... OK".
    ''' </summary>
    Private Sub SetStatus(ByRef sText As String, ByRef iVal As Byte)
        Dim sTrama As String
        If iVal = 0 Then
            sTrama = sText & " OK"
        Else
            sTrama = sText & " ERROR(" & Str(iVal) & ")"
        End If
        AddInfoLine(sTrama)
        EnableButtons()
    End Sub
    ''' <summary>
    ''' Reads the text as two-digit hex bytes and adds them modulo 256, returning two uppercase hex
    ''' digits. For example, "0102FF" gives 1+2+255=258, mod 256 is 2, returned as "02". With an odd
    ''' length, the last single digit counts as one byte.
    ''' </summary>
    Private Function CalcCRC(ByRef sTrama As String) As String
        Dim i As Short
        Dim ucLRC As Short
        ucLRC = 0
        For i = 1 To Len(sTrama) Step 2
            ucLRC = (ucLRC + Val("&H" & Mid(sTrama, i, 2))) Mod 256
        Next i
        CalcCRC = Strings.Right("00" & Hex(ucLRC), 2)
    End Function
    ''' <summary>
    ''' Stores the master flag that EnableButtons checks first, then reapplies the button states at
    ''' once.
    ''' </summary>
    Private Sub SetEnableButtons(ByVal bEnBut As Boolean)
        m_bEnableButtons = bEnBut
        EnableButtons()
    End Sub
    ''' <summary>
    ''' Has three states. With the master flag off, everything below is disabled. With port type 0,
    ''' the open controls are enabled, and the server and passthrough controls are enabled only when
    ''' chkBioMax2 is checked. With any other port type, the close buttons are enabled, the reader
    ''' and biometric commands follow m_bSetUpRD and m_bSetUpBM, and Start/Stop follow m_iExeBucle.
    ''' </summary>
    Private Sub EnableButtons()
        Dim bEnableBM As Boolean 'Abilita botones relacionados con biometria
        Dim bEnableRD As Boolean 'Abilita botones relacionados con Tarjetos
        Dim bEnableCommOpe As Boolean 'abilita apertura y cerrras del puerto
        Dim bCloseSVR As Boolean
        Dim bCloseCOM As Boolean
        If m_bEnableButtons = False Then
            cmdStart.Enabled = False
            cmdStop.Enabled = False
            clear.Enabled = False
            cConfig.Enabled = False
            cmdConfig.Enabled = False
            bEnableCommOpe = False
            bCloseSVR = False
            bCloseCOM = False
            bEnableBM = False
            bEnableRD = False
        Else
            clear.Enabled = True
            cConfig.Enabled = True
            cmdConfig.Enabled = True
            If m_iPortType = 0 Then
                bEnableRD = False
                bEnableBM = False
                bEnableCommOpe = True
                bCloseSVR = False
                If chkBioMax2.CheckState = CheckState.Checked Then bCloseSVR = True
                bCloseCOM = False
                cmdStart.Enabled = False
                cmdStop.Enabled = False
            Else
                bEnableBM = m_bSetUpBM
                bEnableRD = m_bSetUpRD
                bEnableCommOpe = False
                bCloseSVR = False
                bCloseCOM = True
                If m_iExeBucle = 0 Then
                    cmdStart.Enabled = True
                    cmdStop.Enabled = False
                Else
                    cmdStart.Enabled = False
                    cmdStop.Enabled = True
                End If
            End If
        End If
        cmdOpenCOM.Enabled = bEnableCommOpe
        cmdOpenTCP.Enabled = bEnableCommOpe
        cmdScanCOM.Enabled = bEnableCommOpe
        cSelCOM.Enabled = bEnableCommOpe
        cSelBaudRate.Enabled = bEnableCommOpe
        txtTCPAddr.Enabled = bEnableCommOpe
        chkBioMax2.Enabled = bEnableCommOpe

        cmdOpenUDP.Enabled = bCloseSVR
        cmdOpenKSP.Enabled = bCloseSVR
        cmdOpenSVR.Enabled = bCloseSVR
        txtUDPAddr.Enabled = bCloseSVR
        txtKSPAddr.Enabled = bCloseSVR
        sKSPLocPort.Enabled = bCloseSVR
        txtKSPAppId.Enabled = bCloseSVR
        txtKSPNodeId.Enabled = bCloseSVR
        sSVRLocPort.Enabled = bCloseSVR
        txtSVRAppId.Enabled = bCloseSVR
        txtSVRNodeId.Enabled = bCloseSVR
        cSelBioPort.Enabled = bCloseSVR
        cSelMode.Enabled = bCloseSVR
        ' Direct mode applies only to the "0x2" mode. In every other mode it is unchecked and
        ' disabled, even when the server controls are enabled.
        If Strings.Left(cSelMode.Text, 3) = "0x2" Then
            chkDirectMode.Enabled = bCloseSVR
        Else
            chkDirectMode.CheckState = CheckState.Unchecked
            chkDirectMode.Enabled = False
        End If
        cLabel_11.Enabled = bCloseSVR
        cLabel_12.Enabled = bCloseSVR

        cmdCloseCOM.Enabled = bCloseCOM
        cmdCloseTCP.Enabled = bCloseCOM
        cmdCloseUDP.Enabled = bCloseCOM
        cmdCloseKSP.Enabled = bCloseCOM
        cmdCloseSVR.Enabled = bCloseCOM

        cTestLink.Enabled = bEnableRD
        cStartUp.Enabled = bEnableRD
        cGetFWVersion.Enabled = bEnableRD
        cShutDown.Enabled = bEnableRD
        cLedGreen.Enabled = bEnableRD
        cLedRed.Enabled = bEnableRD
        cBeeper.Enabled = bEnableRD
        cWriteKey.Enabled = bEnableRD

        cmdTestLink.Enabled = bEnableBM
        cmdHotReset.Enabled = bEnableBM
        cmdGetFrwVersion.Enabled = bEnableBM
        cmdTxDigitalInput.Enabled = bEnableBM
        cmdActivate0.Enabled = bEnableBM
        cmdActivate1.Enabled = bEnableBM
        cmdActivate2.Enabled = bEnableBM
        cmdActivate3.Enabled = bEnableBM
        cmdActivateRele.Enabled = bEnableBM
        ' Hidden on every call, whatever the state.
        cWakeUp.Visible = False
    End Sub
    'LIMPIADO DE BUFFERS
    Private Sub m_oTimer_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles m_oTimer.Elapsed
        Dim sTrama As String
        'timeout total
        If m_iTimeOut > 0 Then
            ' Stops at zero and does not go negative.
            m_iTimeOut = m_iTimeOut - 1
        End If
        'timeout keypad+2
        If m_ucKP2_Timeout <> 0 Then
            ' Once the countdown reaches zero, any buffered text is written as one ">>> " line and
            ' the buffer is cleared. After that, each later tick clears it again until the
            ' countdown is reloaded.
            m_ucKP2_Timeout = m_ucKP2_Timeout - 1
        Else
            If m_sDataCom <> "" Then
                sTrama = ">>> " & m_sDataCom
                AddInfoLine(sTrama)
            End If
            m_sDataCom = ""
        End If
    End Sub
    'Función que devuelve una cadena
    Public Function GetMis(ByRef iNumMis As Short) As String
        ' iNumIdioma is used directly as the second index. A language number of 0 or above the
        ' array bounds makes the lookup throw.
        GetMis = m_sMisApli(m_iNumIdioma - 1, iNumMis)
    End Function
    'Cambia el idioma
    Private Sub cIdioma01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cIdioma01.Click
        ' The seven language handlers each work the same way, differing only in the language
        ' number. Each keeps the previous language and tries the new one. If message 1 of the new
        ' language is empty, no table is loaded for it, so the previous language is restored.
        ' IniMis then reapplies the texts.
        Dim iNumIdioma As Integer
        iNumIdioma = m_iNumIdioma
        m_iNumIdioma = 1
        If GetMis(1) = "" Then m_iNumIdioma = iNumIdioma
        IniMis()
    End Sub
    Private Sub cIdioma02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cIdioma02.Click
        Dim iNumIdioma As Integer
        iNumIdioma = m_iNumIdioma
        m_iNumIdioma = 2
        If GetMis(1) = "" Then m_iNumIdioma = iNumIdioma
        IniMis()
    End Sub
    Private Sub cIdioma03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cIdioma03.Click
        Dim iNumIdioma As Integer
        iNumIdioma = m_iNumIdioma
        m_iNumIdioma = 3
        If GetMis(1) = "" Then m_iNumIdioma = iNumIdioma
        IniMis()
    End Sub
    Private Sub cIdioma04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cIdioma04.Click
        Dim iNumIdioma As Integer
        iNumIdioma = m_iNumIdioma
        m_iNumIdioma = 4
        If GetMis(1) = "" Then m_iNumIdioma = iNumIdioma
        IniMis()
    End Sub
    Private Sub cIdioma05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cIdioma05.Click
        Dim iNumIdioma As Integer
        iNumIdioma = m_iNumIdioma
        m_iNumIdioma = 5
        If GetMis(1) = "" Then m_iNumIdioma = iNumIdioma
        IniMis()
    End Sub
    Private Sub cIdioma06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cIdioma06.Click
        Dim iNumIdioma As Integer
        iNumIdioma = m_iNumIdioma
        m_iNumIdioma = 6
        If GetMis(1) = "" Then m_iNumIdioma = iNumIdioma
        IniMis()
    End Sub
    Private Sub cIdioma07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cIdioma07.Click
        Dim iNumIdioma As Integer
        iNumIdioma = m_iNumIdioma
        m_iNumIdioma = 7
        If GetMis(1) = "" Then m_iNumIdioma = iNumIdioma
        IniMis()
    End Sub
    'Carga los mensajes de la aplicación Ojo faltan acentos y la Ñ
    Private Sub LoadMis()
        Dim iNumIdioma As Short
        Dim iCount As Short
        Dim iNumChar As Short
        Dim sIdioma As String
        Dim sBuffer As String
        Dim sSysName As String
        Dim sFileName As String
        Dim vFile As Short
        Dim bm As Bitmap
        Dim iPaso As Integer
        Dim sCad As String
        iNumIdioma = 0
        sSysName = My.Application.Info.DirectoryPath
        ' A root path such as "C:\" already ends with a backslash, so the backslash is added only
        ' to longer paths.
        If Len(sSysName) > 3 Then sSysName = sSysName + "\"
        ' This loop runs exactly once, with iCount = 1, so only MisI01.dat and MisI01.bmp are
        ' looked for.
        For iCount = 1 To 1 Step -1
            vFile = FreeFile()
            sFileName = "MisI0" & LTrim(Str(iCount)) & ".dat"
            sCad = "MisI0" & LTrim(Str(iCount)) & ".bmp"
            iNumChar = 1
            ' Dir returns the bare file name when the file exists. Both the .dat file and the .bmp
            ' file must be present, or no table is loaded.
            If sFileName = Dir(sSysName + sFileName) And sCad = Dir(sSysName + sCad) Then
                FileOpen(vFile, sSysName & sFileName, OpenMode.Input)
                ' Fills message slots 1 to 799 of row iNumIdioma, one message per logical line.
                Do While EOF(vFile) = False And iNumChar < 800
                    sIdioma = LineInput(vFile)
                    ' A line ending in "~" continues onto the next line. Every "~" then becomes
                    ' CRLF, so "Hola~" followed by "mundo" is stored as "Hola", CRLF, "mundo".
                    While Strings.Right(sIdioma, 1) = "~"
                        sBuffer = LineInput(vFile)
                        sIdioma = sIdioma & sBuffer
                    End While
                    m_sMisApli(iNumIdioma, iNumChar) = Replace(sIdioma, "~", vbCrLf)
                    iNumChar = iNumChar + 1
                Loop
                FileClose(vFile)
                bm = New Bitmap(System.IO.Path.Combine(My.Application.Info.DirectoryPath, sCad))
                ' The 0-based table row also picks which language button shows this flag.
                SetFlag(iNumIdioma, bm)
                iNumIdioma = iNumIdioma + 1
            End If
        Next iCount
        ' If no table was loaded, language 1 is used.
        If iNumIdioma = 0 Then
            m_iNumIdioma = 1
        Else
            'Coge el lenguaje del Sistema Operativo
            sCad = Mid(System.Threading.Thread.CurrentThread.CurrentUICulture.ToString, 1, 2)
            If sCad <> "" Then
                'Recorro que no seam lo mismo
                iPaso = MAX_IDIOMA
                While iPaso >= 1
                    m_iNumIdioma = iPaso
                    If GetMis(2) = sCad Then Exit While
                    iPaso = iPaso - 1
                End While
            Else
                ' Without a culture name, the language is the count of loaded tables, which is
                ' also the last loaded table's 1-based number.
                m_iNumIdioma = iNumIdioma
            End If
        End If
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Maps row indexes 0 to 6 to the seven language buttons. Any other index leaves every button
    ''' unchanged.
    ''' </summary>
    Public Sub SetFlag(ByVal iCount As Integer, ByVal bm As Bitmap)
        Select Case iCount
            Case 0
                cIdioma01.Image = bm
            Case 1
                cIdioma02.Image = bm
            Case 2
                cIdioma03.Image = bm
            Case 3
                cIdioma04.Image = bm
            Case 4
                cIdioma05.Image = bm
            Case 5
                cIdioma06.Image = bm
            Case 6
                cIdioma07.Image = bm
        End Select
        Exit Sub
    End Sub
End Class
