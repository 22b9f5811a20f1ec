' Stand-in for the instrument: a Modbus RTU slave at address 1 on a pseudo-terminal, linked at the
' path given on the command line (default /dev/ttyUSB0). Function 3 reads and function 16 writes
' a table of 128 holding registers, CRC checked; anything else gets no reply. The other arguments
' are register=value pairs; every other register starts at 0.
Imports System.Runtime.InteropServices

Public Module Strumento
    <DllImport("libc")> Private Function posix_openpt(ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function grantpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function unlockpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function ptsname(ByVal fd As Integer) As IntPtr
    End Function
    <DllImport("libc")> Private Function open(ByVal percorso As String, ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc")> Private Function symlink(ByVal origine As String, ByVal collegamento As String) As Integer
    End Function
    <DllImport("libc")> Public Function read(ByVal fd As Integer, ByVal dati() As Byte, ByVal quanti As IntPtr) As IntPtr
    End Function
    <DllImport("libc")> Public Function write(ByVal fd As Integer, ByVal dati() As Byte, ByVal quanti As IntPtr) As IntPtr
    End Function

    Private Const O_RDWR_NOCTTY As Integer = &H102
    Private registri(127) As Integer

    Sub Main(ByVal args() As String)
        Dim percorso As String = "/dev/ttyUSB0"
        For Each arg As String In args
            Dim parti() As String = arg.Split("="c)
            If parti.Length = 2 Then registri(parti(0)) = parti(1) Else percorso = arg
        Next
        Dim master As Integer = apriTerminale(percorso)
        Dim ricevuti As New List(Of Byte)
        Dim dati(255) As Byte
        Do
            ricevuti.AddRange(dati.Take(read(master, dati, New IntPtr(dati.Length)).ToInt32()))
            If ricevuti.Count >= 8 AndAlso ricevuti.Count >= If(ricevuti(1) = 16, 9 + ricevuti(6), 8) Then
                Dim risposta() As Byte = rispondi(ricevuti.ToArray())
                ricevuti.Clear()
                If risposta IsNot Nothing Then write(master, risposta, New IntPtr(risposta.Length))
            End If
        Loop
    End Sub

    ' Opens a pseudo-terminal, links percorso to its terminal side and returns the master side.
    Public Function apriTerminale(ByVal percorso As String) As Integer
        Dim master As Integer = posix_openpt(O_RDWR_NOCTTY)
        grantpt(master)
        unlockpt(master)
        Dim terminale As String = Marshal.PtrToStringAnsi(ptsname(master))
        ' Held open so that the terminal keeps its settings between the program's connections.
        open(terminale, O_RDWR_NOCTTY)
        IO.File.Delete(percorso)
        symlink(terminale, percorso)
        Return master
    End Function

    Private Function rispondi(ByVal richiesta() As Byte) As Byte()
        Dim n As Integer = richiesta.Length
        If richiesta(0) <> 1 OrElse Controlli.clsModbus.CRC16(richiesta, n - 2) <> richiesta(n - 2) + 256 * richiesta(n - 1) Then Return Nothing
        Dim inizio As Integer = richiesta(2) * 256 + richiesta(3)
        Dim quanti As Integer = richiesta(4) * 256 + richiesta(5)
        If inizio + quanti > 128 Then Return Nothing
        Dim risposta As New List(Of Byte) From {1, richiesta(1)}
        If richiesta(1) = 3 Then
            risposta.Add(2 * quanti)
            For i As Integer = inizio To inizio + quanti - 1
                risposta.Add(registri(i) \ 256)
                risposta.Add(registri(i) Mod 256)
            Next
        ElseIf richiesta(1) = 16 Then
            For i As Integer = 0 To quanti - 1
                registri(inizio + i) = richiesta(7 + 2 * i) * 256 + richiesta(8 + 2 * i)
            Next
            risposta.AddRange(richiesta.Skip(2).Take(4))
        Else
            Return Nothing
        End If
        Dim crc As Integer = Controlli.clsModbus.CRC16(risposta.ToArray(), risposta.Count)
        risposta.Add(crc Mod 256)
        risposta.Add(crc \ 256)
        Return risposta.ToArray()
    End Function
End Module
