' Runs the startup of the main form: it creates the working folders, reads the registration and
' trial settings, and shows the startup or registration dialog before the device tools are set up.
' comprobar_registro and comprobar_prueba fill regi, regipru and regipru2 from My.Settings, and
' the load handler reads those fields, so they must run first. After the label continuar it builds
' the timer and the KNet communication objects, sets default sector, block and key choices, and
' restores saved settings into the form's fields. insertar_Configuracion and extraer_Configuracion
' store and read single values as files in the configuration folder, encrypted by default.
Imports System.IO
Imports KNet.FuncJuegos
Imports KNet.Conexiones
Imports KNet.FuncMySQL
Imports KNet.FuncVarias

Partial Friend Class form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created in the load handler with a 100 ms interval; WithEvents lets its Elapsed event be
    ''' handled on this form.
    ''' </summary>
    WithEvents m_oTimer As System.Timers.Timer


    Private Sub comprobar_registro()
        ' The load handler compares regi with "1" to tell a registered copy from an unregistered
        ' one.
        regi = My.Settings.registrado
    End Sub

    Private Sub comprobar_prueba()
        regipru = My.Settings.prueba
        ' If CDate cannot parse the saved trial start, the error is ignored and regipru2 keeps its
        ' earlier value.
        Try
            regipru2 = CDate(My.Settings.f_prueba)
        Catch

        End Try

    End Sub


    ''' <summary>
    ''' Writes valor as the whole content of the file archivo in the configuration folder. By
    ''' default it first passes valor through encriptador.EncriptarCadena.
    ''' </summary>
    Public Sub insertar_Configuracion(archivo As String, valor As String, Optional encriptar As Boolean = True)
        Dim controlar As Boolean = True
        Dim enc As New encriptador
        Dim ruta As String
        Dim fs As FileStream
        ruta = "c:\evsavan\configuracion\" & archivo
        ' Deleting first makes the write below start from an empty file, because OpenOrCreate
        ' alone would keep the trailing bytes of a longer old value. A failed delete is ignored.
        If System.IO.File.Exists(ruta) = True Then
            Try
                System.IO.File.Delete(ruta)
            Catch ex As Exception

            End Try

        End If
        Dim line As String
        ' controlar is always True, so the second case matches when encriptar is True.
        Select Case encriptar
            Case False
                line = valor
            Case controlar
                line = enc.EncriptarCadena(valor)
        End Select
        fs = File.Open(ruta, FileMode.OpenOrCreate, FileAccess.Write)
        Dim sw As StreamWriter
        sw = New StreamWriter(fs)
        sw.Write(line)
        ' Closing the writer flushes the text and closes the FileStream under it.
        sw.Close()
    End Sub

    ''' <summary>
    ''' Returns only the first line of the file, so a stored value that contains a line break comes
    ''' back cut off at that break.
    ''' </summary>
    Public Function extraer_Configuracion(archivo As String, Optional descencriptar As Boolean = True) As String
        Dim controlar As Boolean = True
        Dim ruta As String
        ruta = "c:\evsavan\configuracion\" & archivo
        Dim enc As New encriptador
        Dim fr As FileStream 'lector primario
        ' OpenOrCreate creates an empty file when none exists. ReadLine then returns Nothing, and
        ' that Nothing is what gets returned or decrypted.
        fr = File.Open(ruta, FileMode.OpenOrCreate, FileAccess.Read)
        Dim sr As StreamReader
        sr = New StreamReader(fr)
        Dim serial As String
        serial = sr.ReadLine()
        sr.Close()
        Dim mensaje As String

        Select Case descencriptar

            Case False
                mensaje = serial
            Case controlar
                mensaje = enc.DesEncriptarCadena(serial)

        End Select

        Return mensaje
    End Function


    Private Sub frmDemoCALRAZO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The buttons stay disabled until every setup step has run, and they are enabled again
        ' further down.
        Call SetEnableButtons(False)

        ' Each MkDir has its own Try, so an error for a folder that already exists does not stop
        ' the next one. The parent folder is created first.
        Try
            MkDir("c:\evsavan")
        Catch ex As Exception

        End Try

        Try
            MkDir("c:\evsavan\actualizaciones")

        Catch ex As Exception

        End Try

        Try
            MkDir("c:\evsavan\configuracion")

        Catch ex As Exception

        End Try

        versiondcpr.Text = "1.02.04"
        registro.version.Text = versiondcpr.Text
        Inicio.version.Text = versiondcpr.Text


        Conexion_externa()


        comprobar_registro()
        comprobar_prueba()


        ' A registered copy skips the trial check entirely.
        If regi = "1" Then

        Else

            If regipru = "1" Then

                Dim prueba As Integer
                ' DateDiff counts day boundaries from the trial start to now. For example, a start
                ' ten days ago gives 10.
                prueba = DateDiff(DateInterval.Day, regipru2, Now)

                ' A value above 30 ends the trial, and so does a negative one, which means the
                ' clock is set before the start date. Execution then falls through to the machine
                ' and serial checks.
                If prueba > 30 Or prueba < 0 Then
                    registro.Button3.Enabled = False
                    MsgBox("Fin de periodo de prueba.")
                Else


                    MsgBox("Lleva " & prueba & " de prueba de los 30 totales.")

                    registro.Button3.Enabled = False
                    Inicio.Timer1.Enabled = True
                    Inicio.ShowDialog()

                    ' During a valid trial this jumps past the machine, serial and registration
                    ' checks straight to device setup.
                    GoTo continuar
                End If

            End If


        End If


        aREG = My.Settings.empresa
        registro.registradoa.Text = aREG
        Inicio.REGISTRADOA.Text = registro.registradoa.Text


        MREG = My.Settings.maquina
        VolumeSerialNumber()
        registro.anmaquina.Text = MREG
        Inicio.nmaquina.Text = MREG
        ' After VolumeSerialNumber runs, the saved machine value is compared with
        ' registro.nmaquina. A mismatch opens the registration dialog modally and then hides this
        ' form.
        If registro.anmaquina.Text <> registro.nmaquina.Text Then
            registro.ShowDialog()
            Me.Hide()
        End If

        SREG = My.Settings.n_serie
        registro.nserie.Text = SREG
        Inicio.nserie.Text = SREG
        ' The saved serial must match registro.Label9. Otherwise the registration dialog opens, as
        ' in the machine check above.
        If SREG <> registro.Label9.Text Then
            registro.ShowDialog()
            Me.Hide()

        End If


        ' An unregistered copy, including one whose trial has ended, reaches the registration
        ' dialog here. A registered copy gets the startup dialog and has its registration menu
        ' item disabled.
        If regi <> "1" Then
            registro.ShowDialog()

        Else


            Inicio.Timer1.Enabled = True

            Inicio.ShowDialog()

            RegistroToolStripMenuItem.Enabled = False
        End If

