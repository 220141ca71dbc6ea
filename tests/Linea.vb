Imports DraviDor

''' <summary>Lo que hace el usuario con la línea del lector y el bucle AutoRun de form1, y su registro.</summary>
Friend Class Linea
    Private ReadOnly f As form1

    Public Sub New(ByVal principal As form1)
        f = principal
    End Sub

    Public Function Registro() As String()
        Return f.listInfo.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToArray()
    End Function

    Public Function Aparece(ByVal texto As String, Optional ByVal veces As Integer = 1, Optional ByVal segundos As Double = 5) As Boolean
        Return Programa.Esperar(Function() Registro().Count(Function(l) l.Contains(texto)) >= veces, segundos)
    End Function

    Public Sub Responde(ByVal boton As Control, ByVal respuesta As String)
        Programa.Pulsar(boton)
        Comprobar.Cierto(Aparece(respuesta), respuesta & " en el registro tras " & boton.Name)
    End Sub

    ''' <summary>Ejecuta el bucle AutoRun de la pestaña dada hasta que el registro muestra n veces el texto.</summary>
    Public Sub BucleHasta(ByVal pestana As Integer, ByVal texto As String, ByVal n As Integer)
        BucleHasta(pestana, Function() Registro().Count(Function(x) x.Contains(texto)) >= n)
    End Sub

    ''' <summary>Ejecuta el bucle AutoRun de la pestaña dada hasta que se cumple la condición.</summary>
    Public Sub BucleHasta(ByVal pestana As Integer, ByVal hecho As Func(Of Boolean))
        f.tabAutoRun.SelectedIndex = pestana
        Dim parar As New Timer With {.Interval = 100}
        Dim limite As Date = Now.AddSeconds(30)
        AddHandler parar.Tick, Sub()
                                   If hecho() Or Now > limite Then
                                       parar.Stop()
                                       Programa.Pulsar(f.cmdStop)
                                   End If
                               End Sub
        parar.Start()
        Programa.Pulsar(f.cmdStart)
    End Sub

    Public Sub Abrir()
        Cerrar()
        Programa.Pulsar(f.cmdOpenCOM)
        Comprobar.Igual(CByte(1), f.m_iPortType, "línea serie abierta")
    End Sub

    Public Sub Cerrar()
        If f.m_iPortType <> 0 Then Programa.Pulsar(f.cmdCloseCOM)
        If f.chkBioMax2.Checked Then f.chkBioMax2.Checked = False
        f.listInfo.Items.Clear()
    End Sub
End Class
