Imports DraviDor
Imports MySql.Data.MySqlClient

''' <summary>El soporte I.A.D., la licencia y las actualizaciones contra el servidor de stubs/app_db.sql.</summary>
Friend Class IadTests
    Private ReadOnly f As form1 = Programa.Principal

    Private Shared Function Servidor(ByVal sql As String, ParamArray valores() As Object) As Object
        Using c As New MySqlConnection("server=db.example;uid=app_user;password=<password>;database=app_db")
            c.Open()
            Dim cmd As New MySqlCommand(sql, c)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    <Prueba>
    Public Sub ElPrimerArranqueRegistraLaInstalacionYMuestraSuID()
        ' The highest id is taken as the installation that the first start of this run registered.
        Dim id As String = CStr(Servidor("select max(id) from iadbdc946111b3"))
        Comprobar.Igual(id, Global.DraviDor.My.MySettings.Default.id_iae, "id guardado")
        Comprobar.Igual(id, f.la_ID_IAD.Text, "id en la ventana")
        Comprobar.Igual("CALRAZO-Ges", Servidor("select Software from iadbdc946111b3 where id = @p0", id), "instalación registrada")
    End Sub

    <Prueba>
    Public Sub ElSiguienteArranqueMuestraElSoporteYAplicaLaOrden1()
        Dim id As String = Global.DraviDor.My.MySettings.Default.id_iae
        ' Support is set to run 90 days ahead with order 1 waiting. Clearing f_ult_cone and
        ' version makes the checks below prove that the second start writes both.
        Servidor("update iadbdc946111b3 set Fecha_hasta_asistencia = @p0, comando = '1', f_ult_cone = null, version = '' where id = @p1", Now.Date.AddDays(90), id)
        Programa.OtroArranque(Sub(g)
                Comprobar.Igual("Activa", g.est_Asis.Text, "estado de la asistencia")
                Comprobar.Cierto(g.asis_si.Visible And Not g.asis_no.Visible, "icono de asistencia activa")
                Comprobar.Igual("1", Global.DraviDor.My.MySettings.Default.ult_com_iad, "orden 1 aplicada")
                Comprobar.Igual("1", Servidor("select ult_com_rec from iadbdc946111b3 where id = @p0", id), "orden recibida informada")
                Comprobar.Igual(Now.Date, Servidor("select f_ult_cone from iadbdc946111b3 where id = @p0", id), "conexión informada")
                Comprobar.Igual("1.02.04", Servidor("select version from iadbdc946111b3 where id = @p0", id), "versión informada")
                Comprobar.Igual("1.02.04", g.ultima_version_Autorizada.Text, "versión autorizada")
            End Sub)
    End Sub

    <Prueba>
    Public Sub LaOrden0SuspendeLaLicenciaYAvisa()
        ' Support ended yesterday and order 0 waits, so the call below should suspend the licence
        ' and warn.
        Servidor("update iadbdc946111b3 set Fecha_hasta_asistencia = @p0, comando = '0' where id = @p1", Now.Date.AddDays(-1), Global.DraviDor.My.MySettings.Default.id_iae)
        Programa.Mensajes.Clear()
        f.IAD_recibe_intrucciones()
        Comprobar.Cierto(Programa.Mensajes.Any(Function(m) m.StartsWith("I.A.D. detecto una anomalia")), "aviso de suspensión")
        Comprobar.Igual("Caducada / Inactiva", f.est_Asis.Text, "asistencia caducada")
        Comprobar.Igual("0", Global.DraviDor.My.MySettings.Default.ult_com_iad, "orden 0 guardada")
        ' Puts '--' in comando so the row no longer holds order 0 when later tests start the
        ' program again.
        Servidor("update iadbdc946111b3 set comando = '--' where id = @p0", Global.DraviDor.My.MySettings.Default.id_iae)
    End Sub

    <Prueba>
    Public Sub RegistrarLaLicenciaSeRechaza()
        Dim r As registro = Global.DraviDor.My.MyProject.Forms.registro
        r.nserie.Text = r.Label9.Text
        r.registradoa.Text = "Empresa"
        r.email.Text = "cliente@example.com"
        Programa.Mensajes.Clear()
        Programa.Pulsar(r.Button1)
        Comprobar.Cierto(Programa.Mensajes.Any(Function(m) m.StartsWith("No se pudo validar la licencia")), "registro rechazado")
        Comprobar.Cierto(Global.DraviDor.My.MySettings.Default.registrado <> "1", "sin registrar")
    End Sub

    <Prueba>
    Public Sub UnaVersionNuevaMuestraElAvisoYSusDatos()
        ' Row 10 is made to offer a newer version. The Finally puts 1.02.04 back even if a check
        ' fails, so later starts see no update.
        Servidor("update versiones_Software set version = '1.02.05', mejoras = 'Nuevas tarjetas', fecha = '2026-12-01' where ID = 10")
        Try
            Programa.Pulsar(f.Label53)
            Dim a As Actualizacion = Global.DraviDor.My.MyProject.Forms.Actualizacion
            Comprobar.Cierto(f.P_Act.Visible, "aviso de actualización")
            Comprobar.Cierto(a.Visible, "ventana de actualización")
            Comprobar.Igual("CALRAZO-Ges|1.02.05|Nuevas tarjetas", a.soft.Text & "|" & a.ver.Text & "|" & a.mej.Text, "datos de la versión")
            Comprobar.Igual(#12/1/2026#, CDate(a.fech.Text), "fecha de la versión")
            Programa.Mensajes.Clear()
            ' The URL points at a local port where the download fails. Descargar_Archivo must
            ' return False and show exactly one message while both windows stay open.
            Comprobar.Cierto(Not a.Descargar_Archivo("http://127.0.0.1:9/setup.msi", IO.Path.GetFullPath("setup.msi")), "descarga fallida")
            Comprobar.Cierto(Programa.Mensajes.Count = 1 And f.Visible And a.Visible, "el error se muestra y el programa sigue abierto")
            a.Hide()
        Finally
            Servidor("update versiones_Software set version = '1.02.04' where ID = 10")
        End Try
        ' With the version back at 1.02.04, checking again must hide the notice.
        Programa.Pulsar(f.PictureBox13)
        Comprobar.Cierto(Not f.P_Act.Visible, "sin versión nueva no hay aviso")
        Global.DraviDor.My.MyProject.Forms.Actualizacion.Hide()
    End Sub

    <Prueba>
    Public Sub SinServidorCadaTrabajoTerminaSinError()
        ' Keeps the form's external connection so the Finally restores it for later tests.
        Dim antes As MySqlConnection = f.dbCon_ext
        ' This points at a server that doesn't answer, with a two second connect timeout, so each
        ' job below fails quickly. The test passes only if none of them throws.
        f.dbCon_ext = New MySqlConnection("server=localhost;port=9;uid=app_user;password=x;database=app_db;Connection Timeout=2")
        Try
            f.IAD_informa_ultima_conexion()
            f.IAD_recibe_intrucciones()
            f.existo_en_IAD()
            f.revisar_Actualizacion()
        Finally
            f.dbCon_ext = antes
        End Try
    End Sub
End Class
