Imports System.Windows.Forms
Imports Testi = EasyK111.My.Resources

''' <summary>
''' xUnit tests that drive Procedura_guidata by clicking its buttons and menus, using the helpers in
''' Aiuti and, for the serial tests, a Modbus slave on PORTA.
''' </summary>
Public Class ProveProcedura

    <Fact>
    Public Sub AvantiIndietroEMenuSeguonoGliStati()
        Using forma As FormaDiProva = NuovaForma()
            With forma
                ' The wizard starts on TabPage35 with Back disabled.
                Assert.Same(.TabPage35, .TabControl1.SelectedTab)
                Assert.False(.btnIndietro.Enabled)
                ' pulsanti and pagine are parallel: after click i the selected page must be
                ' pagine(i). Two Next reach TabPage27, and the test and modify branches each
                ' return there with Back. NuovaCfg and four Next then pass TabPage2, 1, 3, 5 and
                ' 26, and seven Back unwind to the start.
                Dim pulsanti() As Button = {.btnAvanti, .btnAvanti, .btnTestCfg, .btnIndietro, .btnModCfg, .btnIndietro, .btnNuovaCfg, .btnAvanti, .btnAvanti, .btnAvanti, .btnAvanti,
                    .btnIndietro, .btnIndietro, .btnIndietro, .btnIndietro, .btnIndietro, .btnIndietro, .btnIndietro}
                Dim pagine() As TabPage = {.TabPage30, .TabPage27, .TabPage33, .TabPage27, .TabPage28, .TabPage27, .TabPage2, .TabPage1, .TabPage3, .TabPage5, .TabPage26,
                    .TabPage5, .TabPage3, .TabPage1, .TabPage2, .TabPage27, .TabPage30, .TabPage35}
                For passo As Integer = 0 To pulsanti.Length - 1
                    pulsanti(passo).PerformClick()
                    Assert.Same(pagine(passo), .TabControl1.SelectedTab)
                Next
                ' Same route to TabPage26, the last page, where Next must be disabled and the
                ' refresh timer off.
                Clic(.btnAvanti, .btnAvanti, .btnNuovaCfg, .btnAvanti, .btnAvanti, .btnAvanti, .btnAvanti)
                Assert.False(.btnAvanti.Enabled)
                Assert.False(.Timer4.Enabled)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub RicercaAutomaticaTrovaLoStrumento()
        Using forma As FormaDiProva = NuovaForma()
            Clic(forma.btnAvanti, forma.btnRicercaAut)
            ' Attendi polls until the search moves the wizard to TabPage27, then the found port
            ' and connected status are checked.
            Attendi(Function() forma.TabControl1.SelectedTab Is forma.TabPage27)
            Assert.Equal(PORTA, forma.cmbModbusCom.SelectedItem)
            Assert.Equal(Testi.StConnesso, forma.txtStato.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PaginaDiTestMostraLoStrumentoEPoiLErrore()
        Using forma As FormaDiProva = NuovaForma()
            forma.cmbModbusCom.SelectedItem = PORTA
            Clic(forma.btnAvanti, forma.btnAvanti, forma.btnTestCfg)
            ' Formatting 12.5 with four decimals in the current culture gives the text the test
            ' page must show.
            Attendi(Function() forma.TextBoxFrequenzaMisurata.Text = String.Format("{0:0.0000}", 12.5))
            Assert.True(Acceso(forma.PictureBoxLed1.BackgroundImage) And Acceso(forma.PictureBoxLed2.BackgroundImage) And Acceso(forma.PictureOUT1_Up.BackgroundImage))
            Assert.False(Acceso(forma.PictureBoxFiltro.BackgroundImage) Or Acceso(forma.PictureOUT1_Down.BackgroundImage))
            Assert.True(forma.GroupBoxAllarmi.Visible)
            ' Switching to another device while the test page refreshes must give exactly one
            ' ErrComm message, a return to TabPage30 and a stopped timer.
            forma.cmbModbusCom.Items.Add("/dev/ptmx")
            forma.cmbModbusCom.SelectedItem = "/dev/ptmx"
            Attendi(Function() forma.TabControl1.SelectedTab Is forma.TabPage30)
            Assert.Equal({Testi.ErrComm}, forma.messaggi)
            Assert.False(forma.Timer4.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurazioneInviataSiRileggeDalloStrumento()
        Using forma As FormaDiProva = NuovaForma()
            With forma
                ' Offline, then a new configuration, so the send has to locate the instrument
                ' itself; afterwards PORTA must be the selected port.
                Clic(.btnAvanti, .btnOffline, .btnNuovaCfg)
                Imposta(forma)
                Clic(.btnAvanti, .btnAvanti, .btnAvanti, .btnAvanti, .Btn_InviaCfg)
                Assert.Equal({Testi.InvioOk}, .messaggi)
                Assert.Equal(PORTA, .cmbModbusCom.SelectedItem)
                Azzera(forma)
                ' Five Back go from TabPage26 through 5, 3, 1 and 2 to TabPage27. ModCfg and
                ' btnLoadStrum then reload the instrument's values over the Azzera ones.
                Clic(.btnIndietro, .btnIndietro, .btnIndietro, .btnIndietro, .btnIndietro, .btnModCfg, .btnLoadStrum)
                Verifica(forma)
                Clic(.btnIndietro, .btnIndietro, .btnTestCfg)
                Attendi(Function() .TextBoxTipouscita2.Text = Testi.UscitaAFinestra)
                ' Out 1 shows the maximum 50 and 50 - 0.5 = 49.5 for its hysteresis; out 2 shows
                ' the window bounds 20 and 10.
                Assert.Equal({Testi.UscitaDiMassima, "50.0000", "49.5000", "20.0000", "10.0000"}, {.TextBoxTipouscita1.Text, .TextBoxSoglia1Up.Text, .TextBoxSoglia1Down.Text, .TextBoxSoglia2Up.Text, .TextBoxSoglia2Down.Text})
            End With
        End Using
    End Sub

    <Fact>
    Public Sub Modbus_CrcErratoONessunaRispostaDannoArrayVuotoDopoNRetry()
        ' apriTerminale from the Strumento module opens a pseudo-terminal, and this test drives
        ' its master side by hand.
        Dim master As Integer = Global.Strumento.Strumento.apriTerminale("/tmp/easyk111-pty")
        Dim richieste As Integer = 0
        Dim rispondi As Boolean = True
        Threading.Tasks.Task.Run(Sub()
                                     Dim richiesta(7) As Byte
                                     ' A one-register function 3 request is 8 bytes, 6 plus CRC.
                                     ' Each request is counted and, while rispondi is True,
                                     ' answered with 7 bytes, the expected reply length, ending in
                                     ' two zero CRC bytes.
                                     While Global.Strumento.read(master, richiesta, New IntPtr(8)) = New IntPtr(8)
                                         richieste += 1
                                         If rispondi Then Global.Strumento.write(master, {1, 3, 2, 0, 0, 0, 0}, New IntPtr(7))
                                     End While
                                 End Sub)
        Dim com As New Controlli.clsSeriale
        com.Serial_Open("/tmp/easyk111-pty", 9600, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One, 300, IO.Ports.Handshake.None)
        Dim rtu As New Controlli.clsModbus With {.nRetry = 3}
        rtu.Modbus_setSerial(com)
        ' With nRetry 3 the reply is rejected three times, giving an empty array after three
        ' requests.
        Assert.Empty(rtu.Read_Holding_Registers(0, 1))
        Assert.Equal(3, richieste)
        rispondi = False
        ' Without replies each attempt ends in a 300 ms timeout, adding three more requests.
        Assert.Empty(rtu.Read_Holding_Registers(0, 1))
        Assert.Equal(6, richieste)
        com.Serial_Close()
    End Sub

    <Fact>
    Public Sub PaginaDiTestDecodificaTipiDiUscitaERange()
        ' Register 4 holds output 1's code plus output 2's code shifted down a nibble. For tipo 1,
        ' &H20 + &H80 \ 16 = &H28 must show maximum alarm and power good.
        Dim codici() As Integer = {&HA0, &H20, &H30, &H60, &H80, 0}
        Dim tipi() As String = {Testi.UscitaDivider, Testi.UscitaDiMassima, Testi.UscitaDiMinima, Testi.UscitaAFinestra, Testi.UscitaPotGood, Testi.UscitaRipetitore}
        ' Each code written to register 6 must show the matching fondoScala entry as measured
        ' frequency; for example, &H304 gives 10.
        Dim range() As Integer = {&H8000, &H304, &H2E4, &H26F, &H230, &H218, &H20F, &HFF, 0}
        Dim fondoScala() As Integer = {10, 10, 50, 100, 250, 500, 750, 10000, 20000}
        Using forma As FormaDiProva = NuovaForma()
            forma.cmbModbusCom.SelectedItem = PORTA
            Dim rtu As Controlli.clsModbus = Strumento()
            rtu.Write_Multiple_Registers(99, {&H46EA, &H6000})
            For tipo As Integer = 0 To 8
                rtu.Write_Multiple_Registers(4, {codici(tipo Mod 6) + codici(5 - tipo Mod 6) \ 16, 0, range(tipo)})
                ' Each write is followed by one synchronous refresh, and the filter LED must be
                ' lit in every case.
                Tick(forma)
                Assert.Equal({tipi(tipo Mod 6), tipi(5 - tipo Mod 6), String.Format("{0:0.0000}", fondoScala(tipo))}, {forma.TextBoxTipouscita1.Text, forma.TextBoxTipouscita2.Text, forma.TextBoxFrequenzaMisurata.Text})
                Assert.True(Acceso(forma.PictureBoxFiltro.BackgroundImage))
            Next
            rtu.Write_Multiple_Registers(99, {&H4148, 0})
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurazioneSalvataSiRicaricaDaFile()
        Dim nomeFile As String = IO.Path.GetTempFileName()
        Using forma As FormaDiProva = NuovaForma()
            Imposta(forma)
            forma.salvaFile(nomeFile)
            Dim righe() As String = IO.File.ReadAllLines(nomeFile)
            ' salvaFile writes 15 lines, one number each, in this fixed order for the Imposta
            ' settings.
            Assert.Equal({"14592", "0", "0", "2", "38", "3", "560", "16968", "0", "16966", "0", "16800", "0", "16672", "0"}, righe)
            Azzera(forma)
            forma.caricaFile(nomeFile)
            Verifica(forma)
            ' Replacing the last line with x must make caricaFile report one ErrFile and keep the
            ' Azzera model and input type.
            IO.File.WriteAllLines(nomeFile, righe.Take(14).Concat({"x"}))
            Azzera(forma)
            forma.caricaFile(nomeFile)
            Assert.Equal({Testi.ErrFile}, forma.messaggi)
            Assert.Equal({1, 0}, {forma.ComboBoxModello.SelectedIndex, forma.Cmb_Tipo_Ingresso.SelectedIndex})
        End Using
    End Sub

    <Fact>
    Public Sub RegoleDellePagineDiConfigurazione()
        Using forma As FormaDiProva = NuovaForma()
            With forma
                Clic(.btnAvanti, .btnOffline, .btnNuovaCfg, .btnAvanti, .btnAvanti)
                Dim nomeFile As String = IO.Path.GetTempFileName()
                ' Each case gives the model index, the divider index for both outputs and the
                ' expected fifth saved line; model 0 with index 1 gives &H33 = 51. The divider box
                ' shows only for &HAA, and out 2 offers 5 choices on model 0 and 2 on model 1.
                For Each caso In {({0, 0, &H22}), ({0, 1, &H33}), ({0, 2, &H66}), ({0, 3, &H88}), ({0, 4, 0}), ({1, 0, &HAA}), ({1, 1, 0})}
                    .ComboBoxModello.SelectedIndex = caso(0)
                    .Cmb_Divfreq_out1.SelectedIndex = caso(1)
                    .Cmb_Divfreq_out2.SelectedIndex = caso(1)
                    .salvaFile(nomeFile)
                    Assert.Equal(CStr(caso(2)), IO.File.ReadAllLines(nomeFile)(4))
                    Assert.Equal(caso(2) = &HAA, .BoxDivisoreFrequenza.Visible)
                    Assert.Equal(If(caso(0) = 0, 5, 2), .Cmb_Divfreq_out2.Items.Count)
                Next
                Dim dip() As PictureBox = {.PictureBoxDip1, .PictureBoxDip2, .PictureBoxDip3, .PictureBoxDip4}
                ' Each case gives the input type index, then the expected lit state of DIP 1 to 4;
                ' index 2 lights DIP 2 and 3 only.
                For Each caso In {({0, 1, 1, 0, 1}), ({2, 0, 1, 1, 0}), ({5, 0, 1, 0, 1}), ({7, 0, 0, 1, 0})}
                    .Cmb_Tipo_Ingresso.SelectedIndex = caso(0)
                    Assert.Equal(caso.Skip(1).Select(Function(v) v = 1), dip.Select(Function(p) Acceso(p.Image)))
                Next
                ' With divider 4, range 1 shows a 0.04 minimum, a 20000 maximum and three
                ' hysteresis decimals. Range 0 shows 0 to 12 with two decimals and disables the
                ' maximum-frequency combo.
                .Divisore.Value = 4
                .Cmb_RangeFreq.SelectedIndex = 1
                Assert.Equal({String.Format("{0:0.0000}", 0.04), "20000", "3"}, {.TextRangeMin.Text, .TextRangeMax.Text, CStr(.SogliaMaxHys1.DecimalPlaces)})
                .Cmb_RangeFreq.SelectedIndex = 0
                Assert.Equal({"0", "12", "2", "False"}, {.TextRangeMin.Text, .TextRangeMax.Text, CStr(.SogliaMaxHys1.DecimalPlaces), CStr(.CmbMaxFreq.Enabled)})
                ' Limits hold between controls: hysteresis 8 is cut to the maximum 5,
                ' SogliaMINHys2 ends at 0, and Sogliahigh1 set to 4 ends at 10. Lowering the
                ' maximum to 2 then pulls the hysteresis down with it.
                .SogliaMax1.Value = 5
                .SogliaMaxHys1.Value = 8
                .SogliaMINHys2.Value = 3
                .Soglialow1.Value = 10
                .Sogliahigh1.Value = 4
                Assert.Equal({5D, 0D, 10D}, {.SogliaMaxHys1.Value, .SogliaMINHys2.Value, .Sogliahigh1.Value})
                .SogliaMax1.Value = 2
                Assert.Equal(2D, .SogliaMaxHys1.Value)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub MenuLinguaGuidaEdEsci()
        Using forma As FormaDiProva = NuovaForma()
            With forma
                .Cmb_Divfreq_out1.SelectedIndex = 2
                ' The language item toggles: its text names the other language, and the translated
                ' combo texts keep the current selections.
                .LinguaToolStripMenuItem1.PerformClick()
                Assert.Equal({"Next >", "Italiano", "Window alarm", "Model with alarm outputs"}, {.btnAvanti.Text, .LinguaToolStripMenuItem1.Text, .Cmb_Divfreq_out1.Text, .ComboBoxModello.Text})
                .LinguaToolStripMenuItem1.PerformClick()
                Assert.Equal({"Avanti >", "English", "Allarme a finestra"}, {.btnAvanti.Text, .LinguaToolStripMenuItem1.Text, .Cmb_Divfreq_out1.Text})
                .HelpToolStripMenuItem1.PerformClick()
                Assert.Equal({Testi.Aiuto}, .messaggi)
                .ExitToolStripMenuItem.PerformClick()
                ' Exit must dispose the form; the Using block then disposes an already disposed
                ' form.
                Assert.True(.IsDisposed)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub ControlloAggiornamentoDistingueLeVersioni()
        Using forma As FormaDiProva = NuovaForma()
            Dim versione As Version = GetType(Procedura_guidata).Assembly.GetName().Version
            ' The update check reads this file. A higher revision reports NuovaVersione, the same
            ' version reports VersioneAggiornata, and a missing file reports ErrAggiornamento, in
            ' that order.
            IO.File.WriteAllText("/tmp/easyk111-versione.txt", New Version(versione.Major, versione.Minor, versione.Build, versione.Revision + 1).ToString())
            forma.ControllaAggiornamentoToolStripMenuItem1.PerformClick()
            IO.File.WriteAllText("/tmp/easyk111-versione.txt", versione.ToString())
            forma.ControllaAggiornamentoToolStripMenuItem1.PerformClick()
            IO.File.Delete("/tmp/easyk111-versione.txt")
            forma.ControllaAggiornamentoToolStripMenuItem1.PerformClick()
            Assert.Equal({Testi.NuovaVersione, Testi.VersioneAggiornata, Testi.ErrAggiornamento}, forma.messaggi)
        End Using
    End Sub
End Class