continuar:
        ' Everything from here on runs for both registered copies and copies in a valid trial.
        m_oTimer = New System.Timers.Timer()
        ' The ticks run on this form's thread, so a tick cannot undo a new command's m_iTimeOut.
        m_oTimer.SynchronizingObject = Me
        m_oTimer.Interval = 100
        m_oTimer.Enabled = True

        ' These objects must exist before their GetVersion calls below.
        Me.m_oSerialCom = New KNet.SerialCom
        Me.m_oTCPclient = New KNet.TCPClient
        Me.BioNET = New KNet.BioNet
        Me.BioKSP = New KNet.BioKSP
        Me.txtTCPAddr.Text = "192.168.123.10"
        Me.txtUDPAddr.Text = "192.168.123.10"

        Me.cSelBaudRate.Text = "9600"
        Me.cSelBioPort.Text = "UART-1"
        Me.cSelMode.Text = "0x4x > Reader Mode"
        Me.cSelSector02.Text = "Sector 0"
        Me.cSelPosKey.Text = "0"

        Me.m_iInitialDir = My.Application.Info.DirectoryPath

        Me.cInfoCOM.Text = "SerialCOM - ver." & Replace(Me.m_oSerialCom.GetVersion.ToString, "VER", "")
        Me.cInfoTCP.Text = "TCPClient - ver." & Replace(Me.m_oTCPclient.GetVersion.ToString, "VER", "")
        Me.cInfoUDP.Text = "BioNet - ver." & Replace(Me.BioNET.GetVersion.ToString, "VER", "")
        Me.cInfoKSP.Text = "BioKSP - ver." & Replace(Me.BioKSP.GetVersion.ToString, "VER", "")
        Me.cInfoSVR.Text = "BioKSP - ver." & Replace(Me.BioKSP.GetVersion.ToString, "VER", "")
        ' KNet.dll is read from the program's folder, whatever the current directory is.
        Me.cInfoDLL.Text = "KNet.dll - ver. " & System.Reflection.AssemblyName.GetAssemblyName(Path.Combine(Me.m_iInitialDir, "KNet.dll")).Version.ToString

        Me.m_iExeBucle = 0
        Me.m_iPortType = 0
        Me.m_bUseBioNet = False

        Me.m_bSetUpRD = False
        Me.m_bSetUpBM = False

        ' Each sector list is filled before its text is set, and the block lists are then filled
        ' from GetSector of that chosen sector. Reordering these calls would build the block lists
        ' from a different sector.
        Call IniSelSector(Me.cSelSector01)
        Me.cSelSector01.Text = "Sector 1"

        Me.cSelKeyType01.Text = "Key A"
        Me.cSelKeyNum01.Text = "0"

        Call IniSelBlock(Me.cSelRBlock01, GetSector(Me.cSelSector01))
        Call IniSelBlock(Me.cSelWBlock, GetSector(Me.cSelSector01))
        Call IniSelBlock(Me.cSelBOBlock, GetSector(Me.cSelSector01))
        Call IniSelBlock(Me.cSelBDBlock, GetSector(Me.cSelSector01))

        Me.cSelRBlock01.Text = "Block 0"
        Me.cSelWBlock.Text = "Block 0"
        Me.cSelBOBlock.Text = "Block 0"
        Me.cSelBDBlock.Text = "Block 1"

        Call IniSelSector(Me.cSelSector02)
        Me.cSelSector02.Text = "Sector 1"
        Me.cSelKeyType02.Text = "Key A"
        Me.cSelKeyNum02.Text = "0"

        Call IniSelSector(Me.cSelSector03)
        Me.cSelSector03.Text = "Sector 1"
        Me.cSelKeyType03.Text = "Key A"
        Me.cSelKeyNum03.Text = "0"

        Call IniSelBlock(Me.cSelRBlock03, GetSector(Me.cSelSector03))
        Call IniSelBlock(Me.cSelIOBlock, GetSector(Me.cSelSector03))
        Call IniSelBlock(Me.cSelIDBlock, GetSector(Me.cSelSector03))
        Call IniSelBlock(Me.cSelROBlock, GetSector(Me.cSelSector03))
        Call IniSelBlock(Me.cSelRDBlock, GetSector(Me.cSelSector03))

        Me.cSelIncDec.Text = "Increment"
        Me.cSelRBlock03.Text = "Block 0"
        Me.cSelIOBlock.Text = "Block 0"
        Me.cSelIDBlock.Text = "Block 0"
        Me.cSelROBlock.Text = "Block 1"
        Me.cSelRDBlock.Text = "Block 0"

        Me.m_ucKP2_Timeout = &H0

        Me.m_oToolTip = New ToolTip()
        Me.m_oToolTip.AutoPopDelay = 32000
        Me.m_oToolTip.InitialDelay = 10
        Me.m_oToolTip.ShowAlways = True
        Me.m_oToolTip.ReshowDelay = 0

        Call LoadMis()
        Call IniMis()

        Call Me.SetEnableButtons(True)

        ' buscar_com runs before the saved port is checked against cSelCOM.Items below.
        Call buscar_com()
        Call Me.clear.PerformClick()
        Call Me.ExeCheckedChanged()



        ' When no id is saved, xqq is incremented. Once it reaches 3, the existo_en_IAD call is
        ' skipped and only the update check runs.
        If My.Settings.id_iae = "" Then
            xqq += 1
            My.Settings.id_iae = ""
            If xqq = 3 Then

                GoTo revisar
            End If
            existo_en_IAD()
        Else
            ' When an id is saved, it is shown and both IAD routines run in place of
            ' existo_en_IAD.
            la_ID_IAD.Text = My.Settings.id_iae
            iad.Text = "I.A.D.: Conectado con servidor principal I.A.D. ( Inteligencia Artificial de Velnenix ), esperando instrucciones ..."

            IAD_informa_ultima_conexion()
            IAD_recibe_intrucciones()
        End If

