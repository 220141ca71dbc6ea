Imports DraviDor

''' <summary>Los trabajos del lector, por los manejadores de form1, contra el lector de stubs/.</summary>
Friend Class LectorTests
    Private ReadOnly f As form1 = Programa.Principal
    Private ReadOnly l As New Linea(f)

    <Prueba>
    Public Sub ElEscaneoListaYSeleccionaElCOMDelLector()
        Comprobar.Cierto(f.cSelCOM.Items.Contains("COM1"), "COM1 en la lista")
        Comprobar.Igual("COM1", f.cSelCOM.Text, "COM seleccionado")
    End Sub

    <Prueba>
    Public Sub PorElCOMResponden_TestLink_StartUp_FW_LEDs()
        l.Abrir()
        Comprobar.Cierto(l.Aparece("OpenPortCOM: OK"), "apertura")
        l.Responde(f.cTestLink, ">>> AnsTestLink")
        l.Responde(f.cStartUp, ">>> AnsStartUp")
        ' The reader of stubs/Lector answers GetFWVersion with the bytes 1, 2 and 4, shown as
        ' 0x010204.
        l.Responde(f.cGetFWVersion, ">>> AnsGetFWVersion: 0x010204")
        l.Responde(f.cLedGreen, "ActivateDigOut(&H00, &H64)")
        l.Responde(f.cLedRed, "ActivateDigOut(&H01, &H64)")
        l.Responde(f.cBeeper, "ActivateDigOut(&H03, &H64)")
        ' Inside the lambda, l is each log line, not the Linea field.
        Comprobar.Igual(3, l.Registro().Count(Function(l) l = ">>> AnsActivateDigOut"), "respuestas de LEDs y zumbador")
        l.Responde(f.cmdCloseCOM, "ClosePort: OK")
    End Sub

    <Prueba>
    Public Sub BucleDeBloqueLeeCadaTarjetaPresentada()
        l.Abrir()
        f.chkLogin01.Checked = True
        f.chkReadBlock01.Checked = True
        ' Runs loop 0 until three block reads are logged. In that reader each Halt brings the next
        ' UID of its start list, so the three UIDs below must be that list.
        l.BucleHasta(0, ">>> AnsReadBlock: 0x", 3)
        Comprobar.Cierto(l.Aparece("UID:  A1 B2 C3 D4") And l.Aparece("UID:  0B AD CA FE") And l.Aparece("UID:  12 34 56 78"), "las tres tarjetas")
        ' New cards hold all-&HFF keys in every trailer and the reader's 24 keys start the same,
        ' so each login answers 0x00.
        Comprobar.Cierto(l.Aparece(">>> AnsLogin: 0x00", 3), "login con la clave de transporte")
    End Sub

    <Prueba>
    Public Sub BucleDeSectorEscribeYLeeElSectorDeCadaTarjeta()
        l.Abrir()
        f.chkLogin02.Checked = True
        f.chkWriteSector.Checked = True
        f.chkReadSector.Checked = True
        f.cSelSector02.Text = "Sector 3"
        ' 32 hex digits make the 16 bytes of one block. The reader fills the three data blocks of
        ' the logged-in sector from them in order.
        f.txtWriteSector0.Text = StrDup(32, "1")
        f.txtWriteSector1.Text = StrDup(32, "2")
        f.txtWriteSector2.Text = StrDup(32, "3")
        l.BucleHasta(1, ">>> AnsReadSector", 3)
        ' The second pass only reads, so finding block 1 full of 2s in all three cards shows that
        ' each card kept what the first pass wrote. The reader keeps cards by UID across Halt and
        ' StartUp.
        f.chkWriteSector.Checked = False
        f.listInfo.Items.Clear()
        l.BucleHasta(1, ">>> AnsReadSector", 3)
        Comprobar.Cierto(l.Aparece("Block1 - 0x" & StrDup(32, "2"), 3), "lo escrito se lee en las tres tarjetas")
        f.chkReadSector.Checked = False
        f.chkLogin02.Checked = False
    End Sub

    <Prueba>
    Public Sub PorTCPEnLaDireccionEscritaRespondeElLector()
        l.Cerrar()
        f.txtTCPAddr.Text = "127.0.0.1"
        l.Responde(f.cmdOpenTCP, "OpenPortTCP: OK")
        l.Responde(f.cTestLink, ">>> AnsTestLink")
        l.Responde(f.cmdCloseTCP, "ClosePort: OK")
    End Sub

    <Prueba>
    Public Sub ConElLectorApagadoElBucleNoArrancaPorFaltaDeRespuesta()
        l.Abrir()
        ' After ShutDown the reader drops every frame except WakeUp, so the start's link test and
        ' the version request get no answer until WakeUp is pressed.
        l.Responde(f.cShutDown, ">>> AnsShutDown")
        Programa.Mensajes.Clear()
        Programa.Pulsar(f.cmdStart)
        Comprobar.Cierto(l.Aparece("TestNodeLink: Sin respuesta del lector"), "sin respuesta en el registro")
        Comprobar.Cierto(Programa.Mensajes.Contains("No se puede iniciar: el lector no responde"), "aviso de que no arranca")
        Programa.Pulsar(f.cGetFWVersion)
        Comprobar.Cierto(l.Aparece("AnsGetFWVer: Sin respuesta del lector"), "versión sin respuesta tras el reintento")
        l.Responde(f.cWakeUp, ">>> AnsWakeUp")
        l.Responde(f.cTestLink, ">>> AnsTestLink")
    End Sub

    <Prueba>
    Public Sub UnaTramaConElChecksumMalSeDescarta()
        Dim reb As Reflection.MethodInfo = GetType(form1).GetMethod("RebTrama", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The checksum is the sum of opcode, count and arguments mod 256, so opcode &H80 with
        ' count 0 needs &H80, and &H81 fails.
        Dim buena As Object() = {Chr(2) & Chr(&H80) & Chr(0) & Chr(&H80) & Chr(3)}
        Dim mala As Object() = {Chr(2) & Chr(&H80) & Chr(0) & Chr(&H81) & Chr(3)}
        ' Count 1 needs 1 + 5 = 6 bytes, but this frame has only 5.
        Dim corta As Object() = {Chr(2) & Chr(&H80) & Chr(1) & Chr(&H81) & Chr(3)}
        Comprobar.Igual(CByte(2), reb.Invoke(f, mala), "checksum incorrecto")
        Comprobar.Igual(CByte(2), reb.Invoke(f, corta), "longitud incorrecta")
        Comprobar.Igual(CByte(0), reb.Invoke(f, buena), "trama correcta")
    End Sub

    <Prueba>
    Public Sub ConUnaKeyGrabadaDistintaElLoginSeRechaza()
        l.Abrir()
        f.eValKey.Text = "A0A1A2A3A4A5"
        f.cSelPosKey.Text = "5"
        ' Position 5 then holds A0A1A2A3A4A5 while the cards' trailers still hold the all-&HFF
        ' key, so logging in with key 5 must fail with error 1.
        l.Responde(f.cWriteKey, ">>> AnsWriteKeyE2P: 0x00")
        Comprobar.Igual("A0A1A2A3A4A5", f.a_6.Text, "key en la ficha de tarjeta maestra")
        f.chkLogin01.Checked = True
        f.chkReadBlock01.Checked = False
        f.cSelKeyNum01.Text = "5"
        l.BucleHasta(0, "Operacion terminada con errores", 1)
        Comprobar.Cierto(l.Aparece("Login: Error del lector - 1"), "login rechazado")
        f.eValKey.Text = "1"
        Programa.Pulsar(f.cWriteKey)
        Comprobar.Cierto(l.Aparece("Key incorrecta"), "key que no es hexadecimal")
    End Sub

    <Prueba>
    Public Sub IncrementarUnBloqueQueNoEsDeValorDaError()
        l.Abrir()
        ' Sector 2's data blocks are all zero on a new card. Zero fails the value-block check,
        ' since each value byte must be the complement of its copy four bytes on, so the increment
        ' answers 2.
        f.chkLogin03.Checked = True
        f.chkIncDec.Checked = True
        f.cSelSector03.Text = "Sector 2"
        f.txtIncrValue.Text = "00000010"
        l.BucleHasta(2, "Operacion terminada con errores", 1)
        Comprobar.Cierto(l.Aparece("Increment: el bloque no es un bloque de valor"), "no es un bloque de valor")
        f.chkIncDec.Checked = False
    End Sub

    <Prueba>
    Public Sub ElPuertoMemorizadoSeReabreAlArrancar()
        l.Cerrar()
        ' Button12 stores the selected index, 0, as the port to open on the next start.
        f.cSelCOM.SelectedIndex = 0
        Programa.Pulsar(f.Button12)
        Comprobar.Igual("0", Global.DraviDor.My.MySettings.Default.puerto_com, "puerto memorizado")
        Programa.OtroArranque(Sub(g) Comprobar.Igual(CByte(1), g.m_iPortType, "el segundo arranque abre el COM memorizado"))
        ' A saved index with no port behind it must be skipped while the start goes on. The
        ' setting is cleared afterwards so later starts open nothing.
        Global.DraviDor.My.MySettings.Default.puerto_com = "1"
        Programa.OtroArranque(Sub(g) Comprobar.Cierto(g.m_iPortType = 0 And g.DataGridView1.ColumnCount = 1, "un COM que ya no está no se abre y el arranque sigue"))
        Global.DraviDor.My.MySettings.Default.puerto_com = ""
    End Sub

    <Prueba>
    Public Sub PasarelaBioMax2_UDP_KSP_Servidor()
        l.Cerrar()
        f.chkBioMax2.Checked = True
        f.txtUDPAddr.Text = "127.0.0.1"
        l.Responde(f.cmdOpenUDP, "OpenPortUDP: OK")
        l.Responde(f.cmdTestLink, "BM>>> AnsTestNodeLink")
        l.Responde(f.cmdActivateRele, "BM>>> AnsActivateRelay")
        l.Responde(f.cTestLink, ">>> AnsTestLink")
        l.Responde(f.cmdCloseUDP, "ClosePort: OK")

        f.txtKSPAddr.Text = "127.0.0.1"
        l.Responde(f.cmdOpenKSP, "OpenPortKSP: OK")
        Comprobar.Cierto(l.Aparece(">>>NodeConnected"), "nodo conectado")
        l.Responde(f.cmdGetFrwVersion, "AnsGetFirmwareVersion")
        l.Responde(f.cTestLink, ">>> AnsTestLink")
        l.Responde(f.cmdCloseKSP, "ClosePort: OK")

        ' KPlus2 mode with direct mode must still let StartUp be answered. Reader Mode is set back
        ' afterwards for later tests.
        f.cSelMode.Text = "0x2x > KPlus2 Mode"
        f.chkDirectMode.Checked = True
        l.Responde(f.cmdOpenKSP, "OpenPortKSP: OK")
        l.Responde(f.cStartUp, ">>> AnsStartUp")
        l.Responde(f.cmdCloseKSP, "ClosePort: OK")
        f.cSelMode.Text = "0x4x > Reader Mode"

        l.Responde(f.cmdOpenSVR, "OpenServerTCP: OK")
        l.Responde(f.cmdCloseSVR, "ClosePort: OK")
        f.chkBioMax2.Checked = False
    End Sub
End Class
