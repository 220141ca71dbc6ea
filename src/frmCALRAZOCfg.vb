' Gives a window to read, edit and write 30 single-byte device parameters and to reprogram the
' device from an .s19 file, with every frame sent through frmDemo.EnviaTrama. Each request clears
' a reply field on frmDemo and sends a frame. It then spins on Application.DoEvents until that
' field becomes nonzero or until m_iTimeOut, which the timer lowers every 100 ms, reaches zero.
' m_iValCfg keeps, per index, the last value the device reported or accepted, and RefDifCfg paints
' a box red whenever its text no longer matches that value. Load has to run first, because it sets
' frmDemo, the timer and the tooltip before any read.
Imports System.Timers
Partial Friend Class frmCALRAZOCfg
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Counts down the shared m_iTimeOut; its Elapsed handler is the only code in this form that
	''' lowers it, and every wait loop here depends on it to end.
	''' </summary>
	Private WithEvents m_oTimer As Timers.Timer
    Private Sub frmConfig_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Every command and every reply field below goes through frmDemo, so no handler that uses
        ' it may run before this assignment.
        frmDemo = form1

        m_oTimer = New Timers.Timer
        ' The ticks run on this form's thread, so a tick cannot undo a new command's m_iTimeOut.
        m_oTimer.SynchronizingObject = Me
        ' At 100 ms per tick, a timeout of 10 lasts about one second and a timeout of 2 about 0.2
        ' seconds.
        m_oTimer.Interval = 100
        m_oTimer.Enabled = True

        m_oToolTip = New ToolTip
        m_oToolTip.AutoPopDelay = 32000
        m_oToolTip.InitialDelay = 10
        m_oToolTip.ShowAlways = True
        m_oToolTip.ReshowDelay = 0

        IniMis()
        ' The device is read on open only when frmDemo.m_bSetUpRD is set; otherwise no read is
        ' made here and the boxes stay as they were.
        If frmDemo.m_bSetUpRD Then
            ExeGetCfg()
            ExeReadCfgRF()
            ExeLeer()
        End If

        SetEnableButtons(True)
    End Sub
    Private Sub frmConfig_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        m_oToolTip = Nothing
    End Sub
	Private Sub frmCALRAZOCfg_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Ticks are stopped before the reference is dropped.
        If m_oTimer.Enabled = True Then m_oTimer.Enabled = False
        m_oTimer = Nothing
    End Sub
    ''' <summary>
    ''' Each of the 30 click handlers only passes its own number, 1 to 30, to SetCfg, so button n
    ''' always writes box n.
    ''' </summary>
    Private Sub cmdSetCfg_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_01.Click
        SetCfg(1)
    End Sub
    Private Sub cmdSetCfg_02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_02.Click
        SetCfg(2)
    End Sub
    Private Sub cmdSetCfg_03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_03.Click
        SetCfg(3)
    End Sub
    Private Sub cmdSetCfg_04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_04.Click
        SetCfg(4)
    End Sub
    Private Sub cmdSetCfg_05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_05.Click
        SetCfg(5)
    End Sub
    Private Sub cmdSetCfg_06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_06.Click
        SetCfg(6)
    End Sub
    Private Sub cmdSetCfg_07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_07.Click
        SetCfg(7)
    End Sub
    Private Sub cmdSetCfg_08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_08.Click
        SetCfg(8)
    End Sub
    Private Sub cmdSetCfg_09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_09.Click
        SetCfg(9)
    End Sub
    Private Sub cmdSetCfg_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_10.Click
        SetCfg(10)
    End Sub
    Private Sub cmdSetCfg_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_11.Click
        SetCfg(11)
    End Sub
    Private Sub cmdSetCfg_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_12.Click
        SetCfg(12)
    End Sub
    Private Sub cmdSetCfg_13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_13.Click
        SetCfg(13)
    End Sub
    Private Sub cmdSetCfg_14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_14.Click
        SetCfg(14)
    End Sub
    Private Sub cmdSetCfg_15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_15.Click
        SetCfg(15)
    End Sub
    Private Sub cmdSetCfg_16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_16.Click
        SetCfg(16)
    End Sub
    Private Sub cmdSetCfg_17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_17.Click
        SetCfg(17)
    End Sub
    Private Sub cmdSetCfg_18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_18.Click
        SetCfg(18)
    End Sub
    Private Sub cmdSetCfg_19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_19.Click
        SetCfg(19)
    End Sub
    Private Sub cmdSetCfg_20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_20.Click
        SetCfg(20)
    End Sub
    Private Sub cmdSetCfg_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_21.Click
        SetCfg(21)
    End Sub
    Private Sub cmdSetCfg_22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_22.Click
        SetCfg(22)
    End Sub
    Private Sub cmdSetCfg_23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_23.Click
        SetCfg(23)
    End Sub
    Private Sub cmdSetCfg_24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_24.Click
        SetCfg(24)
    End Sub
    Private Sub cmdSetCfg_25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_25.Click
        SetCfg(25)
    End Sub
    Private Sub cmdSetCfg_26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_26.Click
        SetCfg(26)
    End Sub
    Private Sub cmdSetCfg_27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_27.Click
        SetCfg(27)
    End Sub
    Private Sub cmdSetCfg_28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_28.Click
        SetCfg(28)
    End Sub
    Private Sub cmdSetCfg_29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_29.Click
        SetCfg(29)
    End Sub
    Private Sub cmdSetCfg_30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetCfg_30.Click
        SetCfg(30)
    End Sub
    ''' <summary>
    ''' Each box is recoloured through RefDifCfg on every text change, including the writes made by
    ''' ShowParCfg.
    ''' </summary>
    Private Sub eParCfg_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_01.TextChanged
        RefDifCfg(1)
    End Sub
    Private Sub eParCfg_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_02.TextChanged
        RefDifCfg(2)
    End Sub
    Private Sub eParCfg_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_03.TextChanged
        RefDifCfg(3)
    End Sub
    Private Sub eParCfg_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_04.TextChanged
        RefDifCfg(4)
    End Sub
    Private Sub eParCfg_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_05.TextChanged
        RefDifCfg(5)
    End Sub
    Private Sub eParCfg_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_06.TextChanged
        RefDifCfg(6)
    End Sub
    Private Sub eParCfg_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_07.TextChanged
        RefDifCfg(7)
    End Sub
    Private Sub eParCfg_8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_08.TextChanged
        RefDifCfg(8)
    End Sub
    Private Sub eParCfg_9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_09.TextChanged
        RefDifCfg(9)
    End Sub
    Private Sub eParCfg_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_10.TextChanged
        RefDifCfg(10)
    End Sub
    Private Sub eParCfg_11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_11.TextChanged
        RefDifCfg(11)
    End Sub
    Private Sub eParCfg_12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_12.TextChanged
        RefDifCfg(12)
    End Sub
    Private Sub eParCfg_13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_13.TextChanged
        RefDifCfg(13)
    End Sub
    Private Sub eParCfg_14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_14.TextChanged
        RefDifCfg(14)
    End Sub
    Private Sub eParCfg_15_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_15.TextChanged
        RefDifCfg(15)
    End Sub
    Private Sub eParCfg_16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_16.TextChanged
        RefDifCfg(16)
    End Sub
    Private Sub eParCfg_17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_17.TextChanged
        RefDifCfg(17)
    End Sub
    Private Sub eParCfg_18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_18.TextChanged
        RefDifCfg(18)
    End Sub
    Private Sub eParCfg_19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_19.TextChanged
        RefDifCfg(19)
    End Sub
    Private Sub eParCfg_20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_20.TextChanged
        RefDifCfg(20)
    End Sub
    Private Sub eParCfg_21_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_21.TextChanged
        RefDifCfg(21)
    End Sub
    Private Sub eParCfg_22_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_22.TextChanged
        RefDifCfg(22)
    End Sub
    Private Sub eParCfg_23_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_23.TextChanged
        RefDifCfg(23)
    End Sub
    Private Sub eParCfg_24_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_24.TextChanged
        RefDifCfg(24)
    End Sub
    Private Sub eParCfg_25_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_25.TextChanged
        RefDifCfg(25)
    End Sub
    Private Sub eParCfg_26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_26.TextChanged
        RefDifCfg(26)
    End Sub
    Private Sub eParCfg_27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_27.TextChanged
        RefDifCfg(27)
    End Sub
    Private Sub eParCfg_28_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_28.TextChanged
        RefDifCfg(28)
    End Sub
    Private Sub eParCfg_29_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_29.TextChanged
        RefDifCfg(29)
    End Sub
    Private Sub eParCfg_30_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eParCfg_30.TextChanged
        RefDifCfg(30)
    End Sub
    ''' <summary>
    ''' The value is stored before the text is written, because writing the text raises TextChanged
    ''' and RefDifCfg compares against m_iValCfg. In the opposite order, a freshly read box would be
    ''' compared with the old value and could stay red. For example, text "&amp;H1F" stores 31, Val
    ''' of the text is 31, and the box turns black.
    ''' </summary>
    Private Sub ShowParCfg(ByVal iNumPar As Byte, ByVal sValPar As String)
        m_iValCfg(iNumPar) = Val(sValPar)
        GetEditBoxCfg(iNumPar).Text = sValPar
    End Sub
    ''' <summary>
    ''' Writes one parameter with opcode &amp;H3B, using the box number and the box value as
    ''' arguments, and accepts the write only when the reply index equals that box number.
    ''' </summary>
    Private Sub SetCfg(ByVal iNumBox As Byte)
        Dim AcArg(0 To 2) As Byte

        SetEnableButtons(False)
        m_iTimeOut = 10 '1 Seg
        AcArg(1) = iNumBox
        ' The text must evaluate to 0..255 to fit the byte argument; any other value is not sent,
        ' the message says so and the buttons come back. Hex text shown by ExeGetCfg is accepted,
        ' because Val reads the "&H" prefix, e.g. Val("&H1F") = 31.
        Try
            AcArg(2) = Val(GetEditBoxCfg(iNumBox).Text)
        Catch ex As OverflowException
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
            SetEnableButtons(True)
            Exit Sub
        End Try
        ' Cleared before sending, so a reply left over from an earlier command cannot end the wait
        ' at once.
        frmDemo.m_iSetCfgPar = 0
        EnviaTrama(&H3B, 2, AcArg)
        ' DoEvents lets the timer ticks and the reply handling run on this thread; without it
        ' neither condition could change and the loop would never end.
        Do While (frmDemo.m_iSetCfgPar = 0) And (m_iTimeOut <> 0)
            System.Windows.Forms.Application.DoEvents()
        Loop
        ' A timeout leaves m_iSetCfgPar at 0, which never equals a box number from 1 to 30, so it
        ' reaches the message, as does a reply for another index. m_iValCfg then keeps the old
        ' value, so RefDifCfg leaves the edited box red.
        If frmDemo.m_iSetCfgPar = iNumBox Then
            m_iValCfg(iNumBox) = AcArg(2)
        Else
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
        End If
        RefDifCfg(iNumBox)
        SetEnableButtons(True)
    End Sub
    ''' <summary>
    ''' Red means the text differs from the last value known on the device, and black means they
    ''' match; a text whose conversion throws is also painted red.
    ''' </summary>
    Private Sub RefDifCfg(ByVal iNumBox As Byte)
        Dim ValBox As TextBox
        ValBox = GetEditBoxCfg(iNumBox)
        Try
            If Val(ValBox.Text) <> m_iValCfg(iNumBox) Then
                ValBox.ForeColor = Color.Red
            Else
                ValBox.ForeColor = Color.Black
            End If
        Catch ex As Exception
            ValBox.ForeColor = Color.Red
        End Try

    End Sub
    ''' <summary>
    ''' Sends a security level and password with opcode &amp;HF, then rereads the whole
    ''' configuration.
    ''' </summary>
    Private Sub cSetSecurityLevel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cSetSecurityLevel.Click
        Dim AcArg(0 To 2) As Byte

        ' Level and password are each sent as a single byte, so each must evaluate to 0..255;
        ' otherwise nothing is sent and the message says so. Index 0 of the argument array is
        ' never filled, here or in the other commands.
        Try
            AcArg(1) = Val(eSecLevel.Text)
            AcArg(2) = Val(eSecPass.Text)
        Catch ex As OverflowException
            MsgBox(frmDemo.GetMis(336), MsgBoxStyle.Critical)
            Exit Sub
        End Try
        EnviaTrama(&HF, 2, AcArg)
        ' No reply is checked; the handler waits a fixed two ticks, about 0.2 s, then clicks
        ' cmdGetCfg so all 30 boxes show what the device now reports.
        m_iTimeOut = 2
        Do While m_iTimeOut
           System.Windows.Forms.Application.DoEvents()
        Loop
        cmdGetCfg.PerformClick()
    End Sub
    ''' <summary>
    ''' Sends opcode &amp;H8 with no arguments; the boxes are not reread, so they keep the earlier
    ''' values until cmdGetCfg runs.
    ''' </summary>
    Private Sub cmdCFG_Factory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFacCfg.Click
        Dim AcArg(0 To 1) As Byte

        EnviaTrama(&H8, 0, AcArg)

    End Sub
    ''' <summary>
    ''' Sends opcode &amp;H39 with no arguments; the result of the send is not checked.
    ''' </summary>
    Private Sub cmdCFG_Apply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApplyCfg.Click
        Dim AcArg(0 To 1) As Byte

        EnviaTrama(&H39, 0, AcArg)

    End Sub
    Private Sub cmdGetCfg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetCfg.Click
        Call ExeGetCfg()
    End Sub
    ''' <summary>
    ''' Reads indexes 1 to 30 one at a time with opcode &amp;H3A, each with its own wait, and stops
    ''' at the first failure.
    ''' </summary>
    Private Sub ExeGetCfg()
        Dim VarString As String
        Dim AcArg(0 To 2) As Byte
        Dim Indice As Short
        Dim iResult As Byte

        SetEnableButtons(False)
        ' Every box first shows "----", so after an abort the indexes that were never reached can
        ' be seen.
        For Indice = 1 To 30
            ShowParCfg(Indice, "----")
        Next Indice

        For Indice = 1 To 30
            ' Reset for each index, so every parameter gets a full second of its own rather than
            ' sharing one budget.
            m_iTimeOut = 10 '1 Seg
            frmDemo.m_iGetCfgPar = 0
            AcArg(1) = Indice
            iResult = frmDemo.EnviaTrama(&H3A, 1, AcArg)
            ' A nonzero result from EnviaTrama aborts the whole read before any waiting.
            If iResult <> 0 Then GoTo L_INI_MIS_ERR
            Do While (frmDemo.m_iGetCfgPar = 0) And (m_iTimeOut <> 0)
                System.Windows.Forms.Application.DoEvents()
            Loop
            ' A reply index of 254 for index i shows "---" in box i and the loop goes on. A
            ' timeout, which leaves 0, or any other index aborts with the message, and the
            ' remaining boxes keep "----".
            If frmDemo.m_iGetCfgPar <> Indice Then
                If frmDemo.m_iGetCfgPar = 254 Then
                    ShowParCfg(Indice, "---")
                Else
                    GoTo L_INI_MIS_ERR
                End If
            Else
                ' The value is shown with an "&H" prefix so that Val can read it back. For
                ' example, if Hex2 yields "1F", the box shows "&H1F" and Val gives 31.
                VarString = "&H" & Hex2(frmDemo.m_iGetCfgVal)
                ShowParCfg(Indice, VarString)
            End If
        Next Indice
        SetEnableButtons(True)
        GoTo L_SENSOR_CFG_EXIT
' Error path: the buttons are enabled again here, because the normal path skips past it.
L_INI_MIS_ERR:
        MsgBox(frmDemo.GetMis(INI_MIS_ERR), MsgBoxStyle.Critical)
        SetEnableButtons(True)
L_SENSOR_CFG_EXIT:
    End Sub
    Private Sub m_oTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles m_oTimer.Elapsed
        ' Lowers the counter only while it is nonzero, so it rests at 0 and never goes negative,
        ' which is the value every wait loop stops on.
        If m_iTimeOut Then m_iTimeOut = m_iTimeOut - 1

    End Sub
    ''' <summary>
    ''' Forwards to frmDemo.EnviaTrama and returns its result unchanged; SetCfg and the security,
    ''' factory and apply handlers ignore that result.
    ''' </summary>
    Public Function EnviaTrama(ByRef OpC As Byte, ByRef NA As Byte, ByRef Arg() As Byte) As Byte
        EnviaTrama = frmDemo.EnviaTrama(OpC, NA, Arg)
    End Function
    Private Sub cmdBorrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBorrar.Click
        Dim i As Short

        SetEnableButtons(False)
        ' Borrar's result is stored but not checked, and the buttons come back whatever it
        ' returned.
        i = Borrar()
        SetEnableButtons(True)
    End Sub
    Private Sub cLeer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cLeer.Click
        ExeLeer()
    End Sub
    Private Sub ExeLeer()

        ' Any error jumps to FIN, where it is shown, so the buttons are always enabled again.
        On Error GoTo FIN

        SetEnableButtons(False)
        SetInfoPer("")
        LeerRef()
FIN:
        ' FIN is also reached on the normal path, where Err.Number is 0 and no message is shown.
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical)
        SetEnableButtons(True)

    End Sub
    Private Sub cProgramar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cProgramar.Click
        On Error GoTo FIN

        Dim AcArg(0 To 1) As Byte
        Dim i As Byte
        Dim j As Short
        Dim odFile As New OpenFileDialog

        SetEnableButtons(False)
        'Deshabilita el Watchdog
        AcArg(1) = &HB1
        ' The result of this first command is ignored, and the file dialog opens regardless.
        i = frmDemo.EnviaTrama(&H1, 1, AcArg)

        odFile.InitialDirectory = frmDemo.m_iInitialDir
        odFile.Filter = "Ficheros s19 (*.s19)|*.s19|Todos los ficheros (*.*)|*.*"
        odFile.FilterIndex = 1
        odFile.CheckFileExists = True
        odFile.CheckPathExists = True

        If odFile.ShowDialog = DialogResult.OK Then
            m_sPerFile = odFile.FileName
            ' Remembers the folder up to and including the last backslash. For "C:\fw\a.s19",
            ' InStrRev gives 6, so the next dialog opens in "C:\fw\".
            frmDemo.m_iInitialDir = Mid(m_sPerFile, 1, InStrRev(m_sPerFile, "\"))
        Else
            GoTo FIN
        End If

        If m_sPerFile = "" Then GoTo FIN

        ' Erase, write, verify, capture write and capture verify run in a chain. Each step runs
        ' only if the one before returned 0, and the first nonzero result skips the rest and goes
        ' to FIN.
        j = Borrar()

        If j = 0 Then j = Grabar()
        If j = 0 Then j = Verificar()
        If j = 0 Then j = GrabarCap()
        If j = 0 Then j = VerificarCap()

FIN:
        ' FIN is reached on success, on cancel and on any error, which is shown, so the watchdog
        ' command from the start is always followed by this one.
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical)
        AcArg(1) = &HB0
        i = frmDemo.EnviaTrama(&H1, 1, AcArg)
        SetEnableButtons(True)
    End Sub
End Class
