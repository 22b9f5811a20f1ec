' A wizard form that configures an instrument over Modbus RTU on a serial port, or prepares a
' configuration offline and saves it to a text file. The field stato selects the visible tab
' through nuovaTab, and the Next, Back and action buttons move it between states. Timer4 polls the
' instrument only while stato is 7, and Timer2 scans the serial ports while stato is 3. A
' configuration is a block of 15 holding registers: codificaCfg builds it from the controls,
' sendModbus writes registers 3 to 14, salvaFile writes all 15 as text lines, and caricaCfg fills
' the controls back from a block read from the instrument or a file. Out1Type and Out2Type are set
' by the output combo handlers, and during encoding they index both the output-code table and the
' threshold arrays.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In offline mode the listed ports are first probed synchronously. If none answers, the wizard
    ''' switches to the timed automatic search instead of sending. A successful probe clears
    ''' offline, and the send then goes ahead.
    ''' </summary>
    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click
        If offline AndAlso (Not ricercaOffline()) Then
            avviaRicerca()
            Exit Sub
        End If

        ' Both buttons are disabled while the blocking send runs and re-enabled after it returns,
        ' whatever its outcome. The bar is then reset and hidden.
        btnSaveCfgFile.Enabled = False
        Btn_InviaCfg.Enabled = False
        pBar1.Value = 0
        pBar1.Visible = True

        sendModbus(pBar1, True)

        btnSaveCfgFile.Enabled = True
        Btn_InviaCfg.Enabled = True
        pBar1.Value = 0
        pBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Enters search state 3 and runs the first probe at once rather than waiting for the first
    ''' Timer2 tick. Later ticks go on through the port list until one port answers or the state
    ''' changes.
    ''' </summary>
    Private Sub avviaRicerca() Handles btnRicercaAut.Click
        stato = 3
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True
        Call Timer2_action()
        Timer2.Start()
    End Sub


    ''' <summary>
    ''' Jumps to state 8, where Next stays off; Back from 8 returns to state 2.
    ''' </summary>
    Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
        stato = 8
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub LinguaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinguaToolStripMenuItem1.Click
        cambiaLingua(True)
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        showHelp()
    End Sub

    Private Sub ControllaAggiornamentoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllaAggiornamentoToolStripMenuItem1.Click
        checkVersione()
    End Sub

    ''' <summary>
    ''' The serial port wrapper and the Modbus RTU client bound to it. Both are created on Load and
    ''' rebound to each other by every checkConnected call.
    ''' </summary>
    Private mCom As Controlli.clsSeriale
    Private mRtu As Controlli.clsModbus
    ''' <summary>
    ''' The current wizard step, used as an index into the page table in nuovaTab. Valid values are
    ''' 0 to 14, and 4 to 6 map to no page.
    ''' </summary>
    Private stato As Integer
    ''' <summary>
    ''' True after the user chose to work without an instrument; cleared as soon as a port answers.
    ''' </summary>
    Private offline As Boolean
    ''' <summary>
    ''' Output type 0 to 5, used as the index into codiciUscita: 0 divider, 1 maximum, 2 minimum, 3
    ''' window, 4 potentiometer, 5 repeater, following the Timer4 decoding.
    ''' </summary>
    Dim Out1Type As Integer
    Dim Out2Type As Integer

    ''' <summary>
    ''' For model 0 the five list entries map to types 1 to 5. For the other model, the two entries
    ''' map to type 0 (divider) and type 5 (repeater).
    ''' </summary>
    Private Sub Cmb_Divfreq_out1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Divfreq_out1.SelectedIndexChanged

        If ComboBoxModello.SelectedIndex = 0 Then
            If Cmb_Divfreq_out1.SelectedIndex = 0 Then
                Out1Type = 1
            ElseIf Cmb_Divfreq_out1.SelectedIndex = 1 Then
                Out1Type = 2
            ElseIf Cmb_Divfreq_out1.SelectedIndex = 2 Then
                Out1Type = 3
            ElseIf Cmb_Divfreq_out1.SelectedIndex = 3 Then
                Out1Type = 4
            ElseIf Cmb_Divfreq_out1.SelectedIndex = 4 Then
                Out1Type = 5
            End If

            ' This hide is overridden by the shared check below when output 2 is still type 0.
            BoxDivisoreFrequenza.Visible = False
            BoxDivisoreFrequenza.Enabled = False
        Else
            If Cmb_Divfreq_out1.SelectedIndex = 0 Then
                Out1Type = 0
            ElseIf Cmb_Divfreq_out1.SelectedIndex = 1 Then
                Out1Type = 5
            End If
        End If


        ' The divider box is visible when either output is type 0, whichever combo changed. For
        ' example, output 1 at repeater with output 2 at divider keeps the box shown.
        If Out1Type = 0 Or Out2Type = 0 Then
            BoxDivisoreFrequenza.Visible = True
            BoxDivisoreFrequenza.Enabled = True
        Else
            BoxDivisoreFrequenza.Visible = False
            BoxDivisoreFrequenza.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the output 1 handler; the shared check at the end looks at both types.
    ''' </summary>
    Private Sub Cmb_Divfreq_out2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Divfreq_out2.SelectedIndexChanged
        If ComboBoxModello.SelectedIndex = 0 Then
            If Cmb_Divfreq_out2.SelectedIndex = 0 Then
                Out2Type = 1
            ElseIf Cmb_Divfreq_out2.SelectedIndex = 1 Then
                Out2Type = 2
            ElseIf Cmb_Divfreq_out2.SelectedIndex = 2 Then
                Out2Type = 3
            ElseIf Cmb_Divfreq_out2.SelectedIndex = 3 Then
                Out2Type = 4
            ElseIf Cmb_Divfreq_out2.SelectedIndex = 4 Then
                Out2Type = 5
            End If
            BoxDivisoreFrequenza.Visible = False
            BoxDivisoreFrequenza.Enabled = False
        Else
            If Cmb_Divfreq_out2.SelectedIndex = 0 Then
                Out2Type = 0
            ElseIf Cmb_Divfreq_out2.SelectedIndex = 1 Then
                Out2Type = 5
            End If
        End If

        If Out1Type = 0 Or Out2Type = 0 Then
            BoxDivisoreFrequenza.Visible = True
            BoxDivisoreFrequenza.Enabled = True
        Else
            BoxDivisoreFrequenza.Visible = False
            BoxDivisoreFrequenza.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds a 32-bit float from two 16-bit registers, with reply(ind) holding the high word,
    ''' laid out little-endian for BitConverter. Example: registers 16256 (&amp;H3F80) and 0 give
    ''' bytes 00 00 80 3F, which is 1.0.
    ''' </summary>
    Private Function getFloat(ByRef reply() As Integer, ByVal ind As Integer) As Single
        Dim converti As Byte() = {0, reply(ind + 1) \ 256, 0, 0}
        converti(0) = reply(ind + 1) Mod 256
        converti(3) = reply(ind + 0) \ 256
        converti(2) = reply(ind + 0) Mod 256
        Return BitConverter.ToSingle(converti, 0)
    End Function

    ''' <summary>
    ''' Inverse of getFloat, writing in place. For 1.0 the bytes 00 00 80 3F make reply(ind) =
    ''' &amp;H3F80 = 16256 and reply(ind + 1) = 0.
    ''' </summary>
    Private Sub setFloat(ByRef reply() As Integer, ByVal ind As Integer, ByVal s As Single)
        Dim converti As Byte() = BitConverter.GetBytes(s)
        reply(ind + 1) = converti(1) * 256 + converti(0)
        reply(ind + 0) = converti(3) * 256 + converti(2)
    End Sub

    ''' <summary>
    ''' Shows the four DIP switch positions for the chosen input type, with separate patterns for
    ''' index 0, 1 to 3, 4 to 6 and above. The index itself is what codificaCfg sends as register 3.
    ''' </summary>
    Private Sub Cmb_Tipo_Ingresso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Tipo_Ingresso.SelectedIndexChanged
        If Cmb_Tipo_Ingresso.SelectedIndex = 0 Then
            PictureBoxDip1.Image = My.Resources.dip_generic_on
            PictureBoxDip2.Image = My.Resources.dip_generic_on
            PictureBoxDip3.Image = My.Resources.dip_generic_off
            PictureBoxDip4.Image = My.Resources.dip_generic_on

        ElseIf Cmb_Tipo_Ingresso.SelectedIndex >= 1 And Cmb_Tipo_Ingresso.SelectedIndex <= 3 Then
            PictureBoxDip1.Image = My.Resources.dip_generic_off
            PictureBoxDip2.Image = My.Resources.dip_generic_on
            PictureBoxDip3.Image = My.Resources.dip_generic_on
            PictureBoxDip4.Image = My.Resources.dip_generic_off

        ElseIf Cmb_Tipo_Ingresso.SelectedIndex >= 4 And Cmb_Tipo_Ingresso.SelectedIndex <= 6 Then
            PictureBoxDip1.Image = My.Resources.dip_generic_off
            PictureBoxDip2.Image = My.Resources.dip_generic_on
            PictureBoxDip3.Image = My.Resources.dip_generic_off
            PictureBoxDip4.Image = My.Resources.dip_generic_on
        Else
            PictureBoxDip1.Image = My.Resources.dip_generic_off
            PictureBoxDip2.Image = My.Resources.dip_generic_off
            PictureBoxDip3.Image = My.Resources.dip_generic_on
            PictureBoxDip4.Image = My.Resources.dip_generic_off
        End If
    End Sub

    ''' <summary>
    ''' Range 0 runs from 0 to three times the divider, so Divisore at 5 shows 0 to 15. The other
    ''' range starts at 0.01 times the divider (0.0500 for 5) and goes up to 20000. It also enables
    ''' CmbMaxFreq to pick the range code and gives the hysteresis fields a third decimal.
    ''' </summary>
    Private Sub Cmb_RangeFreq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_RangeFreq.SelectedIndexChanged
        If Cmb_RangeFreq.SelectedIndex = 0 Then
            TextRangeMin.Text = String.Format("{0:0}", 0)
            TextRangeMax.Text = String.Format("{0:0}", 3 * Divisore.Value)
            CmbMaxFreq.Enabled = False
            SogliaMaxHys1.DecimalPlaces = 2
            SogliaMaxHys2.DecimalPlaces = 2

        Else
            TextRangeMin.Text = String.Format("{0:0.0000}", 0.01 * Divisore.Value)
            TextRangeMax.Text = String.Format("{0:0}", 20000)
            CmbMaxFreq.Enabled = True
            SogliaMaxHys1.DecimalPlaces = 3
            SogliaMaxHys2.DecimalPlaces = 3

        End If
    End Sub

    ''' <summary>
    ''' Polls the instrument once per tick on the test page. Each tick reads the model byte, the
    ''' four thresholds, the output types, the range code, the LED bits and the measured frequency,
    ''' then closes the port. An exception only closes the port, so the previous values stay on
    ''' screen until the next tick.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer4.Tick
        Dim RegVal() As Integer
        Dim TipoFiltro As Integer
        Try
            ' The port is opened here with the same settings as checkConnected, which closes and
            ' reopens it straight away; that check decides whether polling goes on.
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            mCom.Serial_Open(cmbModbusCom.SelectedItem, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 300
            ' With no answer, polling stops and the wizard falls back to state 1, where nuovaTab
            ' also keeps Timer4 disabled.
            If Not checkConnected(cmbModbusCom.SelectedItem) Then
                Timer4.Stop()
                visualizzaMsg(My.Resources.ErrComm)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True
                nuovaTab()
                mCom.Serial_Close()
                Exit Sub
            End If

            'Reading of the status of the unit that indicates the range type
            ' If the reply is not two registers, or its high byte is neither 57 nor 117,
            ' TipoFiltro keeps its default of 0 and the alarm box is shown.
            RegVal = mRtu.Read_Holding_Registers(0, 2)
            If RegVal.Length = 2 Then
                If (RegVal(0) \ 256) = 57 Then
                    TipoFiltro = 0
                ElseIf (RegVal(0) \ 256) = 117 Then
                    TipoFiltro = 1
                End If
            End If

            ' High byte 57 is what codificaCfg writes for model 0, and shows the alarm group; 117
            ' (model 1) hides it.
            If TipoFiltro = 0 Then
                GroupBoxAllarmi.Visible = True
            Else
                GroupBoxAllarmi.Visible = False
            End If

            'Reading of threshold values for all the frequency ranges
            RegVal = mRtu.Read_Holding_Registers(7, 2)
            TextBoxSoglia1Up.Text = String.Format("{0:0.0000}", getFloat(RegVal, 0))
            RegVal = mRtu.Read_Holding_Registers(9, 2)
            TextBoxSoglia1Down.Text = String.Format("{0:0.0000}", getFloat(RegVal, 0))
            RegVal = mRtu.Read_Holding_Registers(11, 2)
            TextBoxSoglia2Up.Text = String.Format("{0:0.0000}", getFloat(RegVal, 0))
            RegVal = mRtu.Read_Holding_Registers(13, 2)
            TextBoxSoglia2Down.Text = String.Format("{0:0.0000}", getFloat(RegVal, 0))

            'Reading of the out1 and out2 types
            RegVal = mRtu.Read_Holding_Registers(4, 1)

            ' Mask &HE0 isolates output 1's type bits: 0 is repeater, &H80 potentiometer, &HA0
            ' divider. Codes &H20, &H30 and &H60 reach Case Else, where bit &H10 marks minimum
            ' (&H30), both &H60 bits mark window, and &H20 is left as maximum.
            Select Case RegVal(0) And 224
                Case 0 'OUT 1 Ripeter Digital
                    TextBoxUscita1su.Text = My.Resources.Vuoto
                    TextBoxUscita1giu.Text = My.Resources.Vuoto
                    TextBoxTipouscita1.Text = My.Resources.UscitaRipetitore
                Case 128 'OUT 1 Potenziometer
                    TextBoxUscita1su.Text = My.Resources.Vuoto
                    TextBoxUscita1giu.Text = My.Resources.Vuoto
                    TextBoxTipouscita1.Text = My.Resources.UscitaPotGood
                Case 160 'OUT 1 Divider output
                    TextBoxUscita1su.Text = My.Resources.Vuoto
                    TextBoxUscita1giu.Text = My.Resources.Vuoto
                    TextBoxTipouscita1.Text = My.Resources.UscitaDivider
                Case Else 'OUT 1 Digital Freq/Period Out
                    If (RegVal(0) And &H10) <> 0 Then 'out 1: min
                        TextBoxUscita1su.Text = My.Resources.SogliaRientro
                        TextBoxUscita1giu.Text = My.Resources.SogliaScatto
                        TextBoxTipouscita1.Text = My.Resources.UscitaDiMinima
                    Else
                        If (RegVal(0) And &H60) = &H60 Then 'out 1, max, window
                            TextBoxUscita1su.Text = My.Resources.SogliaAlta
                            TextBoxUscita1giu.Text = My.Resources.SogliaBassa
                            TextBoxTipouscita1.Text = My.Resources.UscitaAFinestra
                        Else
                            TextBoxUscita1su.Text = My.Resources.SogliaScatto
                            TextBoxUscita1giu.Text = My.Resources.SogliaRientro
                            TextBoxTipouscita1.Text = My.Resources.UscitaDiMassima
                        End If
                    End If
            End Select

            ' Same decoding one nibble lower: &HA is &HA0 \ 16 (divider) and 8 is &H80 \ 16
            ' (potentiometer). Bit 1 marks minimum and both &H6 bits mark window.
            Select Case RegVal(0) And &HE
                Case 0 'OUT 2 Ripeter Digital
                    TextBoxUscita2su.Text = My.Resources.Vuoto
                    TextBoxUscita2giu.Text = My.Resources.Vuoto
                    TextBoxTipouscita2.Text = My.Resources.UscitaRipetitore
                Case 8 'OUT 2 Potenziometer
                    TextBoxUscita2su.Text = My.Resources.Vuoto
                    TextBoxUscita2giu.Text = My.Resources.Vuoto
                    TextBoxTipouscita2.Text = My.Resources.UscitaPotGood
                Case &HA 'OUT 2 Divider output
                    TextBoxUscita2su.Text = My.Resources.Vuoto
                    TextBoxUscita2giu.Text = My.Resources.Vuoto
                    TextBoxTipouscita2.Text = My.Resources.UscitaDivider
                Case Else 'OUT 2 Digital Freq/Period Out
                    If (RegVal(0) And &H1) <> 0 Then 'out 2: min
                        TextBoxUscita2su.Text = My.Resources.SogliaRientro
                        TextBoxUscita2giu.Text = My.Resources.SogliaScatto
                        TextBoxTipouscita2.Text = My.Resources.UscitaDiMinima
                    Else
                        If (RegVal(0) And &H6) = 6 Then 'out 2, max, window
                            TextBoxUscita2su.Text = My.Resources.SogliaAlta
                            TextBoxUscita2giu.Text = My.Resources.SogliaBassa
                            TextBoxTipouscita2.Text = My.Resources.UscitaAFinestra
                        Else
                            TextBoxUscita2su.Text = My.Resources.SogliaScatto
                            TextBoxUscita2giu.Text = My.Resources.SogliaRientro
                            TextBoxTipouscita2.Text = My.Resources.UscitaDiMassima
                        End If
                    End If
            End Select

            ' The range code gives the top of the measurable range. The &H8000 flag (range 0)
            ' gives 10, each code of codiciRange gives its own limit, and any other value,
            ' including the final 0 of codiciRange, gives 20000. Example: &H230 gives 250.
            Dim range As Single
            RegVal = mRtu.Read_Holding_Registers(6, 1)
            If (RegVal(0) And &H8000) <> 0 Then
                range = 10
            ElseIf RegVal(0) = &H304 Then
                range = 10
            ElseIf RegVal(0) = &H2E4 Then
                range = 50
            ElseIf RegVal(0) = &H26F Then
                range = 100
            ElseIf RegVal(0) = &H230 Then
                range = 250
            ElseIf RegVal(0) = &H218 Then
                range = 500
            ElseIf RegVal(0) = &H20F Then
                range = 750
            ElseIf RegVal(0) = &HFF Then
                range = 10000
            Else
                range = 20000
            End If
            'Reading the state of the leds
            pBarReading.Value = 20
            ' Register 2 carries the LED bits. Each bit is tested on its own, so any combination
            ' of LEDs can be lit.
            RegVal = mRtu.Read_Holding_Registers(2, 1)
            pBarReading.Value = 50
            If (RegVal(0) And &H8000) <> 0 Then 'digital in
                PictureBoxLed1.BackgroundImage = My.Resources.led_acceso
            Else
                PictureBoxLed1.BackgroundImage = My.Resources.led_spento
            End If
            If (RegVal(0) And &H2000) <> 0 Then 'out 2
                PictureBoxLed2.BackgroundImage = My.Resources.led_acceso
            Else
                PictureBoxLed2.BackgroundImage = My.Resources.led_spento
            End If
            If (RegVal(0) And &H8) <> 0 Then 'out 1: max
                PictureOUT1_Up.BackgroundImage = My.Resources.led_acceso
            Else
                PictureOUT1_Up.BackgroundImage = My.Resources.led_spento
            End If
            If (RegVal(0) And &H4) <> 0 Then 'out 1: min
                PictureOUT1_Down.BackgroundImage = My.Resources.led_acceso
            Else
                PictureOUT1_Down.BackgroundImage = My.Resources.led_spento
            End If

            If (RegVal(0) And &H2) <> 0 Then 'out 2: max
                PictureOUT2_up.BackgroundImage = My.Resources.led_acceso
            Else
                PictureOUT2_up.BackgroundImage = My.Resources.led_spento
            End If
            If (RegVal(0) And &H1) <> 0 Then 'out 2: min
                PictureOUT2_Down.BackgroundImage = My.Resources.led_acceso
            Else
                PictureOUT2_Down.BackgroundImage = My.Resources.led_spento
            End If

            'NOW READ THE HZ
            ' The measured frequency is the float in registers 99-100.
            RegVal = mRtu.Read_Holding_Registers(99, 2)
            pBarReading.Value = 70
            ' A reading at or above the range limit is shown clamped to the limit and lights the
            ' filter LED. Example: with range 250, a reading of 300 shows 250.0000.
            If getFloat(RegVal, 0) < range Then
                TextBoxFrequenzaMisurata.Text = String.Format("{0:0.0000}", getFloat(RegVal, 0))
                PictureBoxFiltro.BackgroundImage = My.Resources.led_spento
            Else
                TextBoxFrequenzaMisurata.Text = String.Format("{0:0.0000}", range)
                PictureBoxFiltro.BackgroundImage = My.Resources.led_acceso
            End If
            pBarReading.Value = 100
            ' Closed after every poll; the next tick reopens it.
            mCom.Serial_Close()

        Catch ex As Exception
            If mCom.Serial_isOpen Then mCom.Serial_Close()
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the hysteresis from exceeding its threshold, so the release value Max minus Hys in
    ''' codificaCfg is never negative. With SogliaMax1 at 40 and the hysteresis raised to 45, the
    ''' hysteresis goes back to 40.
    ''' </summary>
    Private Sub SogliaMax1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SogliaMax1.ValueChanged
        If SogliaMax1.Value - SogliaMaxHys1.Value < 0 Then
            SogliaMaxHys1.Value = SogliaMax1.Value
        End If
    End Sub
    ''' <summary>
    ''' Same rule checked from the hysteresis side, since either control can change first.
    ''' </summary>
    Private Sub SogliaMaxHys1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SogliaMaxHys1.ValueChanged
        If SogliaMax1.Value - SogliaMaxHys1.Value < 0 Then
            SogliaMaxHys1.Value = SogliaMax1.Value
        End If
    End Sub
    ''' <summary>
    ''' Same clamp for output 2's maximum threshold.
    ''' </summary>
    Private Sub SogliaMax2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SogliaMax2.ValueChanged
        If SogliaMax2.Value - SogliaMaxHys2.Value < 0 Then
            SogliaMaxHys2.Value = SogliaMax2.Value
        End If
    End Sub
    Private Sub SogliaMaxHys2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SogliaMaxHys2.ValueChanged
        If SogliaMax2.Value - SogliaMaxHys2.Value < 0 Then
            SogliaMaxHys2.Value = SogliaMax2.Value
        End If
    End Sub
    ''' <summary>
    ''' Same clamp for output 1's minimum threshold. codificaCfg adds this hysteresis on top of the
    ''' minimum to get the release value.
    ''' </summary>
    Private Sub SogliaMIN1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SogliaMIN1.ValueChanged
        If SogliaMIN1.Value - SogliaMINHys1.Value < 0 Then
            SogliaMINHys1.Value = SogliaMIN1.Value
        End If
    End Sub
    Private Sub SogliaMINHys1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SogliaMINHys1.ValueChanged
        If SogliaMIN1.Value - SogliaMINHys1.Value < 0 Then
            SogliaMINHys1.Value = SogliaMIN1.Value
        End If
    End Sub
    ''' <summary>
    ''' Same clamp for output 2's minimum threshold.
    ''' </summary>
    Private Sub SogliaMIN2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SogliaMIN2.ValueChanged
        If SogliaMIN2.Value - SogliaMINHys2.Value < 0 Then
            SogliaMINHys2.Value = SogliaMIN2.Value
        End If
    End Sub
    Private Sub SogliaMINHys2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SogliaMINHys2.ValueChanged
        If SogliaMIN2.Value - SogliaMINHys2.Value < 0 Then
            SogliaMINHys2.Value = SogliaMIN2.Value
        End If
    End Sub
    ''' <summary>
    ''' For the window, the high limit is raised to the low limit whenever it would fall below it.
    ''' For example, setting low to 30 with high at 20 moves high to 30; low itself is never
    ''' lowered.
    ''' </summary>
    Private Sub Soglialow1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Soglialow1.ValueChanged
        If Sogliahigh1.Value < Soglialow1.Value Then
            Sogliahigh1.Value = Soglialow1.Value
        End If
    End Sub
    Private Sub Sogliahigh1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Sogliahigh1.ValueChanged
        If Sogliahigh1.Value < Soglialow1.Value Then
            Sogliahigh1.Value = Soglialow1.Value
        End If
    End Sub
    ''' <summary>
    ''' Same window rule for output 2, from either side.
    ''' </summary>
    Private Sub Sogliahigh2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Sogliahigh2.ValueChanged
        If Sogliahigh2.Value < Soglialow2.Value Then
            Sogliahigh2.Value = Soglialow2.Value
        End If
    End Sub
    Private Sub Soglialow2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Soglialow2.ValueChanged
        If Sogliahigh2.Value < Soglialow2.Value Then
            Sogliahigh2.Value = Soglialow2.Value
        End If
    End Sub

    ''' <summary>
    ''' Enters state 7, the only state in which nuovaTab enables Timer4 polling.
    ''' </summary>
    Private Sub btnTestCfg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestCfg.Click
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox3.Click

    End Sub

    ''' <summary>
    ''' Refills both output lists for the chosen model: five entries for model 0, two otherwise.
    ''' Selecting index 0 on the emptied lists fires the output handlers, so Out1Type and Out2Type
    ''' match the new lists.
    ''' </summary>
    Private Sub ComboBoxModello_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxModello.SelectedIndexChanged

        Cmb_Divfreq_out1.Items.Clear()
        Cmb_Divfreq_out2.Items.Clear()
        If ComboBoxModello.SelectedIndex = 0 Then


            Cmb_Divfreq_out1.Items.Add(My.Resources.OutItem2)
            Cmb_Divfreq_out2.Items.Add(My.Resources.OutItem2)

            Cmb_Divfreq_out1.Items.Add(My.Resources.OutItem3)
            Cmb_Divfreq_out2.Items.Add(My.Resources.OutItem3)

            Cmb_Divfreq_out1.Items.Add(My.Resources.OutItem4)
            Cmb_Divfreq_out2.Items.Add(My.Resources.OutItem4)

            Cmb_Divfreq_out1.Items.Add(My.Resources.OutItem5)
            Cmb_Divfreq_out2.Items.Add(My.Resources.OutItem5)

            Cmb_Divfreq_out1.Items.Add(My.Resources.OutItem6)
            Cmb_Divfreq_out2.Items.Add(My.Resources.OutItem6)

            Cmb_Divfreq_out1.SelectedIndex = 0
            Cmb_Divfreq_out2.SelectedIndex = 0

        Else
            Cmb_Divfreq_out1.Items.Add(My.Resources.OutItem1)
            Cmb_Divfreq_out2.Items.Add(My.Resources.OutItem1)

            Cmb_Divfreq_out1.Items.Add(My.Resources.OutItem6)
            Cmb_Divfreq_out2.Items.Add(My.Resources.OutItem6)

            Cmb_Divfreq_out1.SelectedIndex = 0
            Cmb_Divfreq_out2.SelectedIndex = 0
        End If
    End Sub

    Private Sub LabelModello_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub Label118_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub Label119_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label119.Click

    End Sub

    Private Sub TextBoxTipouscita2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxTipouscita2.TextChanged

    End Sub

    Private Sub TextBoxTipouscita1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxTipouscita1.TextChanged

    End Sub

    ''' <summary>
    ''' Index of the last port probed by the automatic search; starting at -1 makes the first probe
    ''' port 0.
    ''' </summary>
    Private indiceRicerca As Integer = -1
    ''' <summary>
    ''' Output code by output type 0 to 5, in high-nibble form; output 2 uses the same code divided
    ''' by 16.
    ''' </summary>
    Private ReadOnly codiciUscita() As Integer = {&HA0, &H20, &H30, &H60, &H80, 0}
    ''' <summary>
    ''' Range code by CmbMaxFreq index. Timer4_Tick maps these codes to 10, 50, 100, 250, 500, 750
    ''' and 10000, and the final 0 to 20000.
    ''' </summary>
    Private ReadOnly codiciRange() As Integer = {&H304, &H2E4, &H26F, &H230, &H218, &H20F, &HFF, 0}

    ''' <summary>
    ''' Creates the serial and Modbus objects, lists the ports present at start-up, then loads
    ''' localized texts. cambiaLingua fills the model, input and range lists from resources before
    ''' they are given index 0 here.
    ''' </summary>
    Private Sub Procedura_guidata_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        mCom = New Controlli.clsSeriale
        mRtu = New Controlli.clsModbus
        cmbModbusCom.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
        txtStato.Text = My.Resources.StNonConnesso
        cambiaLingua(False)
        ' Selecting model 0 also fills both output lists and sets the output types through their
        ' handlers.
        ComboBoxModello.SelectedIndex = 0
        Cmb_Tipo_Ingresso.SelectedIndex = 0
        Cmb_RangeFreq.SelectedIndex = 0
        CmbMaxFreq.SelectedIndex = 0
        stato = 0
        btnIndietro.Enabled = False
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Shows the tab page for stato. States 4 to 6 have no page, and a stato outside 0 to 14
    ''' throws. Timer4 runs only in state 7, so leaving the test page stops polling.
    ''' </summary>
    Private Sub nuovaTab()
        Dim pagine() As TabPage = {TabPage35, TabPage30, TabPage27, TabPage31, Nothing, Nothing, Nothing, TabPage33, TabPage28, TabPage29, TabPage2, TabPage1, TabPage3, TabPage5, TabPage26}
        TabControl1.SelectedTab = pagine(stato)
        Timer4.Enabled = stato = 7
    End Sub

    ''' <summary>
    ''' Next usually advances one state; from state 1 it goes online to 2, and from search state 3
    ''' it also lands on 2. Example: 10 goes on to 11, 12, 13 and 14.
    ''' </summary>
    Private Sub btnAvanti_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAvanti.Click
        Select Case stato
            Case 1
                offline = False
                stato = 2
            Case 3
                stato = 2
            Case Else
                stato = stato + 1
        End Select
        ' Next is off on state 2 and on 14, the last entry in nuovaTab's table.
        btnAvanti.Enabled = stato <> 2 And stato <> 14
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Back follows the wizard's branches: 2 and 3 return to 1, branch starts 7, 8 and 10 return to
    ''' 2, and 9 (reached after loading) returns to 8. Any other state steps back one, so 11 returns
    ''' to 10. The search stop button shares this handler, taking state 3 back to 1, after which
    ''' Timer2 stops itself.
    ''' </summary>
    Private Sub btnIndietro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnIndietro.Click, btnStopRicAut.Click
        Select Case stato
            Case 2, 3
                stato = 1
            Case 7, 8, 10
                stato = 2
            Case 9
                stato = 8
            Case Else
                stato = stato - 1
        End Select
        ' Next is off on states 2 and 8, and Back is off on state 0.
        btnAvanti.Enabled = stato <> 2 And stato <> 8
        btnIndietro.Enabled = stato <> 0
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Offline work goes straight to state 2 without opening a port; a later send triggers a port
    ''' scan first.
    ''' </summary>
    Private Sub btnOffline_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOffline.Click
        offline = True
        stato = 2
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' New and change configuration both start the editing sequence at state 10.
    ''' </summary>
    Private Sub btnNuovaCfg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNuovaCfg.Click, btnChangeCfg.Click
        stato = 10
        btnAvanti.Enabled = True
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Opens the given port at 9600 baud, 8 data bits, no parity and one stop bit. It sets Modbus
    ''' address 1 with 3 retries and timeout 300. The device counts as present when reading holding
    ''' register 0 returns one value, and any exception from opening or reading yields False. On
    ''' success the port stays open for the caller's next request.
    ''' </summary>
    Private Function checkConnected(ByVal porta As String) As Boolean
        Try
            If mCom.Serial_isOpen Then mCom.Serial_Close()
            mCom.Serial_Open(porta, 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
            mRtu.Modbus_setSerial(mCom)
            mRtu.nRetry = 3
            mRtu.Address = 1
            mRtu.Timeout = 300
            Return mRtu.Read_Holding_Registers(0, 1).Length = 1
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Probes every listed port in order on the UI thread and selects the first one that answers.
    ''' False means no port answered.
    ''' </summary>
    Private Function ricercaOffline() As Boolean
        For indice As Integer = 0 To cmbModbusCom.Items.Count - 1
            If checkConnected(cmbModbusCom.Items(indice)) Then
                cmbModbusCom.SelectedIndex = indice
                offline = False
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Probes one port per tick, round robin: indiceRicerca wraps with Mod, so the list is
    ''' rescanned until a port answers or the state leaves 3. With 4 ports the bar shows 25, 50, 75
    ''' and 100 in turn. After a success the timer runs until the next tick sees stato is not 3 and
    ''' stops it. With no ports listed, a tick does nothing.
    ''' </summary>
    Private Sub Timer2_action() Handles Timer2.Tick
        If stato <> 3 Then
            Timer2.Stop()
        ElseIf cmbModbusCom.Items.Count > 0 Then
            indiceRicerca = (indiceRicerca + 1) Mod cmbModbusCom.Items.Count
            pBarRicercaAut.Value = 100 * (indiceRicerca + 1) \ cmbModbusCom.Items.Count
            If checkConnected(cmbModbusCom.Items(indiceRicerca)) Then
                cmbModbusCom.SelectedIndex = indiceRicerca
                offline = False
                txtStato.Text = My.Resources.StConnesso
                stato = 2
                btnAvanti.Enabled = False
                btnIndietro.Enabled = True
                nuovaTab()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every message of the form goes through here, captioned with the form's title. Being
    ''' Overridable, a derived form can change how all of them appear.
    ''' </summary>
    Protected Overridable Sub visualizzaMsg(ByVal testo As String)
        MessageBox.Show(testo, Text)
    End Sub

    ''' <summary>
    ''' Writes the 12 values of registers 3 to 14 (Skip(3)) starting at address 3; registers 0 to 2
    ''' are never written to the instrument. AndAlso skips the write when the port does not answer.
    ''' The port is closed on both outcomes. The success message can be suppressed with message
    ''' False, but the error message always shows.
    ''' </summary>
    Private Sub sendModbus(ByVal pBar As ProgressBar, ByVal message As Boolean)
        pBar.Value = 0
        If checkConnected(cmbModbusCom.SelectedItem) AndAlso mRtu.Write_Multiple_Registers(3, codificaCfg().Skip(3).ToArray()) Then
            pBar.Value = 100
            If message Then visualizzaMsg(My.Resources.InvioOk)
        Else
            visualizzaMsg(My.Resources.ErrComm)
        End If
        mCom.Serial_Close()
    End Sub

    Private Sub btnSendStrum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSendStrum.Click
        sendModbus(pBar3, True)
    End Sub

    ''' <summary>
    ''' Reads the full 15-register block. A failed connection becomes an empty array, so one length
    ''' check covers both no answer and a short reply.
    ''' </summary>
    Private Sub btnLoadStrum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoadStrum.Click
        pBar2.Value = 0
        Dim registri() As Integer = If(checkConnected(cmbModbusCom.SelectedItem), mRtu.Read_Holding_Registers(0, 15), New Integer() {})
        mCom.Serial_Close()
        If registri.Length = 15 Then
            pBar2.Value = 100
            caricaCfg(registri)
        Else
            visualizzaMsg(My.Resources.ErrComm)
        End If
    End Sub

    Private Sub btnSaveCfgFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveCfgFile.Click
        Dim dialogo As New SaveFileDialog
        If dialogo.ShowDialog() = DialogResult.OK Then salvaFile(dialogo.FileName)
    End Sub

    ''' <summary>
    ''' Saves the same 15 registers codificaCfg builds, one decimal integer per line, in the format
    ''' caricaFile accepts; an existing file is overwritten.
    ''' </summary>
    Friend Sub salvaFile(ByVal nomeFile As String)
        IO.File.WriteAllLines(nomeFile, Array.ConvertAll(codificaCfg(), Function(registro) registro.ToString()))
    End Sub

    Private Sub btnLoadFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoadFile.Click
        Dim dialogo As New OpenFileDialog
        If dialogo.ShowDialog() = DialogResult.OK Then caricaFile(dialogo.FileName)
    End Sub

    ''' <summary>
    ''' Accepts only files of exactly 15 lines that all parse as integers; anything else shows the
    ''' file error and changes nothing. An extra blank line counts as a line and fails the check.
    ''' </summary>
    Friend Sub caricaFile(ByVal nomeFile As String)
        Dim righe() As String = IO.File.ReadAllLines(nomeFile)
        If righe.Length = 15 AndAlso Array.TrueForAll(righe, Function(riga) Integer.TryParse(riga, 0)) Then
            caricaCfg(Array.ConvertAll(righe, Function(riga) CInt(riga)))
        Else
            visualizzaMsg(My.Resources.ErrFile)
        End If
    End Sub

    ''' <summary>
    ''' Returns output 0's six threshold controls, or output 1's for any other value. The fixed
    ''' order is indexed by position in codificaCfg and caricaCfg: 0 max, 1 max hysteresis, 2 min, 3
    ''' min hysteresis, 4 window low, 5 window high.
    ''' </summary>
    Private Function controlliSoglia(ByVal uscita As Integer) As NumericUpDown()
        If uscita = 0 Then Return {SogliaMax1, SogliaMaxHys1, SogliaMIN1, SogliaMINHys1, Soglialow1, Sogliahigh1}
        Return {SogliaMax2, SogliaMaxHys2, SogliaMIN2, SogliaMINHys2, Soglialow2, Sogliahigh2}
    End Function

    ''' <summary>
    ''' Registers 0 to 14 as sent to the instrument and saved to a file. The thresholds of each
    ''' output follow its type: 1 maximum, 2 minimum, 3 window; the other types send 0 and 0.
    ''' </summary>
    Private Function codificaCfg() As Integer()
        ' Fifteen registers, 0 to 14; registers 1 and 2 stay 0.
        Dim registri(14) As Integer
        Dim tipi() As Integer = {Out1Type, Out2Type}
        ' Register 0 carries the model in its high byte: 117 for model 1 and 57 otherwise, so
        ' model 0 gives 57 * 256 = 14592.
        registri(0) = If(ComboBoxModello.SelectedIndex = 1, 117, 57) * 256
        registri(3) = Cmb_Tipo_Ingresso.SelectedIndex
        ' The \ operator binds tighter than +, so output 2's code lands in the low nibble. Types 1
        ' and 3 give &H20 + &H60 \ 16 = &H26.
        registri(4) = codiciUscita(Out1Type) + codiciUscita(Out2Type) \ 16
        registri(5) = Divisore.Value
        ' Range 0 sends the &H8000 flag; otherwise the CmbMaxFreq index picks a code from
        ' codiciRange.
        registri(6) = If(Cmb_RangeFreq.SelectedIndex = 0, &H8000, codiciRange(CmbMaxFreq.SelectedIndex))
        For uscita As Integer = 0 To 1
            Dim soglie() As NumericUpDown = controlliSoglia(uscita)
            ' The up and down values are indexed by output type. Type 1 sends max and max minus
            ' hysteresis, type 2 sends min plus hysteresis and min, type 3 sends window high and
            ' low, and types 0, 4 and 5 send 0. Example: max 50 with hysteresis 2 sends 50 and 48.
            Dim su() As Decimal = {0, soglie(0).Value, soglie(2).Value + soglie(3).Value, soglie(5).Value, 0, 0}
            Dim giu() As Decimal = {0, soglie(0).Value - soglie(1).Value, soglie(2).Value, soglie(4).Value, 0, 0}
            ' Output 1 writes registers 7-8 and 9-10; output 2 writes 11-12 and 13-14.
            setFloat(registri, 7 + 4 * uscita, su(tipi(uscita)))
            setFloat(registri, 9 + 4 * uscita, giu(tipi(uscita)))
        Next
        Return registri
    End Function

    ''' <summary>
    ''' Inverse of codificaCfg: decodes a 15-register block into the controls, then moves to state
    ''' 9. A code missing from codiciUscita or codiciRange gives index -1.
    ''' </summary>
    Private Sub caricaCfg(ByVal registri() As Integer)
        ' Types are looked up by code. For &H26, the high nibble &H20 gives type 1, and the low
        ' nibble 6 * 16 = &H60 gives type 3.
        Dim tipi() As Integer = {Array.IndexOf(codiciUscita, registri(4) And &HF0), Array.IndexOf(codiciUscita, (registri(4) And &HF) * 16)}
        ' The model is set before the output indices because its handler refills the output lists.
        ComboBoxModello.SelectedIndex = If(registri(0) \ 256 = 117, 1, 0)
        Cmb_Tipo_Ingresso.SelectedIndex = registri(3)
        ' For model 0 the list index is type minus 1 (types 1 to 5). For the other model it is
        ' type \ 5, so type 0 maps to entry 0 and type 5 to entry 1.
        Cmb_Divfreq_out1.SelectedIndex = If(ComboBoxModello.SelectedIndex = 0, tipi(0) - 1, tipi(0) \ 5)
        Cmb_Divfreq_out2.SelectedIndex = If(ComboBoxModello.SelectedIndex = 0, tipi(1) - 1, tipi(1) \ 5)
        Divisore.Value = registri(5)
        ' The range flag selects range 0. Matching against codiciRange then yields -1, meaning no
        ' CmbMaxFreq selection, because &H8000 is not in that table.
        Cmb_RangeFreq.SelectedIndex = If((registri(6) And &H8000) <> 0, 0, 1)
        CmbMaxFreq.SelectedIndex = Array.IndexOf(codiciRange, registri(6))
        For uscita As Integer = 0 To 1
            Dim soglie() As NumericUpDown = controlliSoglia(uscita)
            ' Only the controls of the output's type are set; the others keep their current
            ' values.
            Dim su As Decimal = getFloat(registri, 7 + 4 * uscita)
            Dim giu As Decimal = getFloat(registri, 9 + 4 * uscita)
            Select Case tipi(uscita)
                Case 1
                    soglie(0).Value = su
                    ' Hysteresis is recovered as the difference: up 50 and down 48 give 2.
                    soglie(1).Value = su - giu
                Case 2
                    soglie(2).Value = giu
                    ' Here down is the minimum and up minus down is the hysteresis: up 11 and down
                    ' 10 give minimum 10 and hysteresis 1.
                    soglie(3).Value = su - giu
                Case 3
                    ' Low is set first, so the window clamp can only raise high before high
                    ' receives its own value.
                    soglie(4).Value = giu
                    soglie(5).Value = su
            End Select
        Next
        ' Loading always ends on state 9, whose Back leads to 8.
        stato = 9
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    ''' <summary>
    ''' With cambia True, the UI culture switches to Italian when it is English and to English
    ''' otherwise. Every text is then reapplied from the form's resources for the current culture.
    ''' </summary>
    Private Sub cambiaLingua(ByVal cambia As Boolean)
        If cambia Then
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(If(Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en", "it", "en"))
        End If
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        resources.ApplyResources(Me, "$this")
        applicaTesti(resources, Controls)
        ' Menu entries are ToolStripItems, not controls, so applicaTesti does not reach them and
        ' they are handled one by one.
        For Each voce As ToolStripItem In {ExitToolStripMenuItem, InformazioniToolStripMenuItem1, HelpToolStripMenuItem1, LinguaToolStripMenuItem1, ControllaAggiornamentoToolStripMenuItem1}
            resources.ApplyResources(voce, voce.Name)
        Next
        ' Selections are captured before the first three lists are refilled and then put back in
        ' order. When a model was selected, restoring its index refills the two output lists
        ' through its handler before their own indices are set back.
        Dim liste() As ComboBox = {ComboBoxModello, Cmb_Tipo_Ingresso, Cmb_RangeFreq, Cmb_Divfreq_out1, Cmb_Divfreq_out2}
        Dim scelte() As Integer = Array.ConvertAll(liste, Function(lista) lista.SelectedIndex)
        For indice As Integer = 0 To 2
            liste(indice).Items.Clear()
            ' Each list comes from a resource string named after the combo and split on '|', so
            ' "a|b|c" yields three entries in that order.
            liste(indice).Items.AddRange(My.Resources.ResourceManager.GetString(liste(indice).Name).Split("|"c))
        Next
        For indice As Integer = 0 To 4
            liste(indice).SelectedIndex = scelte(indice)
        Next
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first, applying the resource entries keyed by each control's
    ''' Name, so controls inside containers get their texts too.
    ''' </summary>
    Private Sub applicaTesti(ByVal resources As System.ComponentModel.ComponentResourceManager, ByVal controlli As Control.ControlCollection)
        For Each controllo As Control In controlli
            resources.ApplyResources(controllo, controllo.Name)
            applicaTesti(resources, controllo.Controls)
        Next
    End Sub

    Private Sub showHelp()
        visualizzaMsg(My.Resources.Aiuto)
    End Sub

    ''' <summary>
    ''' Downloads a version string from the address in the UrlAggiornamento app setting and compares
    ''' it with the running assembly's version. Any failure, such as no network, a missing setting
    ''' or text that is not a version, shows the update error instead.
    ''' </summary>
    Private Sub checkVersione()
        Try
            Dim versione As New Version(New Net.WebClient().DownloadString(Configuration.ConfigurationManager.AppSettings("UrlAggiornamento")).Trim())
            If versione > My.Application.Info.Version Then
                visualizzaMsg(My.Resources.NuovaVersione)
            Else
                visualizzaMsg(My.Resources.VersioneAggiornata)
            End If
        Catch ex As Exception
            visualizzaMsg(My.Resources.ErrAggiornamento)
        End Try
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents txtStato As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ComboBoxModello As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBoxDip4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDip1 As System.Windows.Forms.PictureBox

End Class
