' Stand-in for Excel automation: Excel is a host program that isn't on this machine and there is
' no COM here, so CreateObject("Excel.Application") finds this class of the program by its ProgId.
' Only the members the program calls: a workbook keeps its cells and SaveAs writes them to the
' file, one row a line, tab between cells, so the export can be read back.
Imports System.Runtime.InteropServices

Namespace Excel

    <ComVisible(True), ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly m_oHoja As New Worksheet

        Public ReadOnly Property Worksheets(ByVal indice As Integer) As Worksheet
            Get
                Return m_oHoja
            End Get
        End Property

        Public Sub SaveAs(ByVal ruta As String)
            Dim filas As Integer = m_oHoja.Celdas.Keys.Select(Function(k) k.Item1).DefaultIfEmpty(0).Max()
            Dim columnas As Integer = m_oHoja.Celdas.Keys.Select(Function(k) k.Item2).DefaultIfEmpty(0).Max()
            Dim texto As New System.Text.StringBuilder
            For f = 1 To filas
                Dim fila As New List(Of String)
                For c = 1 To columnas
                    Dim celda As Range = Nothing
                    fila.Add(If(m_oHoja.Celdas.TryGetValue(Tuple.Create(f, c), celda), CStr(celda.Value), ""))
                Next
                texto.AppendLine(String.Join(vbTab, fila))
            Next
            System.IO.File.WriteAllText(ruta, texto.ToString())
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Celdas As New Dictionary(Of Tuple(Of Integer, Integer), Range)

        Public ReadOnly Property Cells(ByVal fila As Integer, ByVal columna As Integer) As Range
            Get
                Dim clave = Tuple.Create(fila, columna)
                If Not Celdas.ContainsKey(clave) Then Celdas(clave) = New Range
                Return Celdas(clave)
            End Get
        End Property
    End Class

    Public Class Range
        Public Property Value As Object
    End Class

End Namespace
