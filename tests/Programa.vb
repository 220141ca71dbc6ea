Imports System.Reflection
Imports DraviDor

''' <summary>
''' Arranca el programa una sola vez, detrás de una prueba de 30 días iniciada hoy como la inicia
''' el botón 3 de registro, y contesta sus cuadros de mensaje: anota su texto y responde con la
''' siguiente respuesta de la cola (Aceptar si no queda ninguna).
''' </summary>
Friend Module Programa
    Public ReadOnly Mensajes As New List(Of String)
    Public ReadOnly Respuestas As New Queue(Of DialogResult)
    Private WithEvents Reloj As Timer
    Private m_oPrincipal As form1

    Public ReadOnly Property Principal As form1
        Get
            If m_oPrincipal Is Nothing Then
                Pulsar(Global.DraviDor.My.MyProject.Forms.registro.Button3)
                Reloj = New Timer With {.Interval = 50, .Enabled = True}
                m_oPrincipal = Global.DraviDor.My.MyProject.Forms.form1
                m_oPrincipal.Show()
            End If
            Return m_oPrincipal
        End Get
    End Property

    ''' <summary>
    ''' Arranca otra instancia de form1, como un nuevo arranque del programa, y la entrega a la
    ''' prueba; al acabar confirma su salida y recoge lo que deja (Mono libera aún descriptores en sus
    ''' finalizadores, que no deben cruzarse con los ficheros que se abran después).
    ''' </summary>
    Public Sub OtroArranque(ByVal prueba As Action(Of form1))
        Dim g As New form1
        g.Show()
        Try
            prueba(g)
        Finally
            Respuestas.Enqueue(DialogResult.Yes)
            g.Close()
            g = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
    End Sub

    ''' <summary>Hace clic en un control habilitado como lo haría el usuario, aunque esté oculto.</summary>
    Public Sub Pulsar(ByVal c As Control)
        If Not c.Enabled Then Throw New Exception(c.Name & " está deshabilitado")
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Atiende los eventos de la interfaz hasta que se cumple la condición o pasa el plazo.</summary>
    Public Function Esperar(ByVal condicion As Func(Of Boolean), Optional ByVal segundos As Double = 5) As Boolean
        Dim limite As Date = Now.AddSeconds(segundos)
        Do Until condicion()
            If Now > limite Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Abre un diálogo modal y, cuando está listo, hace la prueba dentro de él; después lo cierra.
    ''' </summary>
    Public Sub EnDialogo(Of T As Form)(ByVal abrir As Action, ByVal listo As Func(Of T, Boolean), ByVal prueba As Action(Of T))
        Dim fallo As Exception = Nothing
        Dim espera As New Timer With {.Interval = 100}
        AddHandler espera.Tick, Sub()
                                    Dim d As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso listo(x))
                                    If d Is Nothing Then Exit Sub
                                    espera.Stop()
                                    Try
                                        prueba(d)
                                    Catch ex As Exception
                                        fallo = ex
                                    End Try
                                    d.Close()
                                End Sub
        espera.Start()
        abrir()
        espera.Stop()
        If fallo IsNot Nothing Then Throw New Exception("En el diálogo: " & fallo.Message, fallo)
    End Sub

    ''' <summary>El fichero que se elige en el siguiente diálogo de abrir fichero.</summary>
    Public Fichero As String

    ''' <summary>En el diálogo de fichero de Mono escribe la ruta y pulsa Abrir.</summary>
    Private Sub Elegir(ByVal dialogo As Form, ByVal ruta As String)
        Const Privado As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim fd As Object = dialogo.GetType().GetField("owner", Privado).GetValue(dialogo)
        CType(GetType(FileDialog).GetField("fileNameComboBox", Privado).GetValue(fd), ComboBox).Text = ruta
        CType(GetType(FileDialog).GetField("openSaveButton", Privado).GetValue(fd), Button).PerformClick()
    End Sub

    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                Dim campo As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Mensajes.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                f.DialogResult = If(Respuestas.Count > 0, Respuestas.Dequeue(), DialogResult.OK)
            ElseIf f.GetType().Name = "DialogForm" AndAlso f.Visible AndAlso Fichero IsNot Nothing Then
                Elegir(f, Fichero)
                Fichero = Nothing
            End If
        Next
    End Sub
End Module

Public Module Comprobar
    Public Sub Cierto(ByVal condicion As Boolean, ByVal que As String)
        If Not condicion Then Throw New Exception("No se cumple: " & que)
    End Sub

    ''' <summary>Comprueba que la acción termina en una excepción, como termina el programa en ese caso.</summary>
    Public Sub Falla(ByVal accion As Action, ByVal que As String)
        Try
            accion()
        Catch ex As Exception
            Exit Sub
        End Try
        Throw New Exception("No falla: " & que)
    End Sub

    Public Sub Igual(ByVal esperado As Object, ByVal real As Object, ByVal que As String)
        If Not Object.Equals(esperado, real) Then Throw New Exception(que & ": se esperaba <" & CStr(esperado) & "> y hay <" & CStr(real) & ">")
    End Sub
End Module
