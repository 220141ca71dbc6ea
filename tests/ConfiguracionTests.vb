Imports DraviDor
Imports System.Drawing

''' <summary>El diálogo de configuración del lector, abierto desde form1 con la línea abierta.</summary>
Friend Class ConfiguracionTests
    Private ReadOnly f As form1 = Programa.Principal
    Private ReadOnly l As New Linea(f)

    ''' <summary>
    ''' Opens the line before the dialog, which talks to the reader as it opens. The second lambda
    ''' is the condition given to EnDialogo, the dialog's cmdGetCfg being enabled, before the test
    ''' body runs on the dialog.
    ''' </summary>
    Private Sub Configurar(ByVal prueba As Action(Of frmCALRAZOCfg))
        l.Abrir()
        Programa.EnDialogo(Of frmCALRAZOCfg)(Sub() Programa.Pulsar(f.cConfig), Function(d) d.cmdGetCfg.Enabled, prueba)
    End Sub

    <Prueba>
    Public Sub AlAbrirLeeLosTreintaParametrosYMuestraSusTextos()
        Configurar(Sub(d)
                       Comprobar.Igual("Configuracion del lector", d.Text, "título")
                       ' Parameter 7 reads &H00 and 15 reads &HA5 because the reader of
                       ' stubs/Lector starts from its factory configuration, which zeroes
                       ' parameters 1 to 30 and then sets only 15.
                       Comprobar.Igual("&H00", d.eParCfg_07.Text, "parámetro 7")
                       Comprobar.Igual("&HA5", d.eParCfg_15.Text, "parámetro 15")
                       ' Parameter 25 lies outside the 1 to 24 that reader has, so the reader
                       ' answers &HFE with no value, and the test expects dashes on a yellow box.
                       Comprobar.Igual("---", d.eParCfg_25.Text, "parámetro que el lector no tiene")
                       Comprobar.Igual("P25 RFU", d.lParCfg_25.Text, "etiqueta del parámetro")
                       Comprobar.Igual(Color.FromArgb(255, 255, 192).ToArgb(), d.eParCfg_25.BackColor.ToArgb(), "parámetro reservado en amarillo")
                       ' Gain and timeout share parameter 15. &HA5 is 101 00101 in binary, with
                       ' gain in the top three bits and timeout in the low five, so gain is 5 and
                       ' timeout is 5.
                       Comprobar.Igual("&H05", d.txtRF_Gan.Text, "ganancia RF")
                       Comprobar.Igual("-----", d.txtInfoRef.Text, "flash sin referencia")
                   End Sub)
    End Sub

    <Prueba>
    Public Sub UnParametroSeEstableceConSuBoton()
        Configurar(Sub(d)
                       d.eParCfg_05.Text = "&H12"
                       ' Red marks a text that differs from what the reader holds. The set button
                       ' sends it, and black follows once the reader answers with the parameter
                       ' number.
                       Comprobar.Igual(Color.Red, d.eParCfg_05.ForeColor, "rojo mientras difiere")
                       Programa.Pulsar(d.cmdSetCfg_05)
                       Comprobar.Igual(Color.Black, d.eParCfg_05.ForeColor, "negro cuando el lector lo acepta")
                       d.eParCfg_05.Text = ""
                       Programa.Pulsar(d.cmdGetCfg)
                       Comprobar.Igual("&H12", d.eParCfg_05.Text, "el lector lo guarda")
                       Programa.Mensajes.Clear()
                       ' Parameter 26 is one the reader rejects with &HFE, and the test expects
                       ' that to surface as this message.
                       Programa.Pulsar(d.cmdSetCfg_26)
                       Comprobar.Cierto(Programa.Mensajes.Contains("El lector no ha aceptado el parametro."), "parámetro que el lector no tiene")
                       ' The factory reset puts parameter 5 back to &H00, as the read below
                       ' checks. The reader keeps one configuration for all connections, so
                       ' without the reset later tests would see &H12.
                       Programa.Pulsar(d.cmdFacCfg)
                       Programa.Pulsar(d.cmdApplyCfg)
                       Comprobar.Cierto(l.Aparece(">>> AnsApplyCfg"), "configuración aplicada")
                       Programa.Pulsar(d.cmdGetCfg)
                       Comprobar.Igual("&H00", d.eParCfg_05.Text, "configuración de fábrica")
                       ' 300 does not fit in a byte, so the dialog must refuse it without sending,
                       ' leave the box red and give the buttons back.
                       d.eParCfg_05.Text = "300"
                       Programa.Mensajes.Clear()
                       Programa.Pulsar(d.cmdSetCfg_05)
                       Comprobar.Cierto(Programa.Mensajes.Contains("El lector no ha aceptado el parametro."), "un valor fuera de rango no se envía")
                       Comprobar.Cierto(d.cmdSetCfg_05.Enabled, "los botones vuelven")
                       Comprobar.Igual(Color.Red, d.eParCfg_05.ForeColor, "queda en rojo")
                   End Sub)
    End Sub

    <Prueba>
    Public Sub SeguridadSalidasYReles()
        Configurar(Sub(d)
                       d.eSecLevel.Text = "1"
                       d.eSecPass.Text = "2"
                       l.Responde(d.cSetSecurityLevel, "Secure AutomaticCFG(&H01, &H02)")
                       ' 256 and 300 both exceed a byte, so each press yields one rejection
                       ' message, two in all.
                       d.eSecPass.Text = "256"
                       d.txtOutTime.Text = "300"
                       Programa.Mensajes.Clear()
                       Programa.Pulsar(d.cSetSecurityLevel)
                       Programa.Pulsar(d.cmdActivateDigOut)
                       Comprobar.Igual(2, Programa.Mensajes.Where(Function(m) m = "El lector no ha aceptado el parametro.").Count(), "valores fuera de rango no se envían")
                       d.txtOutNum.Text = "1"
                       d.txtOutTime.Text = "5"
                       l.Responde(d.cmdActivateDigOut, "ActivateDigOut(&H01, &H05)")
                       l.Responde(d.cmdSwitchDigOutOn, "SwitchDigOut(&H01, &H01)")
                       l.Responde(d.cmdSwitchDigOutOff, "SwitchDigOut(&H01, &H00)")
                       Comprobar.Cierto(l.Aparece(">>> AnsSwitchDigOut", 2), "salida encendida y apagada")
                       d.txtRelNum.Text = "0"
                       d.txtRelTime.Text = "9"
                       l.Responde(d.cmdActivateRelay, ">>> AnsActivateRele")
                       l.Responde(d.cmdSwitchRelayOn, "SwitchRele(&H00, &H01)")
                       l.Responde(d.cmdSwitchRelayOff, "SwitchRele(&H00, &H00)")
                       Comprobar.Cierto(l.Aparece(">>> AnsSwitchRele", 2), "relé encendido y apagado")
                   End Sub)
    End Sub

    <Prueba>
    Public Sub GananciaYTimeoutRF()
        Configurar(Sub(d)
                       ' The reader stores these in parameter 15 as (3 << 5) Or 10 = &H6A. Gain
                       ' keeps three bits and timeout five, so only values up to 7 and 31 come
                       ' back as written.
                       d.txtRF_Gan.Text = "3"
                       d.txtRF_TOut.Text = "10"
                       Programa.Pulsar(d.cmdWriteCfgRF)
                       Programa.Esperar(Function() False, 0.5)
                       Programa.Pulsar(d.cmdReadCfgRF)
                       Comprobar.Igual("&H03|&H0A", d.txtRF_Gan.Text & "|" & d.txtRF_TOut.Text, "RF leída")
                   End Sub)
    End Sub

    <Prueba>
    Public Sub ProgramaUnS19YLeeSuReferencia()
        Dim s19 As String = IO.Path.GetFullPath("lector.s19")
        ' These lines are in S-record form: an S0 header, S1 records of byte count, 16-bit
        ' address, data and checksum, and an S9 end. The S123 record's count, 23 hex, covers 2
        ' address bytes, 32 data bytes and the checksum.
        IO.File.WriteAllLines(s19, {"S0030000FC",
            "S113E0000031303200000000004C4543544F5220B5",
            "S113E01043414C52415A4FFFFFFFFFFFFFFFFFFF00",
            "S113E100000102030405060708090A0B0C0D0E0F00",
            "S123E200FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF000102030405060708090A0B0C0D0E0F00",
            "S9030000FC"})
        Configurar(Sub(d)
                       Programa.Fichero = s19
                       Programa.Pulsar(d.cProgramar)
                       Comprobar.Cierto(d.txtInfoRef.Text.StartsWith("LECTOR") And d.txtInfoRef.Text.EndsWith(" v1.0.2"), "referencia del fichero")
                       Comprobar.Cierto(d.txtStatus2.Text.EndsWith(" OK"), "verificado: " & d.txtStatus2.Text)
                       d.txtInfoRef.Text = ""
                       Programa.Esperar(Function() False, 0.5)
                       Programa.Pulsar(d.cLeer)
                       Comprobar.Igual("LECTOR CALRAZO v1.0.2", d.txtInfoRef.Text, "referencia leída del lector")
                       ' Erasing fills the reader's flash with &HFF again, so the reference read
                       ' back is dashes, as when the dialog first opened.
                       Programa.Pulsar(d.cmdBorrar)
                       Programa.Pulsar(d.cLeer)
                       Comprobar.Igual("-----", d.txtInfoRef.Text, "flash borrada")
                   End Sub)
    End Sub
End Class
