Imports DraviDor

''' <summary>La codificación de tarjetas, el saldo y los UID memorizados, como los usa el usuario.</summary>
Friend Class TarjetasTests
    ''' <summary>
    ''' Every test in this class shares the one main form: the first access starts the program and
    ''' sets up the automatic answers to its message boxes, so each test must leave the form's
    ''' options as it found them.
    ''' </summary>
    Private ReadOnly f As form1 = Programa.Principal
    Private ReadOnly l As New Linea(f)

    ''' <summary>Establecer ya preparó la escritura: Iniciar con login y Stop tras escribir la primera tarjeta.</summary>
    Private Sub Codificar()
        ' With login on, the log cleared and tab 0 selected, the loop stops at the first write
        ' acknowledgement, which belongs to the block just prepared; an older acknowledgement
        ' cannot stop it early.
        f.chkLogin01.Checked = True
        f.listInfo.Items.Clear()
        l.BucleHasta(0, ">>> AnsWriteBlock: 0x00", 1)
    End Sub

    Private Function Saldo() As String
        ' "-" acts as a marker: the loop on tab 0 runs until a read replaces it. If nothing
        ' arrives within the loop's 30-second limit, "-" is returned and the caller's comparison
        ' fails.
        Dim antes As String = f.s_a.Text
        f.s_a.Text = "-"
        Programa.Pulsar(f.Button13)
        f.chkLogin01.Checked = True
        l.BucleHasta(0, Function() f.s_a.Text <> "-")
        Return f.s_a.Text
    End Function

    <Prueba>
    Public Sub ElBotonAmpliarMuestraYOcultaLasFichasDeTarjetas()
        Programa.Pulsar(f.Button15)
        ' The width only has to reach the tab control's right edge, so this check does not depend
        ' on an exact pixel count.
        Comprobar.Cierto(f.ClientSize.Width >= f.TabControl1.Right And f.Button15.Text = "<<", "ventana ancha")
        Programa.Pulsar(f.Button15)
        Comprobar.Cierto(f.ClientSize.Width = 562 And f.Button15.Text = ">>", "ventana estrecha")
    End Sub

    <Prueba>
    Public Sub TarjetaMaestraConSuChecksumYSuKeyGuardados()
        l.Abrir()
        f.a_2.Text = "1234"
        f.a_5.Text = "00A1"
        f.a_6.Text = "A0A1A2A3A4A5"
        Programa.Pulsar(f.Button3)
        Comprobar.Igual("3", f.a_4.Text, "dígito de control")
        Comprobar.Igual("691234020300A1A0A1A2A3A4A50001" & f.a_9.Text, f.txtWriteBlock.Text, "bloque de la tarjeta maestra")
        Comprobar.Igual("00A1", Global.DraviDor.My.MySettings.Default.cod_inst_calrazo, "código de instalación guardado")
        Comprobar.Igual("A0A1A2A3A4A5", Global.DraviDor.My.MySettings.Default.key_mifarekrd, "key guardada")
        Codificar()
        Comprobar.Cierto(l.Aparece("WriteBlock(&H04, &H" & f.txtWriteBlock.Text & ")"), "escrita en la tarjeta")
        f.a_5.Text = "FFFF"
        Programa.Pulsar(f.Button3)
        Comprobar.Igual("CE", f.a_9.Text, "checksum de una suma mayor que 255")
        f.a_6.Text = "A0A1A2A3A4"
        ' Pulsar calls OnClick through reflection, so an error in the click handler arrives
        ' wrapped in a reflection exception; Falla accepts any exception.
        Comprobar.Falla(Sub() Programa.Pulsar(f.Button3), "una key corta no se acepta")
    End Sub

    <Prueba>
    Public Sub TarjetasVirgenesConLaKeyEnElLector()
        l.Abrir()
        f.cSelSector01.Text = "Sector 5"
        f.a_6.Text = "B0B1B2B3B4B5"
        Programa.Pulsar(f.Button8)
        Comprobar.Igual("B0B1B2B3B4B5FF0780FFFFFFFFFFFFFF", f.txtWriteBlock.Text, "bloque de keys")
        f.chkLogin01.Checked = True
        ' Abrir cleared the log, so the first write acknowledgement belongs to the key block.
        l.BucleHasta(0, ">>> AnsWriteBlock: 0x00", 1)
        f.eValKey.Text = "B0B1B2B3B4B5"
        f.cSelPosKey.Text = "2"
        ' Responde clicks cWriteKey and fails unless the acknowledgement shows up in the log
        ' within five seconds.
        l.Responde(f.cWriteKey, ">>> AnsWriteKeyE2P: 0x00")
        f.listInfo.Items.Clear()
        f.cSelKeyNum01.Text = "2"
        f.chkReadBlock01.Checked = True
        l.BucleHasta(0, ">>> AnsReadBlock", 1)
        Comprobar.Cierto(l.Aparece(">>> AnsLogin: 0x00"), "login con la nueva key")
        ' Sector 1 and the read option are restored for the tests that follow.
        f.chkReadBlock01.Checked = False
        f.cSelSector01.Text = "Sector 1"
    End Sub

    <Prueba>
    Public Sub TarjetaDeConfiguracionGuardaSusAjustes()
        l.Abrir()
        f.c_2.Text = "0012"
        f.c_5.Text = "2"
        f.c_6.Text = "0A4"
        Programa.Pulsar(f.Button4)
        Comprobar.Igual("520012020", Left(f.txtWriteBlock.Text, 9), "cabecera")
        Comprobar.Igual(32, Len(f.txtWriteBlock.Text), "bloque completo")
        Comprobar.Igual("0A4", Global.DraviDor.My.MySettings.Default.calrazo_temp_Rele, "tiempo de relé guardado")
        Codificar()
        f.c_5.Text = "F"
        f.c_6.Text = "FFF"
        Programa.Pulsar(f.Button4)
        Comprobar.Igual("10", f.c_14.Text, "checksum de una suma mayor que 255")
    End Sub

    <Prueba>
    Public Sub TarjetasDeUsuarioAltaRapidaYSaldo()
        l.Abrir()
        f.U_2.Text = "0001"
        f.u_3.Text = "123"
        Programa.Pulsar(f.Button5)
        Comprobar.Igual("1000011232" & StrDup(22, "F"), f.txtWriteBlock.Text, "tarjeta de usuario")
        Codificar()
        f.r_2.Text = "0002"
        Programa.Pulsar(f.Button6)
        Comprobar.Igual("100002123" & "4" & StrDup(22, "F"), f.txtWriteBlock.Text, "alta rápida")
        f.tr_2.Text = "0003"
        f.tr_3.Text = "045"
        Programa.Pulsar(f.Button7)
        Comprobar.Igual("120003045" & "5" & StrDup(22, "F"), f.txtWriteBlock.Text, "tarjeta de saldo")
        f.listInfo.Items.Clear()
        Codificar()
    End Sub

    <Prueba>
    Public Sub SaldoEstablecidoConsultadoYRecargado()
        l.Abrir()
        f.txtsalval.Text = "100"
        Programa.Pulsar(f.Button9)
        Comprobar.Igual("640000009BFFFFFF6400000006F906F9", f.txtWriteBlock.Text, "bloque de valor")
        Codificar()
        Comprobar.Igual("100", Saldo(), "saldo consultado")
        f.s_r.Text = "50"
        Programa.Pulsar(f.Button14)
        Comprobar.Igual("150", f.n_s.Text, "nuevo saldo")
        Codificar()
        Comprobar.Igual("150", Saldo(), "saldo tras la recarga")
        f.cSelSector03.Text = "Sector 1"
        f.cSelIOBlock.Text = "Block 1"
        f.cSelIDBlock.Text = "Block 1"
        f.txtIncrValue.Text = "0000000A"
        f.chkLogin03.Checked = True
        f.chkIncDec.Checked = True
        f.listInfo.Items.Clear()
        l.BucleHasta(2, ">>> AnsIncrement: 0x00", 1)
        f.cSelIncDec.Text = "Decrement"
        f.txtIncrValue.Text = "ZZ"
        l.BucleHasta(2, "Operacion terminada con errores", 1)
        ' With zero seconds, Aparece checks the log once and does not wait. And evaluates both
        ' sides, so both checks always run.
        Comprobar.Cierto(l.Aparece("Valor incorrecto") And Not l.Aparece("AnsDecrement", 1, 0), "un valor que no es hexadecimal no se descuenta")
        f.cSelIncDec.Text = "Increment"
        ' The decrement failed, so the expected balance is 150 + 10 = 160.
        f.chkIncDec.Checked = False
        Comprobar.Igual("160", Saldo(), "saldo tras el bucle de valor")
    End Sub

    <Prueba>
    Public Sub LosUIDLeidosSeMemorizanUnaVezYSeExportanAExcel()
        l.Abrir()
        Programa.Pulsar(f.Button18)
        f.CheckBox2.Checked = True
        Comprobar.Igual("1", Global.DraviDor.My.MySettings.Default.memo_tarjetas, "opción guardada")
        f.chkLogin01.Checked = False
        ' The log is not cleared between the two loops, so the second loop stops at the fourth
        ' success. The repeated reads test that each UID is stored only once in the grid.
        l.BucleHasta(0, "Operacion realizada correctamente", 3)
        l.BucleHasta(0, "Operacion realizada correctamente", 4)
        Dim uids As String() = f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
        Comprobar.Igual("00A1B2C3D4|000BADCAFE|0012345678", String.Join("|", uids), "UID memorizados")
        Programa.Pulsar(f.Button16)
        ' Both kinds of line ending are turned into "|", so the comparison holds whichever one the
        ' export writes.
        Comprobar.Igual("UID|00A1B2C3D4|000BADCAFE|0012345678|", IO.File.ReadAllText("UID_memorizados.xls").Replace(vbCrLf, "|").Replace(vbLf, "|"), "libro exportado")
        f.CheckBox2.Checked = False
    End Sub

    <Prueba>
    Public Sub SalirPreguntaAntesDeCerrar()
        Programa.Mensajes.Clear()
        Programa.Respuestas.Enqueue(DialogResult.No)
        Programa.Pulsar(f.Button10)
        Programa.Respuestas.Enqueue(DialogResult.No)
        f.SalirToolStripMenuItem.PerformClick()
        Comprobar.Igual(2, Programa.Mensajes.Where(Function(m) m.StartsWith("¿Esta seguro de que desea salir?")).Count(), "pregunta al salir")
        Comprobar.Cierto(f.Visible, "sigue abierto al contestar que no")
    End Sub
End Class
