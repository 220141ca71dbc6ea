' Stand-in for the Mifare card reader, a device that can't be had here. It plays the reader on a
' TCP port (1001 by default, on 127.0.0.1) for several connections at once, answering the frames
' the program sends (STX, opcode, count, arguments, checksum, ETX) with answer opcode = command +
' 80 hex. It holds real state: cards of 40 sectors (new ones with the transport key), the reader's
' 24 keys, its configuration bytes and its flash. A card announces itself with a UID frame (90) a
' moment after StartUp and after each Halt, every second until it is selected; each Halt brings the
' next UID of the list given at start, and StartUp starts the list again.
'   mono Lector.exe [port] [UID1,UID2,...]      e.g.  mono Lector.exe 1001 A1B2C3D4,0BADCAFE
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class Lector
    Private Const STX As Byte = 2, ETX As Byte = 3
    ''' <summary>
    ''' Every sector here has four blocks, 160 blocks in all, unlike a Mifare Classic 4K card of 40
    ''' sectors, whose last eight sectors hold 16 blocks each for 256 blocks in all.
    ''' </summary>
    Private Const NUM_BLOQUES As Integer = 160    ' 40 sectors of 4 blocks

    Private Shared ReadOnly Cerrojo As New Object
    Private Shared ReadOnly Tarjetas As New Dictionary(Of String, Byte()())
    Private Shared Uids As String() = {}
    Private Shared ReadOnly Claves(23)() As Byte
    Private Shared ReadOnly Cfg(30) As Byte
    Private Shared ReadOnly Flash(65535) As Byte
    ' The card in the field: its place in the list, whether it is selected, the logged-in sector.
    Private Shared iTarjeta As Integer = -1
    Private Shared bSeleccionada As Boolean
    Private Shared iSector As Integer = -1
    Private Shared dAnuncio As Date = Date.MaxValue
    Private Shared oHost As NetworkStream
    ' After ShutDown the reader answers nothing but WakeUp.
    Private Shared bApagado As Boolean

    Public Shared Sub Main(ByVal args() As String)
        Dim iPuerto As Integer = If(args.Length > 0, CInt(args(0)), 1001)
        If args.Length > 1 Then Uids = args(1).Split(","c)
        For i = 0 To 23 : Claves(i) = Transporte() : Next
        FabricaCfg()
        For i = 0 To 65535 : Flash(i) = &HFF : Next
        Dim oEscucha As New TcpListener(IPAddress.Loopback, iPuerto)
        oEscucha.Start()
        Console.WriteLine("Lector en 127.0.0.1:" & iPuerto & ", tarjetas: " & String.Join(",", Uids))
        Dim oAnuncios As New Thread(AddressOf Anunciar) With {.IsBackground = True}
        oAnuncios.Start()
        Do
            Dim oCliente As TcpClient = oEscucha.AcceptTcpClient()
            Dim t As New Thread(Sub() Atender(oCliente.GetStream())) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Private Shared Function Transporte() As Byte()
        Return New Byte() {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
    End Function

    Private Shared Sub FabricaCfg()
        For i = 1 To 30 : Cfg(i) = 0 : Next
        Cfg(15) = &HA5    ' RF: gain 5, timeout 5
    End Sub

    ''' <summary>Parameters 25 to 30 are reserved: the reader has no such byte.</summary>
    Private Shared Function ExisteCfg(ByVal p As Integer) As Boolean
        Return p >= 1 And p <= 24
    End Function

    ' ------------------------------------------------------------ line
    Private Shared Sub Atender(ByVal s As NetworkStream)
        Dim buf As New List(Of Byte), b(511) As Byte, n As Integer
        Try
            Do
                n = s.Read(b, 0, b.Length)
                If n = 0 Then Exit Do
                For i = 0 To n - 1 : buf.Add(b(i)) : Next
                Do
                    Dim iStx As Integer = buf.IndexOf(STX)
                    If iStx < 0 Then buf.Clear() : Exit Do
                    If iStx > 0 Then buf.RemoveRange(0, iStx)
                    If buf.Count < 3 OrElse buf.Count < buf(2) + 5 Then Exit Do
                    Dim trama As Byte() = buf.GetRange(0, buf(2) + 5).ToArray()
                    buf.RemoveRange(0, trama.Length)
                    SyncLock Cerrojo
                        oHost = s
                        Dim resp As Byte() = Procesar(trama)
                        If resp IsNot Nothing Then Enviar(s, resp)
                    End SyncLock
                Loop
            Loop
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Sends opcode and arguments framed: STX, opcode, count, arguments, checksum, ETX.</summary>
    Private Shared Sub Enviar(ByVal s As NetworkStream, ByVal resp As Byte())
        Dim t As New List(Of Byte) From {STX, resp(0), CByte(resp.Length - 1)}
        Dim suma As Integer = resp(0) + resp.Length - 1
        For i = 1 To resp.Length - 1
            t.Add(resp(i))
            suma += resp(i)
        Next
        t.Add(CByte(suma Mod 256))
        t.Add(ETX)
        Try
            s.Write(t.ToArray(), 0, t.Count)
        Catch ex As Exception
        End Try
    End Sub

    Private Shared Function R(ByVal op As Integer, ParamArray args() As Byte) As Byte()
        Dim l As New List(Of Byte) From {CByte(op)}
        l.AddRange(args)
        Return l.ToArray()
    End Function

    ' ------------------------------------------------------------ cards
    Private Shared Function Tarjeta() As Byte()()
        If iTarjeta < 0 OrElse iTarjeta >= Uids.Length Then Return Nothing
        Dim uid As String = Uids(iTarjeta)
        If Not Tarjetas.ContainsKey(uid) Then
            Dim c(NUM_BLOQUES - 1)() As Byte
            For i = 0 To NUM_BLOQUES - 1
                c(i) = New Byte(15) {}
                If i Mod 4 = 3 Then c(i) = New Byte() {&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &H7, &H80, &H69, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}
            Next
            For i = 0 To 3 : c(0)(i) = UidBytes(uid)(i) : c(0)(4) = c(0)(4) Xor c(0)(i) : Next
            Tarjetas(uid) = c
        End If
        Return Tarjetas(uid)
    End Function

    Private Shared Function UidBytes(ByVal uid As String) As Byte()
        Dim u(3) As Byte
        For i = 0 To 3 : u(i) = CByte("&H" & Mid(uid.PadLeft(8, "0"c), i * 2 + 1, 2)) : Next
        Return u
    End Function

    ''' <summary>The next card enters the field and announces itself a moment later.</summary>
    Private Shared Sub Presentar(ByVal iSiguiente As Integer)
        iTarjeta = iSiguiente
        bSeleccionada = False
        iSector = -1
        dAnuncio = If(iTarjeta < Uids.Length, Now.AddMilliseconds(300), Date.MaxValue)
    End Sub

    Private Shared Sub Anunciar()
        Do
            Thread.Sleep(50)
            SyncLock Cerrojo
                If Now >= dAnuncio AndAlso oHost IsNot Nothing Then
                    Dim u As Byte() = UidBytes(Uids(iTarjeta))
                    Enviar(oHost, R(&H90, 0, u(0), u(1), u(2), u(3)))
                    dAnuncio = Now.AddSeconds(1)
                End If
            End SyncLock
        Loop
    End Sub

    Private Shared Function Autenticado(ByVal iBloque As Integer) As Boolean
        Return bSeleccionada AndAlso iBloque < NUM_BLOQUES AndAlso iBloque \ 4 = iSector
    End Function

    ''' <summary>A value block: value, its complement, value, then address, complement, address, complement.</summary>
    Private Shared Function EsValor(ByVal b As Byte()) As Boolean
        For i = 0 To 3
            If b(i) <> b(i + 8) Or b(i) <> (b(i + 4) Xor &HFF) Then Return False
        Next
        Return b(12) = b(14) And b(13) = b(15) And b(12) = (b(13) Xor &HFF)
    End Function

    Private Shared Sub PonerValor(ByVal b As Byte(), ByVal v As Integer)
        Dim x As Byte() = BitConverter.GetBytes(v)
        For i = 0 To 3
            b(i) = x(i) : b(i + 8) = x(i) : b(i + 4) = x(i) Xor &HFF
        Next
    End Sub

    ''' <summary>Increment or decrement: 0 done, 1 not logged in, 2 not a value block.</summary>
    Private Shared Function Operar(ByVal a As Byte(), ByVal iSigno As Integer) As Byte
        Dim iOrigen As Integer = a(0), iDestino As Integer = If(a.Length > 5, a(5), a(0))
        If Not Autenticado(iOrigen) Or Not Autenticado(iDestino) Then Return 1
        Dim c As Byte()() = Tarjeta()
        If Not EsValor(c(iOrigen)) Then Return 2
        Dim v As Integer = BitConverter.ToInt32(c(iOrigen), 0) + iSigno * BitConverter.ToInt32(a, 1)
        If iDestino <> iOrigen Then c(iDestino) = CType(c(iOrigen).Clone(), Byte())
        PonerValor(c(iDestino), v)
        Return 0
    End Function

    ' ------------------------------------------------------------ commands
    Private Shared Function Procesar(ByVal t As Byte()) As Byte()
        Dim na As Integer = t(2), suma As Integer = 0
        For i = 1 To na + 2 : suma += t(i) : Next
        If t(na + 4) <> ETX Or t(na + 3) <> suma Mod 256 Then Return R(&HFE)
        Dim a(na - 1) As Byte
        Array.Copy(t, 3, a, 0, na)
        If bApagado And t(1) <> &H13 Then Return Nothing
        Dim c As Byte()() = Tarjeta()
        Select Case t(1)
            Case &H0 : Return R(&H80)
            Case &H1
                ' With an argument it only sets the watchdog (B1 off, B0 on).
                If na = 0 Then Presentar(0)
                Return R(&H81)
            Case &H2 : Return R(&H82, 1, 2, 4)
            Case &H5
                dAnuncio = Date.MaxValue
                bApagado = True
                Return R(&H85)
            Case &H13
                bApagado = False
                Return R(&H93, 0)
            Case &H3A
                If na < 1 OrElse Not ExisteCfg(a(0)) Then Return R(&HBA, &HFE, 0)
                Return R(&HBA, a(0), Cfg(a(0)))
            Case &H3B
                If na < 2 OrElse Not ExisteCfg(a(0)) Then Return R(&HBB, &HFE)
                Cfg(a(0)) = a(1)
                Return R(&HBB, a(0))
            Case &H36
                Cfg(15) = CByte(((a(0) And 7) << 5) Or (a(1) And &H1F))
                Return R(&HB6, 0)
            Case &H8
                FabricaCfg()
                Return R(&H88)
            Case &H39 : Return R(&HB9)
            Case &HF : Return R(&H8F, a(0))
            Case &H3C To &H3F : Return R(t(1) + &H80, 0)
            Case &H11
                bSeleccionada = c IsNot Nothing
                If bSeleccionada Then dAnuncio = Date.MaxValue
                Return R(&H91, If(bSeleccionada, 1, 0))
            Case &H12
                Dim bHabia As Boolean = c IsNot Nothing
                If bHabia Then Presentar(iTarjeta + 1)
                Return R(&H92, If(bHabia, 0, 1))
            Case &H20
                If a(0) > 23 Then Return R(&HA0, 1)
                Claves(a(0)) = a.Skip(1).Take(6).ToArray()
                Return R(&HA0, 0)
            Case &H21
                iSector = -1
                If Not bSeleccionada OrElse a(0) >= NUM_BLOQUES OrElse a(2) > 23 Then Return R(&HA1, 1)
                Dim trailer As Byte() = c((a(0) \ 4) * 4 + 3)
                ' Only the key is compared here, and the access bits in bytes 6 to 9 of the
                ' trailer are never consulted afterwards, while a Mifare Classic card allows each
                ' later read, write or value operation only as those bits permit.
                If Not trailer.Skip(If(a(1) = 1, 10, 0)).Take(6).SequenceEqual(Claves(a(2))) Then Return R(&HA1, 1)
                iSector = a(0) \ 4
                Return R(&HA1, 0)
            Case &H22
                If Not Autenticado(a(0)) Then Return R(&HA2)
                ' A trailer read here returns key A as stored, while a Mifare Classic card never
                ' lets key A be read and gives zeros in its place.
                Return R(&HA2, c(a(0)))
            Case &H23, &H28
                Dim op As Integer = t(1) + &H80
                If Not Autenticado(a(0)) Then Return R(op, 1)
                ' Any block takes the write here, block 0 included (and command 5B rewrites it too
                ' when sector 0 is logged in), while a Mifare Classic card keeps block 0, the
                ' manufacturer block holding the UID, read-only.
                c(a(0)) = a.Skip(1).Take(16).ToArray()
                Return R(op, 0)
            Case &H24 : Return R(&HA4, Operar(a, 1))
            Case &H25 : Return R(&HA5, Operar(a, -1))
            Case &H2A, &H26, &H29
                Dim op As Integer = t(1) + &H80
                If Not Autenticado(a(0)) Or Not Autenticado(a(1)) Then Return R(op, 1)
                If t(1) = &H2A AndAlso Not EsValor(c(a(0))) Then Return R(op, 2)
                c(a(1)) = CType(c(a(0)).Clone(), Byte())
                Return R(op, 0)
            Case &H5A
                If iSector < 0 OrElse Not bSeleccionada Then Return R(&HDA)
                Return R(&HDA, c(iSector * 4).Concat(c(iSector * 4 + 1)).Concat(c(iSector * 4 + 2)).ToArray())
            Case &H5B
                If iSector < 0 OrElse Not bSeleccionada Then Return R(&HDB, 1)
                For i = 0 To 2 : c(iSector * 4 + i) = a.Skip(16 * i).Take(16).ToArray() : Next
                Return R(&HDB, 0)
            Case &H40
                For i = 0 To 65535 : Flash(i) = &HFF : Next
                Return R(&HC0, &HF0)
            Case &H41, &H42
                Dim iDir As Integer = a(0) * 256 + a(1), n As Integer = a(2)
                Dim bIgual As Boolean = True
                For i = 0 To n - 1
                    If t(1) = &H41 Then Flash(iDir + i) = a(3 + i) Else bIgual = bIgual And Flash(iDir + i) = a(3 + i)
                Next
                Return R(t(1) + &H80, If(bIgual, &HF0, 0))
            Case &H43
                Dim iDir As Integer = a(0) * 256 + a(1)
                Return R(&HC3, Flash.Skip(iDir).Take(16).ToArray())
        End Select
        Return R(&HFE)
    End Function
End Class
