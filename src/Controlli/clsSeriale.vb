Imports System.IO.Ports

Namespace Controlli
    Public Class clsSeriale
        ''' <summary>
        ''' One SerialPort per instance, configured and opened only through Serial_Open.
        ''' </summary>
        Private porta As New SerialPort

        Public Sub Serial_Open(ByVal nome As String, ByVal velocita As Integer, ByVal parita As Parity, ByVal bitDati As Integer, ByVal bitStop As StopBits, ByVal timeout As Integer, ByVal handshake As Handshake)
            porta.PortName = nome
            porta.BaudRate = velocita
            porta.Parity = parita
            porta.DataBits = bitDati
            porta.StopBits = bitStop
            porta.ReadTimeout = timeout
            ' The same timeout applies to writes; Serial_Read replaces the read timeout on every
            ' call.
            porta.WriteTimeout = timeout
            porta.Handshake = handshake
            porta.Open()
        End Sub

        Public ReadOnly Property Serial_isOpen() As Boolean
            Get
                Return porta.IsOpen
            End Get
        End Property

        Public Sub Serial_Close()
            porta.Close()
        End Sub

        Public Sub Serial_Write(ByVal dati() As Byte)
            ' Unread bytes are dropped before each request, so the next Serial_Read sees only the
            ' reply to it.
            porta.DiscardInBuffer()
            porta.Write(dati, 0, dati.Length)
        End Sub

        Public Function Serial_Read(ByVal quanti As Integer, ByVal timeout As Integer) As Byte()
            Dim dati(quanti - 1) As Byte
            Dim letti As Integer = 0
            porta.ReadTimeout = timeout
            ' Read can return fewer bytes than asked, so this loops until quanti have arrived. The
            ' timeout applies to each Read call, and its TimeoutException passes to the caller.
            While letti < quanti
                letti += porta.Read(dati, letti, quanti - letti)
            End While
            Return dati
        End Function
    End Class
End Namespace
