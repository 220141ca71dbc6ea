Imports DraviDor

''' <summary>Los trabajos del lector, por los manejadores de form1, contra el lector de stubs/.</summary>
Friend Class LectorTests
    Private ReadOnly f As form1 = Programa.Principal

    Private Function Registro() As String()
        Return f.listInfo.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToArray()
    End Function

    Private Function Aparece(ByVal texto As String, Optional ByVal veces As Integer = 1, Optional ByVal segundos As Double = 5) As Boolean
        Return Programa.Esperar(Function() Registro().Count(Function(l) l.Contains(texto)) >= veces, segundos)
    End Function

    Private Sub Responde(ByVal boton As Control, ByVal respuesta As String)
        Programa.Pulsar(boton)
        Comprobar.Cierto(Aparece(respuesta), respuesta & " en el registro tras " & boton.Name)
    End Sub

    ''' <summary>Ejecuta el bucle AutoRun de la pestaña dada hasta que el registro muestra n veces el texto.</summary>
    Private Sub BucleHasta(ByVal pestana As Integer, ByVal texto As String, ByVal n As Integer)
        f.tabAutoRun.SelectedIndex = pestana
        Dim parar As New Timer With {.Interval = 100}
        Dim limite As Date = Now.AddSeconds(30)
        AddHandler parar.Tick, Sub()
                                   If Registro().Count(Function(l) l.Contains(texto)) >= n Or Now > limite Then
                                       parar.Stop()
                                       Programa.Pulsar(f.cmdStop)
                                   End If
                               End Sub
        parar.Start()
        Programa.Pulsar(f.cmdStart)
    End Sub

    Private Sub Abrir()
        Cerrar()
        Programa.Pulsar(f.cmdOpenCOM)
        Comprobar.Igual(CByte(1), f.m_iPortType, "línea serie abierta")
    End Sub

    Private Sub Cerrar()
        If f.m_iPortType <> 0 Then Programa.Pulsar(f.cmdCloseCOM)
        If f.chkBioMax2.Checked Then f.chkBioMax2.Checked = False
        f.listInfo.Items.Clear()
    End Sub

    <Prueba>
    Public Sub ElEscaneoListaYSeleccionaElCOMDelLector()
        Comprobar.Cierto(f.cSelCOM.Items.Contains("COM1"), "COM1 en la lista")
        Comprobar.Igual("COM1", f.cSelCOM.Text, "COM seleccionado")
    End Sub

    <Prueba>
    Public Sub PorElCOMResponden_TestLink_StartUp_FW_LEDs()
        Abrir()
        Comprobar.Cierto(Aparece("OpenPortCOM: OK"), "apertura")
        Responde(f.cTestLink, ">>> AnsTestLink")
        Responde(f.cStartUp, ">>> AnsStartUp")
        Responde(f.cGetFWVersion, ">>> AnsGetFWVersion: 0x010204")
        Responde(f.cLedGreen, "ActivateDigOut(&H00, &H64)")
        Responde(f.cLedRed, "ActivateDigOut(&H01, &H64)")
        Responde(f.cBeeper, "ActivateDigOut(&H03, &H64)")
        Comprobar.Igual(3, Registro().Count(Function(l) l = ">>> AnsActivateDigOut"), "respuestas de LEDs y zumbador")
        Responde(f.cmdCloseCOM, "ClosePort: OK")
    End Sub

    <Prueba>
    Public Sub BucleDeBloqueLeeCadaTarjetaPresentada()
        Abrir()
        f.chkLogin01.Checked = True
        f.chkReadBlock01.Checked = True
        BucleHasta(0, ">>> AnsReadBlock: 0x", 3)
        Comprobar.Cierto(Aparece("UID:  A1 B2 C3 D4") And Aparece("UID:  0B AD CA FE") And Aparece("UID:  12 34 56 78"), "las tres tarjetas")
        Comprobar.Cierto(Aparece(">>> AnsLogin: 0x00", 3), "login con la clave de transporte")
    End Sub

    <Prueba>
    Public Sub BucleDeSectorEscribeYLeeElSectorDeCadaTarjeta()
        Abrir()
        f.chkLogin02.Checked = True
        f.chkWriteSector.Checked = True
        f.chkReadSector.Checked = True
        f.cSelSector02.Text = "Sector 3"
        f.txtWriteSector0.Text = StrDup(32, "1")
        f.txtWriteSector1.Text = StrDup(32, "2")
        f.txtWriteSector2.Text = StrDup(32, "3")
        BucleHasta(1, ">>> AnsReadSector", 3)
        f.chkWriteSector.Checked = False
        f.listInfo.Items.Clear()
        BucleHasta(1, ">>> AnsReadSector", 3)
        Comprobar.Cierto(Aparece("Block1 - 0x" & StrDup(32, "2"), 3), "lo escrito se lee en las tres tarjetas")
        f.chkReadSector.Checked = False
        f.chkLogin02.Checked = False
    End Sub

    <Prueba>
    Public Sub PorTCPEnLaDireccionEscritaRespondeElLector()
        Cerrar()
        f.txtTCPAddr.Text = "127.0.0.1"
        Responde(f.cmdOpenTCP, "OpenPortTCP: OK")
        Responde(f.cTestLink, ">>> AnsTestLink")
        Responde(f.cmdCloseTCP, "ClosePort: OK")
    End Sub

    <Prueba>
    Public Sub ConElLectorApagadoElBucleNoArrancaPorFaltaDeRespuesta()
        Abrir()
        Responde(f.cShutDown, ">>> AnsShutDown")
        Programa.Mensajes.Clear()
        Programa.Pulsar(f.cmdStart)
        Comprobar.Cierto(Aparece("TestNodeLink: Sin respuesta del lector"), "sin respuesta en el registro")
        Comprobar.Cierto(Programa.Mensajes.Contains("No se puede iniciar: el lector no responde"), "aviso de que no arranca")
        Programa.Pulsar(f.cGetFWVersion)
        Comprobar.Cierto(Aparece("AnsGetFWVer: Sin respuesta del lector"), "versión sin respuesta tras el reintento")
        Responde(f.cWakeUp, ">>> AnsWakeUp")
        Responde(f.cTestLink, ">>> AnsTestLink")
    End Sub

    <Prueba>
    Public Sub UnaTramaConElChecksumMalSeDescarta()
        Dim reb As Reflection.MethodInfo = GetType(form1).GetMethod("RebTrama", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim buena As Object() = {Chr(2) & Chr(&H80) & Chr(0) & Chr(&H80) & Chr(3)}
        Dim mala As Object() = {Chr(2) & Chr(&H80) & Chr(0) & Chr(&H81) & Chr(3)}
        Dim corta As Object() = {Chr(2) & Chr(&H80) & Chr(1) & Chr(&H81) & Chr(3)}
        Comprobar.Igual(CByte(2), reb.Invoke(f, mala), "checksum incorrecto")
        Comprobar.Igual(CByte(2), reb.Invoke(f, corta), "longitud incorrecta")
        Comprobar.Igual(CByte(0), reb.Invoke(f, buena), "trama correcta")
    End Sub

    <Prueba>
    Public Sub ConUnaKeyGrabadaDistintaElLoginSeRechaza()
        Abrir()
        f.eValKey.Text = "A0A1A2A3A4A5"
        f.cSelPosKey.Text = "5"
        Responde(f.cWriteKey, ">>> AnsWriteKeyE2P: 0x00")
        Comprobar.Igual("A0A1A2A3A4A5", f.a_6.Text, "key en la ficha de tarjeta maestra")
        f.chkLogin01.Checked = True
        f.chkReadBlock01.Checked = False
        f.cSelKeyNum01.Text = "5"
        BucleHasta(0, "Operacion terminada con errores", 1)
        Comprobar.Cierto(Aparece("Login: Error del lector - 1"), "login rechazado")
        f.eValKey.Text = "1"
        Programa.Pulsar(f.cWriteKey)
        Comprobar.Cierto(Aparece("Key incorrecta"), "key que no es hexadecimal")
    End Sub

    <Prueba>
    Public Sub IncrementarUnBloqueQueNoEsDeValorDaError()
        Abrir()
        f.chkLogin03.Checked = True
        f.chkIncDec.Checked = True
        f.cSelSector03.Text = "Sector 2"
        f.txtIncrValue.Text = "00000010"
        BucleHasta(2, "Operacion terminada con errores", 1)
        Comprobar.Cierto(Aparece("Increment: el bloque no es un bloque de valor"), "no es un bloque de valor")
        f.chkIncDec.Checked = False
        f.chkLogin03.Checked = False
    End Sub

    <Prueba>
    Public Sub ElPuertoMemorizadoSeReabreAlArrancar()
        Cerrar()
        f.cSelCOM.SelectedIndex = 0
        Programa.Pulsar(f.Button12)
        Comprobar.Igual("0", Global.DraviDor.My.MySettings.Default.puerto_com, "puerto memorizado")
        Programa.OtroArranque(Sub(g) Comprobar.Igual(CByte(1), g.m_iPortType, "el segundo arranque abre el COM memorizado"))
        Global.DraviDor.My.MySettings.Default.puerto_com = ""
    End Sub

    <Prueba>
    Public Sub PasarelaBioMax2_UDP_KSP_Servidor()
        Cerrar()
        f.chkBioMax2.Checked = True
        f.txtUDPAddr.Text = "127.0.0.1"
        Responde(f.cmdOpenUDP, "OpenPortUDP: OK")
        Responde(f.cmdTestLink, "BM>>> AnsTestNodeLink")
        Responde(f.cmdActivateRele, "BM>>> AnsActivateRelay")
        Responde(f.cTestLink, ">>> AnsTestLink")
        Responde(f.cmdCloseUDP, "ClosePort: OK")

        f.txtKSPAddr.Text = "127.0.0.1"
        Responde(f.cmdOpenKSP, "OpenPortKSP: OK")
        Comprobar.Cierto(Aparece(">>>NodeConnected"), "nodo conectado")
        Responde(f.cmdGetFrwVersion, "AnsGetFirmwareVersion")
        Responde(f.cTestLink, ">>> AnsTestLink")
        Responde(f.cmdCloseKSP, "ClosePort: OK")

        f.cSelMode.Text = "0x2x > KPlus2 Mode"
        f.chkDirectMode.Checked = True
        Responde(f.cmdOpenKSP, "OpenPortKSP: OK")
        Responde(f.cStartUp, ">>> AnsStartUp")
        Responde(f.cmdCloseKSP, "ClosePort: OK")
        f.cSelMode.Text = "0x4x > Reader Mode"

        Responde(f.cmdOpenSVR, "OpenServerTCP: OK")
        Responde(f.cmdCloseSVR, "ClosePort: OK")
        f.chkBioMax2.Checked = False
    End Sub
End Class
