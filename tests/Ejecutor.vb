Imports System.Reflection

''' <summary>Marca una prueba: un método público sin parámetros de una clase de este proyecto.</summary>
<AttributeUsage(AttributeTargets.Method)>
Public Class PruebaAttribute
    Inherits Attribute
End Class

''' <summary>
''' Ejecuta las pruebas en el hilo principal, que es el de los formularios del programa, y acaba
''' con la línea "N passed, N failed".
''' </summary>
Public Module Ejecutor
    <STAThread>
    Public Function Main(ByVal args() As String) As Integer
        Dim pasan, fallan As Integer
        For Each t As Type In GetType(Ejecutor).Assembly.GetTypes().Where(Function(x) x.IsClass AndAlso Not x.IsNested).OrderBy(Function(x) x.Name)
            For Each m As MethodInfo In t.GetMethods().Where(Function(x) x.IsDefined(GetType(PruebaAttribute), False)).OrderBy(Function(x) x.MetadataToken)
                If args.Length > 0 AndAlso Not (t.Name & "." & m.Name).Contains(args(0)) Then Continue For
                Try
                    m.Invoke(Activator.CreateInstance(t), Nothing)
                    pasan += 1
                    Console.WriteLine("PASS " & t.Name & "." & m.Name)
                Catch ex As TargetInvocationException
                    fallan += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & ex.InnerException.ToString())
                End Try
            Next
        Next
        Console.WriteLine(pasan & " passed, " & fallan & " failed")
        ' Los hilos de lectura de las líneas abiertas no deben retener el proceso.
        Environment.Exit(If(fallan = 0, 0, 1))
        Return 0
    End Function
End Module
