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
        f.listInfo.Items.Clear()
        If f.m_iPortType = 0 Then Programa.Pulsar(f.cmdOpenCOM)
        Comprobar.Igual(CByte(1), f.m_iPortType, "línea serie abierta: " & String.Join(" | ", Registro()))
    End Sub

    <Prueba>
    Public Sub ElEscaneoListaYSeleccionaElCOMDelLector()
        Comprobar.Cierto(f.cSelCOM.Items.Contains("COM1"), "COM1 en la lista")
        Comprobar.Igual("COM1", f.cSelCOM.Text, "COM seleccionado")
    End Sub

    <Prueba>
    Public Sub PorElCOMResponden_TestLink_StartUp_FW_LEDs_ShutDown_WakeUp()
        Abrir()
        Comprobar.Cierto(Aparece("OpenPortCOM: OK"), "apertura")
        Responde(f.cTestLink, ">>> AnsTestLink")
        Responde(f.cStartUp, ">>> AnsStartUp")
        Responde(f.cGetFWVersion, ">>> AnsGetFWVersion: 0x010204")
        Responde(f.cLedGreen, "ActivateDigOut(&H00, &H64)")
        Responde(f.cLedRed, "ActivateDigOut(&H01, &H64)")
        Responde(f.cBeeper, "ActivateDigOut(&H03, &H64)")
        Comprobar.Igual(3, Registro().Count(Function(l) l = ">>> AnsActivateDigOut"), "respuestas de LEDs y zumbador")
        Responde(f.cShutDown, ">>> AnsShutDown")
        Responde(f.cWakeUp, ">>> AnsWakeUp")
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
End Class
