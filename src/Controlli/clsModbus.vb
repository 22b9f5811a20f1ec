Namespace Controlli
    Public Class clsModbus
        ''' <summary>
        ''' Serial link used by every exchange; Modbus_setSerial must be called before any register
        ''' read or write.
        ''' </summary>
        Private mCom As clsSeriale
        ''' <summary>
        ''' Number of send attempts per request in scambia; zero or less sends nothing and returns
        ''' failure.
        ''' </summary>
        Public nRetry As Integer = 1
        Public Address As Byte = 1
        Public Timeout As Integer = 300

        Public Sub Modbus_setSerial(ByVal com As clsSeriale)
            mCom = com
        End Sub

        Public Function Read_Holding_Registers(ByVal inizio As Integer, ByVal quanti As Integer) As Integer()
            ' The request is address, function 3, start high and low, quantity high fixed at 0 and
            ' quantity low. The reply is address, function, byte count, two bytes per register and
            ' two CRC bytes, so quanti = 2 expects 9 bytes.
            Dim risposta() As Byte = scambia(New Byte() {Address, 3, inizio \ 256, inizio Mod 256, 0, quanti}, 5 + 2 * quanti)
            If risposta Is Nothing Then Return New Integer() {}
            Dim registri(quanti - 1) As Integer
            For i As Integer = 0 To quanti - 1
                ' Register i follows the three header bytes, high byte first: bytes 1 and 44 give
                ' 300.
                registri(i) = risposta(3 + 2 * i) * 256 + risposta(4 + 2 * i)
            Next
            Return registri
        End Function

        Public Function Write_Multiple_Registers(ByVal inizio As Integer, ByVal valori() As Integer) As Boolean
            Dim richiesta As New List(Of Byte) From {Address, 16, inizio \ 256, inizio Mod 256, 0, valori.Length, 2 * valori.Length}
            For Each valore As Integer In valori
                richiesta.Add(valore \ 256)
                richiesta.Add(valore Mod 256)
            Next
            ' True only when an 8-byte reply (address, function, start, count, CRC) passed the
            ' checks in scambia.
            Return scambia(richiesta.ToArray(), 8) IsNot Nothing
        End Function

        ' Sends a request with its CRC and returns the reply of the expected length with a good CRC,
        ' or Nothing after nRetry tries.
        Private Function scambia(ByVal richiesta() As Byte, ByVal lunghezza As Integer) As Byte()
            Dim trama(richiesta.Length + 1) As Byte
            richiesta.CopyTo(trama, 0)
            ' The CRC covers the request bytes only and is sent low byte first, as Modbus RTU
            ' requires.
            Dim crc As Integer = CRC16(richiesta, richiesta.Length)
            trama(richiesta.Length) = crc Mod 256
            trama(richiesta.Length + 1) = crc \ 256
            For tentativo As Integer = 1 To nRetry
                Try
                    mCom.Serial_Write(trama)
                    Dim risposta() As Byte = mCom.Serial_Read(lunghezza, Timeout)
                    ' A reply counts only when its address, its echoed function code and its
                    ' trailing low-first CRC all match. Otherwise, or on a read timeout, the loop
                    ' sends the whole frame again.
                    If risposta(0) = Address AndAlso risposta(1) = richiesta(1) AndAlso CRC16(risposta, lunghezza - 2) = risposta(lunghezza - 2) + 256 * risposta(lunghezza - 1) Then Return risposta
                Catch ex As TimeoutException
                End Try
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Modbus CRC-16 over the first quanti bytes: start at &amp;HFFFF, XOR in each byte, then
        ''' shift right eight times, folding in &amp;HA001 whenever the bit shifted out is 1.
        ''' </summary>
        Public Shared Function CRC16(ByVal dati() As Byte, ByVal quanti As Integer) As Integer
            Dim crc As Integer = &HFFFF
            For i As Integer = 0 To quanti - 1
                crc = crc Xor dati(i)
                For bit As Integer = 1 To 8
                    crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
                Next
            Next
            Return crc
        End Function
    End Class
End Namespace
