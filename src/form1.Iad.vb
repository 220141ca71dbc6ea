Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports BioNetNS
Imports BioKsaNS

Imports System.Data.OleDb

Imports MySql.Data.MySqlClient

Imports System.IO ' para poder guardar en archivos de texto


Partial Class form1
    Inherits System.Windows.Forms.Form
    ' FUNCIONES PARA BASE DE DATOS DE remarkieters CALRAZO-GES

#Region "I.A.D. 'INTELLIGENCIA ARTIFICIAL DIGITAL'"

#Region "FUNCIONES GENERALES"

    ''' <summary>
    ''' Stamps today's date and the running version on this client's licence row. Any failure to
    ''' open the connection ends the call silently, so the program keeps working offline.
    ''' </summary>
    Public Sub IAD_informa_ultima_conexion()
        Dim ultima_conexion As String

        ' Informa a la base de datos del proveedor que se Ha conectado al servidor del proveedor de soporte
        ' poniendo la fecha que se conecto.
        ' Condición == La ID se utiliza para identificar al cliente del Proveedor de licencia, esta ID 
        ' debe relacionarse con el nº de máquina.

        If dbCon_ext IsNot Nothing Then
            ' Closed first because opening an already open connection throws.
            dbCon_ext.Close()
        End If
        Try
            ' If dbCon_ext is Nothing, the exception is caught here and the call ends.
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim sSQL As New MySqlCommand
        sSQL.Connection = dbCon_ext
        'fecha actual
        ultima_conexion = Format(Now.Date(), "yyyy/MM/dd")

        sSQL.CommandText = "update iadbdc946111b3 set f_ult_cone = @f_ult_cone, version = @version where id = @id;"
        sSQL.Parameters.AddWithValue("@f_ult_cone", ultima_conexion)
        sSQL.Parameters.AddWithValue("@version", versiondcpr.Text)
        sSQL.Parameters.AddWithValue("@id", My.Settings.id_iae)
        sSQL.CommandType = CommandType.Text
        sSQL.ExecuteNonQuery()
        dbCon_ext.Close()
    End Sub

    ''' <summary>
    ''' Reads the pending command, message and support end date for this client's id, then applies
    ''' them through IAD_Actua. If there are several matching rows, the last one read wins.
    ''' </summary>
    Public Sub IAD_recibe_intrucciones()
        'Verifica si el proveedor de licencias ha enviado alguna instruccion al usuario.. Si es asi, ejecuta estas
        'Comandos:
        '   "bloqueo atomatico del programa por FRAUDE DETECTADO (eliminación de soporte informatico) y ENVIA ESTO: 0"

        '   "desbloqueo del programa por revision de tarifas sin mensaje  y ENVIA esto: 1"

        '   "desbloqueo del programa por revision de tarifas CON mensaje  Y NECESITA una contraseña  y ENVIA esto: 2"

        'Revision del comando enviado por el Proveedor

        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If
        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try
        Dim sSQL2 As New MySqlCommand
        Dim LeerSQL As IDataReader

        sSQL2.Connection = dbCon_ext

        sSQL2.CommandText = "select * from iadbdc946111b3 where ID = @id;"
        sSQL2.Parameters.AddWithValue("@id", My.Settings.id_iae)
        sSQL2.CommandType = CommandType.Text
        ' If the query fails, the command saved from an earlier run is applied instead.
        Try
            LeerSQL = sSQL2.ExecuteReader
        Catch
            Try
                IAD_Actua()
            Catch

            End Try
            Exit Sub
        End Try

        Do While LeerSQL.Read
            Try 'intento conseguir datos de comando y mensaje
                comando_iad = LeerSQL("comando")
                mensaje_iad = LeerSQL("mensaje")
                ' A missing or unconvertible support date only marks it "Sin determinar". The
                ' command read just before is still kept.
                Try
                    fecha_fin_asis = LeerSQL("Fecha_hasta_asistencia")
                    f_hasta_Asis.Text = LeerSQL("Fecha_hasta_asistencia")
                    My.Settings.fecha_hasta_Asistencia = fecha_fin_asis
                Catch ex As Exception
                    f_hasta_Asis.Text = "Sin determinar"

                End Try

            Catch ex As Exception
                ' A failed read of comando or mensaje also falls back to the saved state.
                Try
                    IAD_Actua()
                Catch

                End Try

                Exit Sub
            End Try

        Loop
        LeerSQL.Close()

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        If My.Settings.ult_com_iad = comando_iad Then
            'no se informa de nada si ya se ha implementado el comando
        Else
            iad.Text = "I.A.D.: Ejecutando Instrucciones ..."
            IAD_informa_comando_recibido()
        End If

        IAD_Actua()


        LeerSQL = Nothing
        dbCon_ext.Close()
    End Sub
    ''' <summary>
    ''' Applies the support state and the current command. Every outcome depends only on
    ''' comando_iad, fecha_fin_asis and saved settings, so it also works when the server could not
    ''' be read.
    ''' </summary>
    Public Sub IAD_Actua()

        ' An empty setting means no version was ever authorised, so the first licensed version is
        ' shown.
        If My.Settings.ult_version_Autorizada = "" Then
            ultima_version_Autorizada.Text = "1.02.01" 'espongo esta porque es la primera versión con sistema de licencia permanente con control por 
            'inteligencia artificial digital (IAD)
        Else
            ultima_version_Autorizada.Text = My.Settings.ult_version_Autorizada
        End If


        ' 01/01/2000 means no date was read from the server, so the last saved support end date is
        ' used.
        If fecha_fin_asis = "01/01/2000" Then
            fecha_fin_asis = My.Settings.fecha_hasta_Asistencia
        End If

        If f_hasta_Asis.Text = "Sin determinar" Then

            Button11.Enabled = False
            asis_si.Visible = False
            asis_cuidado.Visible = False
            asis_no.Visible = False
            asis_nose.Visible = True

        Else
            ' Support counts as active only while the end date is strictly after today. A date
            ' equal to today already shows as expired.
            If fecha_fin_asis > Now.Date Then

                est_Asis.Text = "Activa"
                comen_asis.Text = "Su sistema esta Actualizado y Operativo."
                asis_si.Visible = True
                asis_cuidado.Visible = False
                asis_no.Visible = False
                asis_nose.Visible = False

                'registro la ultima version autorizada
                IAD_informa_ultima_version_permitida()

            Else

                est_Asis.Text = "Caducada / Inactiva"
                comen_asis.Text = "Su sistema No esta Actualizado y no tiene contratada la Asistencia Tecnica Online. Por favor no actualize su software."
                asis_si.Visible = False
                asis_cuidado.Visible = False
                asis_no.Visible = True
                asis_nose.Visible = False

            End If
        End If

        '*************************EJECUCION DE comando_iad**************************'

        If comando_iad = "--" Then
            comando_iad = My.Settings.ult_com_iad
        End If

        Select Case comando_iad

            Case "0" 'La licencia se tiene que bloquear automaticamente,  se ha detectado fraude y no tiene soporte informativo contratado
                'borro:
                'El numero de serie...
                'El estado de registro a 0 = No registrado

                If My.Settings.registrado = "1" Then ' Se ha registrado alguna vez en realidad


                    My.Settings.n_serie = "0" 'borro el numero de serie 
                    My.Settings.registrado = "0" 'borro el estado de registro
                    My.Settings.prueba = "1" 'pongo el estado del programa en modo prueba
                    My.Settings.f_prueba = Now.Date 'le pongo el dia de hoy de inicio de prueba

                    My.Settings.Save()
                End If


                Try
                Catch

                End Try


                Try
                Catch

                End Try
                MsgBox("I.A.D. detecto una anomalia en este producto." & vbNewLine & "Su licencia fue temporalmente suspendida.." & vbNewLine & "Solo dispone de unos dias hasta el BLOQUEO TOTAL del equipo.", MsgBoxStyle.Critical, "I.A.D.")

                ' Saved so that the next check does not report the same command again.
                My.Settings.ult_com_iad = comando_iad
                My.Settings.Save()

            Case "1"
                'dejo funcionando el programa
                My.Settings.ult_com_iad = comando_iad
                My.Settings.Save()

            ' "2" currently changes nothing, not even the saved command.
            Case "2"

        End Select
    End Sub
    Public Sub IAD_informa_comando_recibido()

        ' Informa a la base de datos del proveedor del ultimo comando recibido.
        ' Condición == La ID se utiliza para identificar al cliente del Proveedor de licencia, esta ID 
        ' debe relacionarse con el nº de máquina.

        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If
        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim sSQL As New MySqlCommand
        sSQL.Connection = dbCon_ext

        ' Records which command this client has received, keyed by its id.
        sSQL.CommandText = "update iadbdc946111b3 set ult_com_rec = @ult_com_rec where id = @id;"
        sSQL.Parameters.AddWithValue("@ult_com_rec", comando_iad)
        sSQL.Parameters.AddWithValue("@id", My.Settings.id_iae)
        sSQL.CommandType = CommandType.Text
        sSQL.ExecuteNonQuery()
        dbCon_ext.Close()


    End Sub
    Public Sub IAD_informa_ultima_version_permitida()
        Dim ultima_conexion As String
        ' Informa a la base de datos del proveedor de la ultima version autorizada.
        ' Condición == La ID se utiliza para identificar al cliente del Proveedor de licencia, esta ID 
        ' debe relacionarse con el nº de máquina.

        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If
        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim sSQL As New MySqlCommand
        sSQL.Connection = dbCon_ext
        'fecha actual
        ultima_conexion = Format(Now.Date(), "yyyy/MM/dd")
        sSQL.CommandText = "update iadbdc946111b3 set ult_version_autorizada = @ult_version_autorizada where id = @id;"
        sSQL.Parameters.AddWithValue("@ult_version_autorizada", versiondcpr.Text)
        sSQL.Parameters.AddWithValue("@id", My.Settings.id_iae)


        sSQL.CommandType = CommandType.Text
        sSQL.ExecuteNonQuery()
        ' The local setting is overwritten only after the remote update succeeded, because a
        ' failed ExecuteNonQuery leaves this method before this line.
        My.Settings.ult_version_Autorizada = versiondcpr.Text
        ultima_version_Autorizada.Text = My.Settings.ult_version_Autorizada
        My.Settings.Save()
        dbCon_ext.Close()

    End Sub

    ''' <summary>
    ''' Looks up the licence row by machine number, serial and company. If it is found, it stores
    ''' the id in settings and in the encrypted file. If not, it creates the row through
    ''' insertar_ID_en_IAD, which calls back here to read the new id.
    ''' </summary>
    Public Sub existo_en_IAD()

        'Cada vez que se intenta registrar una licencia, se verifica si existe en el servidor de licencias

        'verifico si ya fue creada previamente la ID.


        Dim LeerSQL As IDataReader
        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If
        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try
        ' pues ya me conecte, con anterioridad

        Dim sSQL As New MySqlCommand
        sSQL.Connection = dbCon_ext
        sSQL.CommandText = "select * from iadbdc946111b3 where (n_maquina = @n_maquina) and ( n_serie = @n_serie) and ( empresa = @empresa)"
        sSQL.Parameters.AddWithValue("@n_maquina", registro.nmaquina.Text)
        sSQL.Parameters.AddWithValue("@n_serie", My.Settings.n_serie)
        sSQL.Parameters.AddWithValue("@empresa", My.Settings.empresa)
        sSQL.CommandType = CommandType.Text
        Try
            LeerSQL = sSQL.ExecuteReader
        Catch
            Exit Sub
        End Try
        Do While LeerSQL.Read
            Try ' existe , y podria facilitarme la ID
                My.Settings.id_iae = LeerSQL("id")
                My.Settings.Save()
                Dim Encrip As New encriptador
                'sin descartar que el usuario ha hecho crak a la ID guardada en el Settigs, lo renuevo de nuevo.
                Dim ruta As String = "c:\infokrdges\configuracion\IAD.dp"
                If File.Exists(ruta) Then 'existe
                    Try ' luego lo borro, lo abro y grabo la nueva ID encriptado..
                        ' Deleted first because FileMode.OpenOrCreate does not truncate. A shorter
                        ' new value would otherwise leave old trailing bytes in the file.
                        File.Delete(ruta) ' lo borro para sustituirlo por el nuevo.
                    Catch ex As Exception
                        ' No se pudo eliminar el archivo
                    End Try
                End If

                Dim fs As FileStream
                Dim sw As StreamWriter
                Dim SecretoID As String
                SecretoID = Encrip.EncriptarCadena(My.Settings.id_iae)

                fs = File.Open(ruta, FileMode.OpenOrCreate, FileAccess.Write)
                sw = New StreamWriter(fs)
                sw.Write(SecretoID)
                sw.Close()

            Catch

            End Try

        Loop
        LeerSQL.Close()
        LeerSQL = Nothing
        dbCon_ext.Close()
        ' si aun no fue creado el registro de ID, lo creo.

        xx_sal += 1

        ' xx_sal bounds the mutual calls with insertar_ID_en_IAD. On the third pass no further
        ' insert is tried. Nothing in this file resets it.
        If xx_sal = 3 Then
            Exit Sub
        End If

        ' en caso de no existir la licencia la creo.  
        If My.Settings.id_iae = "" Then 'Si no existe la ID Creada , la creo, y registro en la base de datos del proveedor de licencia.
            insertar_ID_en_IAD()
        Else
            la_ID_IAD.Text = My.Settings.id_iae
        End If

    End Sub
    ''' <summary>
    ''' Inserts a new licence row for this machine, serial and company, then calls existo_en_IAD to
    ''' read back the id the server assigned.
    ''' </summary>
    Public Sub insertar_ID_en_IAD()


        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        ' Registra la ID en la base de datos del proveedor de licencia
        ' poniendo la fecha que se conecto.
        ' Condición == La ID se utiliza para identificar al cliente del Proveedor de licencia, esta ID 
        ' debe relacionarse con el nº de máquina.

        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If
        Try
            dbCon_ext.Open()
        Catch
            Exit Sub
        End Try


        Dim sSQL As New MySqlCommand
        sSQL.Connection = dbCon_ext
        'fecha actual
        Dim Ahora As String
        Ahora = Format(Now.Date(), "yyyy/MM/dd")
        
        Dim fff As Date = #01/01/2009#
        Try 'Si el usuario hace crak del Setting sin tener licencia, se corta la licencia..
            ' An empty support date is given 01/01/2009. An earlier date is then replaced by
            ' today. The Try blocks absorb conversion errors from the setting's stored value.
            If My.Settings.fecha_hasta_Asistencia = "" Then
                My.Settings.fecha_hasta_Asistencia = fff
            End If

        Catch
        End Try

        Try 'Si el usuario hace crak del Setting sin tener licencia, se corta la licencia..
            If My.Settings.fecha_hasta_Asistencia < fff Then
                My.Settings.fecha_hasta_Asistencia = Ahora
            End If
        Catch ex As Exception

        End Try

        Dim sustituto As String
        sustituto = Format(CDate(My.Settings.fecha_hasta_Asistencia), "yyyy/MM/dd")
        ' Turns the formatted date into yyyy-MM-dd for the date column, for example 2009/01/01
        ' becomes 2009-01-01.
        sustituto = Replace(sustituto, "/", "-")
        sSQL.CommandText = "INSERT INTO iadbdc946111b3 (version,Software,n_maquina,n_serie,empresa,f_1_conec,fecha_hasta_Asistencia,ult_version_autorizada,f_ult_cone) values(@version,'CALRAZO-Ges',@n_maquina,@n_serie" _
            & ",@empresa,@f_1_conec,@fecha_hasta_Asistencia" _
            & ",@ult_version_autorizada,@f_ult_cone)"
        sSQL.Parameters.AddWithValue("@version", versiondcpr.Text)
        sSQL.Parameters.AddWithValue("@n_maquina", registro.nmaquina.Text)
        sSQL.Parameters.AddWithValue("@n_serie", My.Settings.n_serie)
        sSQL.Parameters.AddWithValue("@empresa", My.Settings.empresa)
        sSQL.Parameters.AddWithValue("@f_1_conec", Ahora)
        sSQL.Parameters.AddWithValue("@fecha_hasta_Asistencia", sustituto)
        sSQL.Parameters.AddWithValue("@ult_version_autorizada", My.Settings.ult_version_Autorizada)
        sSQL.Parameters.AddWithValue("@f_ult_cone", Ahora)

        sSQL.CommandType = CommandType.Text
        sSQL.ExecuteNonQuery()

        If xx_sal = 3 Then
            Exit Sub
        End If
        dbCon_ext.Close()

        ' si acabo de crearlo vuelvo a verificarlo.
        existo_en_IAD()

    End Sub
   

    ''' <summary>
    ''' Returns True when a licence row matches all four values and has a non-empty id_usuario. Any
    ''' query error leaves devuelto as Nothing, which compares equal to "" and gives False. A
    ''' failure to open the connection is not caught here and reaches the caller.
    ''' </summary>
    Public Function EXISTE_licencia(MAQUINA As String, N_SERIE As String, EMAIL As String, EMPRESA As String) As Boolean
        ' es una copia de la licencia remota IAD_EXISTE_Registro, comprueba con estos datos
        ' si la licencia existe en el servidor.
        Dim devuelto As String
        Conexion_externa()
        Dim LeerSQL As IDataReader
        If dbCon_ext IsNot Nothing Then
            dbCon_ext.Close()
        End If
        dbCon_ext.Open()
        Try
            Dim sSQL As New MySqlCommand
            sSQL.Connection = dbCon_ext
            sSQL.CommandText = "SELECT * FROM `n_licenciabdc946111b3` WHERE (N_MAQUINA = @maquina) AND  ( N_SERIE = @n_serie ) AND ( EMAIL_cliente = @email) AND ( EMPRESA = @empresa);"
            sSQL.Parameters.AddWithValue("@maquina", MAQUINA)
            sSQL.Parameters.AddWithValue("@n_serie", N_SERIE)
            sSQL.Parameters.AddWithValue("@email", EMAIL)
            sSQL.Parameters.AddWithValue("@empresa", EMPRESA)
            sSQL.CommandType = CommandType.Text

            LeerSQL = sSQL.ExecuteReader
            Do While LeerSQL.Read
                devuelto = LeerSQL("id_usuario")
                id_usuario_licencia = devuelto
                My.Settings.Save()
            Loop
            LeerSQL.Close()
            LeerSQL = Nothing

        Catch

        End Try
        dbCon_ext.Close()
        If devuelto <> "" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Uses the model of the first disk drive with a non-empty model. If WMI throws, the error is
    ''' shown and the machine number is still derived from whatever modelo_disco already holds.
    ''' </summary>
    Public Sub VolumeSerialNumber()
        Try
            Dim oMOS As New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")

            Dim discoduro As discoduro

            For Each HDmanagmentObject As System.Management.ManagementObject In oMOS.Get()
                discoduro = New discoduro
                discoduro.Tipo = HDmanagmentObject("InterfaceType").ToString
                discoduro.Modelo = HDmanagmentObject("Model").ToString
                modelo_disco = discoduro.Modelo ' lo guardare en setting para controlar
                If discoduro.Modelo <> "" Then
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try

        PasaANumerosH(modelo_disco)

    End Sub

    ''' <summary>
    ''' Builds the machine number from the two-digit hex ASCII codes of the model text. For example,
    ''' "ST1000" gives "535431303030".
    ''' </summary>
    Public Function PasaANumerosH(ByVal texto As String) As String
        Dim letrasDH As String = ""
        ' comentarios
        ' Dentro de la función simplemente declaramos una variable de cadena a vacío, y una variable de tipo Long, 
        ' que almacenará el total de caracteres de la cadena. 
        ' Con el ciclo For averiguamos el código hexadecimal de cada carácter, que se va sumando a la cadena. 
        ' Cuando se sale del ciclo, la función retorna la cadena con la conversión de caracteres a código hexadecimal.
        Dim Str As String = ""
        Dim longitud As Long
        Dim i As Long
        longitud = Len(texto)
        For i = 1 To longitud
            letrasDH = Hex$(Asc(Mid(texto, i, 1)))
            If Len(letrasDH) = 1 Then
                letrasDH = "0" & letrasDH
            End If
            Str = Str & letrasDH
        Next

        ' pasando de letras a numeros obtenemos el nº de maquina del ordenador en el que se esta instalando
        letrasDH = Mid(Str, 1, 30)  ' letras

        Dim v1, v2, v3, v4, v5, v6, v7, v8 As Integer
        ' para comunicarme con el exe de licencia
        Dim c1, c2, c3, c4 As String

        ' averiguamos en que letras se basa el codigo hexadecimal de letras, pasamos de letras hexacodificadas a NUMEROS CODIFICADOS.
        ' OJO ==> valor entre 0 y 9999 (0000 a 9999)

        v1 = 899 - Val(Mid(Str, 1, 1)) * 33
        v2 = 999 - Val(Mid(Str, 12, 1)) * 13
        v3 = 919 - Val(Mid(Str, 3, 1)) * 7
        v4 = 999 - Val(Mid(Str, 14, 1)) * 31
        v5 = 939 - Val(Mid(Str, 25, 1)) * 75
        v6 = 999 - Val(Mid(Str, 6, 1)) * 33
        v7 = 699 - Val(Mid(Str, 27, 1)) * 73
        v8 = 999 - Val(Mid(Str, 18, 1)) * 72
        '                                       OJO  VALOR ÚNICO
        registro.nmaquina.Text = v1 & "-" & v2 & "-" & v3 & "-" & v4 & "-" & v5 & "-" & v6 & "-" & v7 & "-" & v8

        ' ahora me comunico con el exe de licencia para que sea este el que facilite el n de serie a introducir

        c1 = v1 + 343 - (v5)
        c2 = v2 + PAS_LECTOR + (v3 - 77) * 4
        c3 = v4 + 82 + (v6 + 25 - v1)
        c4 = v7 + v8 * 3 - 4

        ' me comunico con el exe de licencia 
        registro.Label9.Text = "KRDG-" & (Hex(c1)) & "-" & (Hex(c2)) & "-" & (Hex(c3)) & "-" & (Hex(c4))

        ' Returns the first 30 hex digits, which is up to 15 model characters. VolumeSerialNumber
        ' ignores this value and uses only the labels set above.
        Return letrasDH
    End Function


#End Region

#End Region


    ''' <summary>
    ''' Repopulates each block list for the new sector and then resets its selection. The defaults
    ''' differ per list: BD starts at Block 1.
    ''' </summary>
    Private Sub cSelSector01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cSelSector01.SelectedIndexChanged
        IniSelBlock(Me.cSelRBlock01, GetSector(Me.cSelSector01))
        IniSelBlock(Me.cSelWBlock, GetSector(Me.cSelSector01))

        IniSelBlock(Me.cSelBOBlock, GetSector(Me.cSelSector01))
        IniSelBlock(Me.cSelBDBlock, GetSector(Me.cSelSector01))

        Me.cSelRBlock01.Text = "Block 0"
        Me.cSelWBlock.Text = "Block 0"

        Me.cSelBOBlock.Text = "Block 0"
        Me.cSelBDBlock.Text = "Block 1"
    End Sub

    Private Sub cSelSector02_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cSelSector02.SelectedIndexChanged

    End Sub

    Private Sub cSelSector03_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cSelSector03.SelectedIndexChanged
        IniSelBlock(Me.cSelRBlock03, GetSector(Me.cSelSector03))

        IniSelBlock(Me.cSelIOBlock, GetSector(Me.cSelSector03))
        IniSelBlock(Me.cSelIDBlock, GetSector(Me.cSelSector03))
        IniSelBlock(Me.cSelROBlock, GetSector(Me.cSelSector03))
        IniSelBlock(Me.cSelRDBlock, GetSector(Me.cSelSector03))

        ' RO starts at Block 1 and the other lists at Block 0.
        Me.cSelRBlock03.Text = "Block 0"

        Me.cSelIOBlock.Text = "Block 0"
        Me.cSelIDBlock.Text = "Block 0"
        Me.cSelROBlock.Text = "Block 1"
        Me.cSelRDBlock.Text = "Block 0"
    End Sub

    Private Sub frmDemoCALRAZO_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim res As MsgBoxResult = MsgBox("¿Esta seguro de que desea salir? Asegurese de que explorto los datos a Excel." & vbNewLine & _
                                         "si no exporto los datos de lectura de UID se perderan", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical)

        ' Ports and the TCP server are closed only when exit is confirmed. Answering No cancels
        ' the close and leaves them open.
        If MsgBoxResult.Yes = res Then
            BioNET.ClosePort()
            BioKSP.ClosePort()
            BioKSP.CloseServerTCP()
            m_oSerialCom.Disconnect()
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub frmDemoCALRAZO_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The timer is stopped before the reference is dropped so that its handler cannot fire on
        ' a closing form.
        If m_oTimer.Enabled = True Then
            m_oTimer.Enabled = False
        End If
        m_oTimer = Nothing

        cmdStop.PerformClick()

        ExeClose()

        BioKSP = Nothing
        BioNET = Nothing
        m_oSerialCom = Nothing
        m_oToolTip = Nothing
    End Sub

    Private Sub chkBioMax2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBioMax2.CheckedChanged
        ExeCheckedChanged()
    End Sub

    Private Sub ExeCheckedChanged()
        If chkBioMax2.Checked = True Then
            ' Clearing before adding keeps the tab order fixed, and it removes the extra tabs when
            ' the option is turned off.
            cTabControl1.Controls.Clear()
            cTabControl1.Controls.Add(pCOM)
            cTabControl1.Controls.Add(pTCP)
            cTabControl1.Controls.Add(pUDP)
            cTabControl1.Controls.Add(pKSP)
            cTabControl1.Controls.Add(pSVR)

            cTabControl2.Controls.Clear()
            cTabControl2.Controls.Add(pGeneral)
            cTabControl2.Controls.Add(pAutoRun)
            cTabControl2.Controls.Add(pBiomax)
        Else
            cTabControl1.Controls.Clear()
            cTabControl1.Controls.Add(pCOM)
            cTabControl1.Controls.Add(pTCP)

            cTabControl2.Controls.Clear()
            cTabControl2.Controls.Add(pGeneral)
            cTabControl2.Controls.Add(pAutoRun)
        End If

        ' Called after the tabs are rebuilt, since the enabled state depends on the current mode.
        EnableButtons()
    End Sub

    Private Sub cKimaldi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cKimaldi.Click
        Dim retval As Integer
        With Me
            retval = ShellExecute(.Handle.ToInt32, "Open", "http://www.kimaldi.com", 0, 0, SW_SHOWNORMAL)
        End With
    End Sub

End Class
