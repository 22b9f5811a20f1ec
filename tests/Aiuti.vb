Imports System.Windows.Forms
Imports Testi = EasyK111.My.Resources

''' <summary>
''' Wizard form that records its messages in messaggi instead of showing them, so tests can assert
''' on them without a blocking dialog.
''' </summary>
Friend Class FormaDiProva
    Inherits Procedura_guidata
    Friend messaggi As New List(Of String)

    Protected Overrides Sub visualizzaMsg(ByVal testo As String)
        messaggi.Add(testo)
    End Sub
End Class

Friend Module Aiuti
    ''' <summary>
    ''' Serial device path the tests select and expect an instrument to answer on.
    ''' </summary>
    Friend Const PORTA As String = "/dev/ttyUSB9"

    Function NuovaForma() As FormaDiProva
        Dim forma As New FormaDiProva
        forma.Show()
        ' Pumping messages once lets the form's startup handlers run before a test touches it.
        Application.DoEvents()
        Return forma
    End Function

    ''' <summary>
    ''' Polls the condition every 20 ms while pumping messages, for at most 20 seconds, then asserts
    ''' it so that a timeout fails the test.
    ''' </summary>
    Sub Attendi(ByVal condizione As Func(Of Boolean))
        Dim limite As Date = Now.AddSeconds(20)
        While Not condizione() AndAlso Now < limite
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condizione())
    End Sub

    Sub Clic(ByVal ParamArray pulsanti() As Button)
        For Each pulsante As Button In pulsanti
            pulsante.PerformClick()
        Next
    End Sub

    Sub Tick(ByVal forma As Procedura_guidata)
        ' Runs one Timer4_Tick synchronously through reflection, since it is non-public, instead
        ' of waiting for the timer.
        GetType(Procedura_guidata).GetMethod("Timer4_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(forma, {Nothing, EventArgs.Empty})
    End Sub

    Function Acceso(ByVal immagine As Drawing.Image) As Boolean
        ' Compares only the top-left pixel with the lit LED resource; the image must be a Bitmap.
        Return CType(immagine, Drawing.Bitmap).GetPixel(0, 0) = Testi.led_acceso.GetPixel(0, 0)
    End Function

    ''' <summary>
    ''' Opens a separate connection to PORTA at 9600 baud, 8N1, 300 ms and no handshake; the port is
    ''' left open.
    ''' </summary>
    Function Strumento() As Controlli.clsModbus
        Dim com As New Controlli.clsSeriale
        com.Serial_Open(PORTA, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
        Dim rtu As New Controlli.clsModbus
        rtu.Modbus_setSerial(com)
        Return rtu
    End Function

    ' Model with alarms, input 2, range up to 250 Hz, divider 3, out 1 maximum 50 - 0.5, out 2 window 10 - 20.
    Sub Imposta(ByVal forma As Procedura_guidata)
        With forma
            .ComboBoxModello.SelectedIndex = 0
            .Cmb_Tipo_Ingresso.SelectedIndex = 2
            .Cmb_RangeFreq.SelectedIndex = 1
            .CmbMaxFreq.SelectedIndex = 3
            .Divisore.Value = 3
            .Cmb_Divfreq_out1.SelectedIndex = 0
            .Cmb_Divfreq_out2.SelectedIndex = 2
            .SogliaMax1.Value = 50
            .SogliaMaxHys1.Value = 0.5D
            .Sogliahigh2.Value = 20
            .Soglialow2.Value = 10
        End With
    End Sub

    ''' <summary>
    ''' These values differ from the Imposta ones, so Verifica can pass only if the settings were
    ''' reloaded; the output divider combos are not reset.
    ''' </summary>
    Sub Azzera(ByVal forma As Procedura_guidata)
        With forma
            .ComboBoxModello.SelectedIndex = 1
            .Cmb_Tipo_Ingresso.SelectedIndex = 0
            .Cmb_RangeFreq.SelectedIndex = 0
            .CmbMaxFreq.SelectedIndex = 0
            .Divisore.Value = 1
            For Each soglia As NumericUpDown In {.SogliaMax1, .SogliaMaxHys1, .Sogliahigh2, .Soglialow2}
                soglia.Value = 0
            Next
        End With
    End Sub

    Sub Verifica(ByVal forma As Procedura_guidata)
        With forma
            Assert.Equal({0, 2, 1, 3, 0, 2}, {.ComboBoxModello.SelectedIndex, .Cmb_Tipo_Ingresso.SelectedIndex, .Cmb_RangeFreq.SelectedIndex, .CmbMaxFreq.SelectedIndex, .Cmb_Divfreq_out1.SelectedIndex, .Cmb_Divfreq_out2.SelectedIndex})
            Assert.Equal({3D, 50D, 0.5D, 20D, 10D}, {.Divisore.Value, .SogliaMax1.Value, .SogliaMaxHys1.Value, .Sogliahigh2.Value, .Soglialow2.Value})
            ' Loading is also expected to leave the wizard on TabPage29.
            Assert.Same(.TabPage29, .TabControl1.SelectedTab)
        End With
    End Sub
End Module