revisar:
        ' The update check runs on every path through the block above.
        revisar_Actualizacion()

        ' The saved port is used as a list index, so it must be numeric; one beyond the ports
        ' found now (a device unplugged) is not reopened.
        If My.Settings.puerto_com <> "" AndAlso Int(My.Settings.puerto_com) < Me.cSelCOM.Items.Count Then
            Me.cSelCOM.SelectedIndex = Int(My.Settings.puerto_com)
            conectar_com()
        End If

        ' Each saved value replaces a field's text only when it is not empty, so an empty setting
        ' leaves the designer's text in place. This one value fills six fields.
        If My.Settings.cod_inst_calrazo <> "" Then
            a_2.Text = My.Settings.cod_inst_calrazo
            a_5.Text = My.Settings.cod_inst_calrazo
            r_2.Text = My.Settings.cod_inst_calrazo
            c_2.Text = My.Settings.cod_inst_calrazo
            U_2.Text = My.Settings.cod_inst_calrazo
            tr_2.Text = My.Settings.cod_inst_calrazo
        End If


        If My.Settings.key_mifarekrd <> "" Then
            a_6.Text = My.Settings.key_mifarekrd
            eValKey.Text = My.Settings.key_mifarekrd
        End If


        If My.Settings.calrazo_uni_temp <> "" Then
            c_5.Text = My.Settings.calrazo_uni_temp

        End If

        If My.Settings.calrazo_temp_Rele <> "" Then
            c_6.Text = My.Settings.calrazo_temp_Rele

        End If


        If My.Settings.calrazo_borr_lista <> "" Then
            c_7.Text = My.Settings.calrazo_borr_lista

        End If


        If My.Settings.calrazo_tipo_lista <> "" Then
            c_8.Text = My.Settings.calrazo_tipo_lista

        End If


        If My.Settings.calrazo_tipo_nodo <> "" Then
            c_9.Text = My.Settings.calrazo_tipo_nodo

        End If


        If My.Settings.calrazo_nodo <> "" Then
            c_10.Text = My.Settings.calrazo_nodo

        End If


        If My.Settings.calrazo_tiempo_entr_scan <> "" Then
            c_11.Text = My.Settings.calrazo_tiempo_entr_scan

        End If


        If My.Settings.calrazo_long_Trama <> "" Then
            c_12.Text = My.Settings.calrazo_long_Trama

        End If


        If My.Settings.calrazo_cant_decre_saldo <> "" Then
            c_13.Text = My.Settings.calrazo_cant_decre_saldo
        End If

        Try

            ' CInt converts the saved text to a CheckState, where 0 is Unchecked, 1 Checked and 2
            ' Indeterminate. Non-numeric or out-of-range text throws, the error is ignored, and
            ' the check box stays as it was.
            CheckBox2.CheckState = CInt(My.Settings.memo_tarjetas)
        Catch ex As Exception

        End Try

        Try

            CheckBox1.CheckState = CInt(My.Settings.mos_log)
        Catch ex As Exception

        End Try

        ' The data grid is set up last, after all saved settings have been restored.
        InitializeDataGridView()

    End Sub

End Class
