<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinguaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllaAggiornamentoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New EasyK111.DratefenTabControl()
        Me.TabPage35 = New EasyK111.DratefenTabPage()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.TabPage30 = New EasyK111.DratefenTabPage()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cmbModbusCom = New System.Windows.Forms.ComboBox()
        Me.btnRicercaAut = New System.Windows.Forms.Button()
        Me.btnOffline = New System.Windows.Forms.Button()
        Me.TabPage27 = New EasyK111.DratefenTabPage()
        Me.btnTestCfg = New System.Windows.Forms.Button()
        Me.btnModCfg = New System.Windows.Forms.Button()
        Me.btnNuovaCfg = New System.Windows.Forms.Button()
        Me.TabPage31 = New EasyK111.DratefenTabPage()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.pBarRicercaAut = New System.Windows.Forms.ProgressBar()
        Me.btnStopRicAut = New System.Windows.Forms.Button()
        Me.TabPage33 = New EasyK111.DratefenTabPage()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBoxFrequenzaMisurata = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBoxFiltro = New System.Windows.Forms.PictureBox()
        Me.pBarReading = New System.Windows.Forms.ProgressBar()
        Me.DratefenGroupBox25 = New EasyK111.DratefenGroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBoxTipouscita1 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBoxTipouscita2 = New System.Windows.Forms.TextBox()
        Me.GroupBoxAllarmi = New EasyK111.DratefenGroupBox()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.PictureBoxLed1 = New System.Windows.Forms.PictureBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.PictureBoxLed2 = New System.Windows.Forms.PictureBox()
        Me.TextBoxUscita1su = New System.Windows.Forms.TextBox()
        Me.TextBoxSoglia1Up = New System.Windows.Forms.TextBox()
        Me.PictureOUT1_Up = New System.Windows.Forms.PictureBox()
        Me.TextBoxUscita1giu = New System.Windows.Forms.TextBox()
        Me.TextBoxSoglia1Down = New System.Windows.Forms.TextBox()
        Me.PictureOUT1_Down = New System.Windows.Forms.PictureBox()
        Me.TextBoxUscita2su = New System.Windows.Forms.TextBox()
        Me.TextBoxSoglia2Up = New System.Windows.Forms.TextBox()
        Me.PictureOUT2_up = New System.Windows.Forms.PictureBox()
        Me.TextBoxUscita2giu = New System.Windows.Forms.TextBox()
        Me.TextBoxSoglia2Down = New System.Windows.Forms.TextBox()
        Me.PictureOUT2_Down = New System.Windows.Forms.PictureBox()
        Me.TabPage28 = New EasyK111.DratefenTabPage()
        Me.btnLoadStrum = New System.Windows.Forms.Button()
        Me.btnLoadFile = New System.Windows.Forms.Button()
        Me.pBar2 = New System.Windows.Forms.ProgressBar()
        Me.TabPage29 = New EasyK111.DratefenTabPage()
        Me.btnSendStrum = New System.Windows.Forms.Button()
        Me.btnChangeCfg = New System.Windows.Forms.Button()
        Me.pBar3 = New System.Windows.Forms.ProgressBar()
        Me.TabPage2 = New EasyK111.DratefenTabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxModello = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Cmb_Tipo_Ingresso = New System.Windows.Forms.ComboBox()
        Me.Label_dip = New System.Windows.Forms.Label()
        Me.PictureBoxDip1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip4 = New System.Windows.Forms.PictureBox()
        Me.TabPage1 = New EasyK111.DratefenTabPage()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Cmb_RangeFreq = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmbMaxFreq = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextRangeMin = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextRangeMax = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New EasyK111.DratefenTabPage()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Cmb_Divfreq_out1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Cmb_Divfreq_out2 = New System.Windows.Forms.ComboBox()
        Me.BoxDivisoreFrequenza = New EasyK111.DratefenGroupBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Divisore = New System.Windows.Forms.NumericUpDown()
        Me.TabPage5 = New EasyK111.DratefenTabPage()
        Me.DratefenGroupBox1 = New EasyK111.DratefenGroupBox()
        Me.DratefenGroupBox2 = New EasyK111.DratefenGroupBox()
        Me.DratefenGroupBox3 = New EasyK111.DratefenGroupBox()
        Me.DratefenGroupBox4 = New EasyK111.DratefenGroupBox()
        Me.DratefenGroupBox5 = New EasyK111.DratefenGroupBox()
        Me.DratefenGroupBox24 = New EasyK111.DratefenGroupBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.SogliaMax1 = New System.Windows.Forms.NumericUpDown()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.SogliaMaxHys1 = New System.Windows.Forms.NumericUpDown()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.SogliaMax2 = New System.Windows.Forms.NumericUpDown()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.SogliaMaxHys2 = New System.Windows.Forms.NumericUpDown()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.SogliaMIN1 = New System.Windows.Forms.NumericUpDown()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.SogliaMINHys1 = New System.Windows.Forms.NumericUpDown()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.SogliaMIN2 = New System.Windows.Forms.NumericUpDown()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.SogliaMINHys2 = New System.Windows.Forms.NumericUpDown()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Soglialow1 = New System.Windows.Forms.NumericUpDown()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Sogliahigh1 = New System.Windows.Forms.NumericUpDown()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Soglialow2 = New System.Windows.Forms.NumericUpDown()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Sogliahigh2 = New System.Windows.Forms.NumericUpDown()
        Me.TabPage26 = New EasyK111.DratefenTabPage()
        Me.Btn_InviaCfg = New System.Windows.Forms.Button()
        Me.btnSaveCfgFile = New System.Windows.Forms.Button()
        Me.pBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.txtStato = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.InformazioniToolStripMenuItem1})
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.InformazioniToolStripMenuItem1, "InformazioniToolStripMenuItem1")
        Me.InformazioniToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.LinguaToolStripMenuItem1, Me.ControllaAggiornamentoToolStripMenuItem1})
        Me.InformazioniToolStripMenuItem1.Name = "InformazioniToolStripMenuItem1"
        resources.ApplyResources(Me.HelpToolStripMenuItem1, "HelpToolStripMenuItem1")
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        resources.ApplyResources(Me.LinguaToolStripMenuItem1, "LinguaToolStripMenuItem1")
        Me.LinguaToolStripMenuItem1.Name = "LinguaToolStripMenuItem1"
        resources.ApplyResources(Me.ControllaAggiornamentoToolStripMenuItem1, "ControllaAggiornamentoToolStripMenuItem1")
        Me.ControllaAggiornamentoToolStripMenuItem1.Name = "ControllaAggiornamentoToolStripMenuItem1"
        Me.TabControl1.Controls.Add(Me.TabPage35)
        Me.TabControl1.Controls.Add(Me.TabPage30)
        Me.TabControl1.Controls.Add(Me.TabPage27)
        Me.TabControl1.Controls.Add(Me.TabPage31)
        Me.TabControl1.Controls.Add(Me.TabPage33)
        Me.TabControl1.Controls.Add(Me.TabPage28)
        Me.TabControl1.Controls.Add(Me.TabPage29)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage26)
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 1)
        Me.TabControl1.Location = New System.Drawing.Point(12, 30)
        Me.TabControl1.Size = New System.Drawing.Size(576, 350)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabPage35.Controls.Add(Me.Label124)
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(10, 13)
        Me.Label124.Name = "Label124"
        Me.TabPage30.Controls.Add(Me.Label41)
        Me.TabPage30.Controls.Add(Me.cmbModbusCom)
        Me.TabPage30.Controls.Add(Me.btnRicercaAut)
        Me.TabPage30.Controls.Add(Me.btnOffline)
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 13)
        Me.Label41.Name = "Label41"
        Me.cmbModbusCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModbusCom.Location = New System.Drawing.Point(150, 10)
        Me.cmbModbusCom.Size = New System.Drawing.Size(250, 21)
        resources.ApplyResources(Me.btnRicercaAut, "btnRicercaAut")
        Me.btnRicercaAut.Location = New System.Drawing.Point(10, 50)
        Me.btnRicercaAut.Name = "btnRicercaAut"
        Me.btnRicercaAut.Size = New System.Drawing.Size(250, 30)
        resources.ApplyResources(Me.btnOffline, "btnOffline")
        Me.btnOffline.Location = New System.Drawing.Point(10, 90)
        Me.btnOffline.Name = "btnOffline"
        Me.btnOffline.Size = New System.Drawing.Size(250, 30)
        Me.TabPage27.Controls.Add(Me.btnTestCfg)
        Me.TabPage27.Controls.Add(Me.btnModCfg)
        Me.TabPage27.Controls.Add(Me.btnNuovaCfg)
        resources.ApplyResources(Me.btnTestCfg, "btnTestCfg")
        Me.btnTestCfg.Location = New System.Drawing.Point(10, 10)
        Me.btnTestCfg.Name = "btnTestCfg"
        Me.btnTestCfg.Size = New System.Drawing.Size(250, 30)
        resources.ApplyResources(Me.btnModCfg, "btnModCfg")
        Me.btnModCfg.Location = New System.Drawing.Point(10, 50)
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.Size = New System.Drawing.Size(250, 30)
        resources.ApplyResources(Me.btnNuovaCfg, "btnNuovaCfg")
        Me.btnNuovaCfg.Location = New System.Drawing.Point(10, 90)
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.Size = New System.Drawing.Size(250, 30)
        Me.TabPage31.Controls.Add(Me.Label106)
        Me.TabPage31.Controls.Add(Me.pBarRicercaAut)
        Me.TabPage31.Controls.Add(Me.btnStopRicAut)
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(10, 13)
        Me.Label106.Name = "Label106"
        Me.pBarRicercaAut.Location = New System.Drawing.Point(10, 40)
        Me.pBarRicercaAut.Size = New System.Drawing.Size(540, 23)
        resources.ApplyResources(Me.btnStopRicAut, "btnStopRicAut")
        Me.btnStopRicAut.Location = New System.Drawing.Point(10, 80)
        Me.btnStopRicAut.Name = "btnStopRicAut"
        Me.btnStopRicAut.Size = New System.Drawing.Size(250, 30)
        Me.TabPage33.Controls.Add(Me.Label40)
        Me.TabPage33.Controls.Add(Me.TextBoxFrequenzaMisurata)
        Me.TabPage33.Controls.Add(Me.Label3)
        Me.TabPage33.Controls.Add(Me.PictureBoxFiltro)
        Me.TabPage33.Controls.Add(Me.pBarReading)
        Me.TabPage33.Controls.Add(Me.DratefenGroupBox25)
        Me.TabPage33.Controls.Add(Me.Label46)
        Me.TabPage33.Controls.Add(Me.TextBoxTipouscita1)
        Me.TabPage33.Controls.Add(Me.Label47)
        Me.TabPage33.Controls.Add(Me.TextBoxTipouscita2)
        Me.TabPage33.Controls.Add(Me.GroupBoxAllarmi)
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(10, 13)
        Me.Label40.Name = "Label40"
        Me.TextBoxFrequenzaMisurata.Location = New System.Drawing.Point(180, 10)
        Me.TextBoxFrequenzaMisurata.ReadOnly = True
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(300, 13)
        Me.Label3.Name = "Label3"
        Me.PictureBoxFiltro.Location = New System.Drawing.Point(360, 12)
        Me.PictureBoxFiltro.Size = New System.Drawing.Size(16, 16)
        Me.pBarReading.Location = New System.Drawing.Point(10, 40)
        Me.pBarReading.Size = New System.Drawing.Size(540, 10)
        resources.ApplyResources(Me.DratefenGroupBox25, "DratefenGroupBox25")
        Me.DratefenGroupBox25.Controls.Add(Me.Label200)
        Me.DratefenGroupBox25.Controls.Add(Me.PictureBoxLed1)
        Me.DratefenGroupBox25.Controls.Add(Me.Label201)
        Me.DratefenGroupBox25.Controls.Add(Me.PictureBoxLed2)
        Me.DratefenGroupBox25.Location = New System.Drawing.Point(10, 58)
        Me.DratefenGroupBox25.Name = "DratefenGroupBox25"
        Me.DratefenGroupBox25.Size = New System.Drawing.Size(540, 45)
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(10, 113)
        Me.Label46.Name = "Label46"
        Me.TextBoxTipouscita1.Location = New System.Drawing.Point(100, 110)
        Me.TextBoxTipouscita1.ReadOnly = True
        Me.TextBoxTipouscita1.Size = New System.Drawing.Size(170, 20)
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(290, 113)
        Me.Label47.Name = "Label47"
        Me.TextBoxTipouscita2.Location = New System.Drawing.Point(380, 110)
        Me.TextBoxTipouscita2.ReadOnly = True
        Me.TextBoxTipouscita2.Size = New System.Drawing.Size(170, 20)
        resources.ApplyResources(Me.GroupBoxAllarmi, "GroupBoxAllarmi")
        Me.GroupBoxAllarmi.Controls.Add(Me.TextBoxUscita1su)
        Me.GroupBoxAllarmi.Controls.Add(Me.TextBoxSoglia1Up)
        Me.GroupBoxAllarmi.Controls.Add(Me.PictureOUT1_Up)
        Me.GroupBoxAllarmi.Controls.Add(Me.TextBoxUscita1giu)
        Me.GroupBoxAllarmi.Controls.Add(Me.TextBoxSoglia1Down)
        Me.GroupBoxAllarmi.Controls.Add(Me.PictureOUT1_Down)
        Me.GroupBoxAllarmi.Controls.Add(Me.TextBoxUscita2su)
        Me.GroupBoxAllarmi.Controls.Add(Me.TextBoxSoglia2Up)
        Me.GroupBoxAllarmi.Controls.Add(Me.PictureOUT2_up)
        Me.GroupBoxAllarmi.Controls.Add(Me.TextBoxUscita2giu)
        Me.GroupBoxAllarmi.Controls.Add(Me.TextBoxSoglia2Down)
        Me.GroupBoxAllarmi.Controls.Add(Me.PictureOUT2_Down)
        Me.GroupBoxAllarmi.Location = New System.Drawing.Point(10, 140)
        Me.GroupBoxAllarmi.Name = "GroupBoxAllarmi"
        Me.GroupBoxAllarmi.Size = New System.Drawing.Size(540, 80)
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(10, 20)
        Me.Label200.Name = "Label200"
        Me.PictureBoxLed1.Location = New System.Drawing.Point(150, 19)
        Me.PictureBoxLed1.Size = New System.Drawing.Size(16, 16)
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(200, 20)
        Me.Label201.Name = "Label201"
        Me.PictureBoxLed2.Location = New System.Drawing.Point(340, 19)
        Me.PictureBoxLed2.Size = New System.Drawing.Size(16, 16)
        Me.TextBoxUscita1su.Location = New System.Drawing.Point(10, 20)
        Me.TextBoxUscita1su.ReadOnly = True
        Me.TextBoxUscita1su.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxSoglia1Up.Location = New System.Drawing.Point(145, 20)
        Me.TextBoxSoglia1Up.ReadOnly = True
        Me.TextBoxSoglia1Up.Size = New System.Drawing.Size(80, 20)
        Me.PictureOUT1_Up.Location = New System.Drawing.Point(232, 22)
        Me.PictureOUT1_Up.Size = New System.Drawing.Size(16, 16)
        Me.TextBoxUscita1giu.Location = New System.Drawing.Point(10, 48)
        Me.TextBoxUscita1giu.ReadOnly = True
        Me.TextBoxUscita1giu.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxSoglia1Down.Location = New System.Drawing.Point(145, 48)
        Me.TextBoxSoglia1Down.ReadOnly = True
        Me.TextBoxSoglia1Down.Size = New System.Drawing.Size(80, 20)
        Me.PictureOUT1_Down.Location = New System.Drawing.Point(232, 50)
        Me.PictureOUT1_Down.Size = New System.Drawing.Size(16, 16)
        Me.TextBoxUscita2su.Location = New System.Drawing.Point(280, 20)
        Me.TextBoxUscita2su.ReadOnly = True
        Me.TextBoxUscita2su.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxSoglia2Up.Location = New System.Drawing.Point(415, 20)
        Me.TextBoxSoglia2Up.ReadOnly = True
        Me.TextBoxSoglia2Up.Size = New System.Drawing.Size(80, 20)
        Me.PictureOUT2_up.Location = New System.Drawing.Point(502, 22)
        Me.PictureOUT2_up.Size = New System.Drawing.Size(16, 16)
        Me.TextBoxUscita2giu.Location = New System.Drawing.Point(280, 48)
        Me.TextBoxUscita2giu.ReadOnly = True
        Me.TextBoxUscita2giu.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxSoglia2Down.Location = New System.Drawing.Point(415, 48)
        Me.TextBoxSoglia2Down.ReadOnly = True
        Me.TextBoxSoglia2Down.Size = New System.Drawing.Size(80, 20)
        Me.PictureOUT2_Down.Location = New System.Drawing.Point(502, 50)
        Me.PictureOUT2_Down.Size = New System.Drawing.Size(16, 16)
        Me.TabPage28.Controls.Add(Me.btnLoadStrum)
        Me.TabPage28.Controls.Add(Me.btnLoadFile)
        Me.TabPage28.Controls.Add(Me.pBar2)
        resources.ApplyResources(Me.btnLoadStrum, "btnLoadStrum")
        Me.btnLoadStrum.Location = New System.Drawing.Point(10, 10)
        Me.btnLoadStrum.Name = "btnLoadStrum"
        Me.btnLoadStrum.Size = New System.Drawing.Size(250, 30)
        resources.ApplyResources(Me.btnLoadFile, "btnLoadFile")
        Me.btnLoadFile.Location = New System.Drawing.Point(10, 50)
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.Size = New System.Drawing.Size(250, 30)
        Me.pBar2.Location = New System.Drawing.Point(10, 90)
        Me.pBar2.Size = New System.Drawing.Size(540, 23)
        Me.TabPage29.Controls.Add(Me.btnSendStrum)
        Me.TabPage29.Controls.Add(Me.btnChangeCfg)
        Me.TabPage29.Controls.Add(Me.pBar3)
        resources.ApplyResources(Me.btnSendStrum, "btnSendStrum")
        Me.btnSendStrum.Location = New System.Drawing.Point(10, 10)
        Me.btnSendStrum.Name = "btnSendStrum"
        Me.btnSendStrum.Size = New System.Drawing.Size(250, 30)
        resources.ApplyResources(Me.btnChangeCfg, "btnChangeCfg")
        Me.btnChangeCfg.Location = New System.Drawing.Point(10, 50)
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.Size = New System.Drawing.Size(250, 30)
        Me.pBar3.Location = New System.Drawing.Point(10, 90)
        Me.pBar3.Size = New System.Drawing.Size(540, 23)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.ComboBoxModello)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Cmb_Tipo_Ingresso)
        Me.TabPage2.Controls.Add(Me.Label_dip)
        Me.TabPage2.Controls.Add(Me.PictureBoxDip1)
        Me.TabPage2.Controls.Add(Me.PictureBoxDip2)
        Me.TabPage2.Controls.Add(Me.PictureBoxDip3)
        Me.TabPage2.Controls.Add(Me.PictureBoxDip4)
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 13)
        Me.Label9.Name = "Label9"
        Me.ComboBoxModello.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModello.Location = New System.Drawing.Point(150, 10)
        Me.ComboBoxModello.Name = "ComboBoxModello"
        Me.ComboBoxModello.Size = New System.Drawing.Size(250, 21)
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 43)
        Me.Label12.Name = "Label12"
        Me.Cmb_Tipo_Ingresso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Tipo_Ingresso.Location = New System.Drawing.Point(150, 40)
        Me.Cmb_Tipo_Ingresso.Name = "Cmb_Tipo_Ingresso"
        Me.Cmb_Tipo_Ingresso.Size = New System.Drawing.Size(250, 21)
        resources.ApplyResources(Me.Label_dip, "Label_dip")
        Me.Label_dip.AutoSize = True
        Me.Label_dip.Location = New System.Drawing.Point(10, 78)
        Me.Label_dip.Name = "Label_dip"
        Me.PictureBoxDip1.Location = New System.Drawing.Point(150, 75)
        Me.PictureBoxDip1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxDip2.Location = New System.Drawing.Point(170, 75)
        Me.PictureBoxDip2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxDip3.Location = New System.Drawing.Point(190, 75)
        Me.PictureBoxDip3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxDip4.Location = New System.Drawing.Point(210, 75)
        Me.PictureBoxDip4.Size = New System.Drawing.Size(16, 16)
        Me.TabPage1.Controls.Add(Me.Label62)
        Me.TabPage1.Controls.Add(Me.Cmb_RangeFreq)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.CmbMaxFreq)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.TextRangeMin)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.TextRangeMax)
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(10, 13)
        Me.Label62.Name = "Label62"
        Me.Cmb_RangeFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_RangeFreq.Location = New System.Drawing.Point(150, 10)
        Me.Cmb_RangeFreq.Name = "Cmb_RangeFreq"
        Me.Cmb_RangeFreq.Size = New System.Drawing.Size(250, 21)
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 43)
        Me.Label7.Name = "Label7"
        Me.CmbMaxFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMaxFreq.Items.AddRange(New Object() {"10", "50", "100", "250", "500", "750", "10000", "20000"})
        Me.CmbMaxFreq.Location = New System.Drawing.Point(150, 40)
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 73)
        Me.Label11.Name = "Label11"
        Me.TextRangeMin.Location = New System.Drawing.Point(150, 70)
        Me.TextRangeMin.ReadOnly = True
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 103)
        Me.Label8.Name = "Label8"
        Me.TextRangeMax.Location = New System.Drawing.Point(150, 100)
        Me.TextRangeMax.ReadOnly = True
        Me.TabPage3.Controls.Add(Me.Label64)
        Me.TabPage3.Controls.Add(Me.Cmb_Divfreq_out1)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Cmb_Divfreq_out2)
        Me.TabPage3.Controls.Add(Me.BoxDivisoreFrequenza)
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(10, 13)
        Me.Label64.Name = "Label64"
        Me.Cmb_Divfreq_out1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Divfreq_out1.Location = New System.Drawing.Point(150, 10)
        Me.Cmb_Divfreq_out1.Size = New System.Drawing.Size(250, 21)
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 43)
        Me.Label4.Name = "Label4"
        Me.Cmb_Divfreq_out2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Divfreq_out2.Location = New System.Drawing.Point(150, 40)
        Me.Cmb_Divfreq_out2.Size = New System.Drawing.Size(250, 21)
        resources.ApplyResources(Me.BoxDivisoreFrequenza, "BoxDivisoreFrequenza")
        Me.BoxDivisoreFrequenza.Controls.Add(Me.Label66)
        Me.BoxDivisoreFrequenza.Controls.Add(Me.Divisore)
        Me.BoxDivisoreFrequenza.Location = New System.Drawing.Point(10, 75)
        Me.BoxDivisoreFrequenza.Name = "BoxDivisoreFrequenza"
        Me.BoxDivisoreFrequenza.Size = New System.Drawing.Size(390, 55)
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(10, 23)
        Me.Label66.Name = "Label66"
        Me.Divisore.Location = New System.Drawing.Point(140, 20)
        Me.Divisore.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Divisore.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox1)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox2)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox3)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox4)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox5)
        Me.TabPage5.Controls.Add(Me.DratefenGroupBox24)
        resources.ApplyResources(Me.DratefenGroupBox1, "DratefenGroupBox1")
        Me.DratefenGroupBox1.Controls.Add(Me.Label52)
        Me.DratefenGroupBox1.Controls.Add(Me.SogliaMax1)
        Me.DratefenGroupBox1.Controls.Add(Me.Label59)
        Me.DratefenGroupBox1.Controls.Add(Me.SogliaMaxHys1)
        Me.DratefenGroupBox1.Location = New System.Drawing.Point(10, 5)
        Me.DratefenGroupBox1.Name = "DratefenGroupBox1"
        Me.DratefenGroupBox1.Size = New System.Drawing.Size(270, 75)
        resources.ApplyResources(Me.DratefenGroupBox2, "DratefenGroupBox2")
        Me.DratefenGroupBox2.Controls.Add(Me.Label57)
        Me.DratefenGroupBox2.Controls.Add(Me.SogliaMax2)
        Me.DratefenGroupBox2.Controls.Add(Me.Label55)
        Me.DratefenGroupBox2.Controls.Add(Me.SogliaMaxHys2)
        Me.DratefenGroupBox2.Location = New System.Drawing.Point(290, 5)
        Me.DratefenGroupBox2.Name = "DratefenGroupBox2"
        Me.DratefenGroupBox2.Size = New System.Drawing.Size(270, 75)
        resources.ApplyResources(Me.DratefenGroupBox3, "DratefenGroupBox3")
        Me.DratefenGroupBox3.Controls.Add(Me.Label65)
        Me.DratefenGroupBox3.Controls.Add(Me.SogliaMIN1)
        Me.DratefenGroupBox3.Controls.Add(Me.Label49)
        Me.DratefenGroupBox3.Controls.Add(Me.SogliaMINHys1)
        Me.DratefenGroupBox3.Location = New System.Drawing.Point(10, 85)
        Me.DratefenGroupBox3.Name = "DratefenGroupBox3"
        Me.DratefenGroupBox3.Size = New System.Drawing.Size(270, 75)
        resources.ApplyResources(Me.DratefenGroupBox4, "DratefenGroupBox4")
        Me.DratefenGroupBox4.Controls.Add(Me.Label191)
        Me.DratefenGroupBox4.Controls.Add(Me.SogliaMIN2)
        Me.DratefenGroupBox4.Controls.Add(Me.Label94)
        Me.DratefenGroupBox4.Controls.Add(Me.SogliaMINHys2)
        Me.DratefenGroupBox4.Location = New System.Drawing.Point(290, 85)
        Me.DratefenGroupBox4.Name = "DratefenGroupBox4"
        Me.DratefenGroupBox4.Size = New System.Drawing.Size(270, 75)
        resources.ApplyResources(Me.DratefenGroupBox5, "DratefenGroupBox5")
        Me.DratefenGroupBox5.Controls.Add(Me.Label192)
        Me.DratefenGroupBox5.Controls.Add(Me.Soglialow1)
        Me.DratefenGroupBox5.Controls.Add(Me.Label195)
        Me.DratefenGroupBox5.Controls.Add(Me.Sogliahigh1)
        Me.DratefenGroupBox5.Location = New System.Drawing.Point(10, 165)
        Me.DratefenGroupBox5.Name = "DratefenGroupBox5"
        Me.DratefenGroupBox5.Size = New System.Drawing.Size(270, 75)
        resources.ApplyResources(Me.DratefenGroupBox24, "DratefenGroupBox24")
        Me.DratefenGroupBox24.Controls.Add(Me.Label182)
        Me.DratefenGroupBox24.Controls.Add(Me.Soglialow2)
        Me.DratefenGroupBox24.Controls.Add(Me.Label184)
        Me.DratefenGroupBox24.Controls.Add(Me.Sogliahigh2)
        Me.DratefenGroupBox24.Location = New System.Drawing.Point(290, 165)
        Me.DratefenGroupBox24.Name = "DratefenGroupBox24"
        Me.DratefenGroupBox24.Size = New System.Drawing.Size(270, 75)
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(10, 22)
        Me.Label52.Name = "Label52"
        Me.SogliaMax1.DecimalPlaces = 2
        Me.SogliaMax1.Location = New System.Drawing.Point(140, 20)
        Me.SogliaMax1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.SogliaMax1.Size = New System.Drawing.Size(110, 20)
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(10, 50)
        Me.Label59.Name = "Label59"
        Me.SogliaMaxHys1.DecimalPlaces = 2
        Me.SogliaMaxHys1.Location = New System.Drawing.Point(140, 48)
        Me.SogliaMaxHys1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.SogliaMaxHys1.Size = New System.Drawing.Size(110, 20)
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(10, 22)
        Me.Label57.Name = "Label57"
        Me.SogliaMax2.DecimalPlaces = 2
        Me.SogliaMax2.Location = New System.Drawing.Point(140, 20)
        Me.SogliaMax2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.SogliaMax2.Size = New System.Drawing.Size(110, 20)
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(10, 50)
        Me.Label55.Name = "Label55"
        Me.SogliaMaxHys2.DecimalPlaces = 2
        Me.SogliaMaxHys2.Location = New System.Drawing.Point(140, 48)
        Me.SogliaMaxHys2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.SogliaMaxHys2.Size = New System.Drawing.Size(110, 20)
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(10, 22)
        Me.Label65.Name = "Label65"
        Me.SogliaMIN1.DecimalPlaces = 2
        Me.SogliaMIN1.Location = New System.Drawing.Point(140, 20)
        Me.SogliaMIN1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.SogliaMIN1.Size = New System.Drawing.Size(110, 20)
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(10, 50)
        Me.Label49.Name = "Label49"
        Me.SogliaMINHys1.DecimalPlaces = 2
        Me.SogliaMINHys1.Location = New System.Drawing.Point(140, 48)
        Me.SogliaMINHys1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.SogliaMINHys1.Size = New System.Drawing.Size(110, 20)
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(10, 22)
        Me.Label191.Name = "Label191"
        Me.SogliaMIN2.DecimalPlaces = 2
        Me.SogliaMIN2.Location = New System.Drawing.Point(140, 20)
        Me.SogliaMIN2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.SogliaMIN2.Size = New System.Drawing.Size(110, 20)
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(10, 50)
        Me.Label94.Name = "Label94"
        Me.SogliaMINHys2.DecimalPlaces = 2
        Me.SogliaMINHys2.Location = New System.Drawing.Point(140, 48)
        Me.SogliaMINHys2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.SogliaMINHys2.Size = New System.Drawing.Size(110, 20)
        resources.ApplyResources(Me.Label192, "Label192")
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(10, 22)
        Me.Label192.Name = "Label192"
        Me.Soglialow1.DecimalPlaces = 2
        Me.Soglialow1.Location = New System.Drawing.Point(140, 20)
        Me.Soglialow1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.Soglialow1.Size = New System.Drawing.Size(110, 20)
        resources.ApplyResources(Me.Label195, "Label195")
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(10, 50)
        Me.Label195.Name = "Label195"
        Me.Sogliahigh1.DecimalPlaces = 2
        Me.Sogliahigh1.Location = New System.Drawing.Point(140, 48)
        Me.Sogliahigh1.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.Sogliahigh1.Size = New System.Drawing.Size(110, 20)
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(10, 22)
        Me.Label182.Name = "Label182"
        Me.Soglialow2.DecimalPlaces = 2
        Me.Soglialow2.Location = New System.Drawing.Point(140, 20)
        Me.Soglialow2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.Soglialow2.Size = New System.Drawing.Size(110, 20)
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(10, 50)
        Me.Label184.Name = "Label184"
        Me.Sogliahigh2.DecimalPlaces = 2
        Me.Sogliahigh2.Location = New System.Drawing.Point(140, 48)
        Me.Sogliahigh2.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.Sogliahigh2.Size = New System.Drawing.Size(110, 20)
        Me.TabPage26.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.Controls.Add(Me.pBar1)
        resources.ApplyResources(Me.Btn_InviaCfg, "Btn_InviaCfg")
        Me.Btn_InviaCfg.Location = New System.Drawing.Point(10, 10)
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.Size = New System.Drawing.Size(250, 30)
        resources.ApplyResources(Me.btnSaveCfgFile, "btnSaveCfgFile")
        Me.btnSaveCfgFile.Location = New System.Drawing.Point(10, 50)
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.Size = New System.Drawing.Size(250, 30)
        Me.pBar1.Location = New System.Drawing.Point(10, 90)
        Me.pBar1.Size = New System.Drawing.Size(540, 23)
        Me.pBar1.Visible = False
        resources.ApplyResources(Me.btnIndietro, "btnIndietro")
        Me.btnIndietro.Location = New System.Drawing.Point(12, 390)
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.Size = New System.Drawing.Size(100, 28)
        resources.ApplyResources(Me.btnAvanti, "btnAvanti")
        Me.btnAvanti.Location = New System.Drawing.Point(118, 390)
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.Size = New System.Drawing.Size(100, 28)
        Me.txtStato.Location = New System.Drawing.Point(388, 394)
        Me.txtStato.ReadOnly = True
        Me.txtStato.Size = New System.Drawing.Size(200, 20)
        Me.Timer2.Interval = 500
        Me.Timer4.Interval = 1000
        resources.ApplyResources(Me, "$this")
        Me.ClientSize = New System.Drawing.Size(600, 430)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.txtStato)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Procedura_guidata"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage5 As EasyK111.DratefenTabPage
    Friend WithEvents TabPage1 As EasyK111.DratefenTabPage
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox1 As EasyK111.DratefenGroupBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents SogliaMax1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage33 As EasyK111.DratefenTabPage
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents pBarReading As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBoxAllarmi As EasyK111.DratefenGroupBox
    Friend WithEvents PictureOUT2_up As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT2_Down As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT1_Down As System.Windows.Forms.PictureBox
    Friend WithEvents PictureOUT1_Up As System.Windows.Forms.PictureBox
    Friend WithEvents Test_Uscita2_down As System.Windows.Forms.Label
    Friend WithEvents Test_Uscita2_up As System.Windows.Forms.Label
    Friend WithEvents Test_Uscita1_down As System.Windows.Forms.Label
    Friend WithEvents Test_Uscita1_up As System.Windows.Forms.Label
    Friend WithEvents TabPage29 As EasyK111.DratefenTabPage
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSendStrum As System.Windows.Forms.Button
    Friend WithEvents btnChangeCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage28 As EasyK111.DratefenTabPage
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents pBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnLoadStrum As System.Windows.Forms.Button
    Friend WithEvents btnLoadFile As System.Windows.Forms.Button
    Friend WithEvents TabPage27 As EasyK111.DratefenTabPage
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnTestCfg As System.Windows.Forms.Button
    Friend WithEvents btnModCfg As System.Windows.Forms.Button
    Friend WithEvents btnNuovaCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage26 As EasyK111.DratefenTabPage
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents pBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnSaveCfgFile As System.Windows.Forms.Button
    Friend WithEvents Btn_InviaCfg As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As EasyK111.DratefenTabPage
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As EasyK111.DratefenGroupBox
    Friend WithEvents TabPage3 As EasyK111.DratefenTabPage
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Divisore As System.Windows.Forms.NumericUpDown
    Friend WithEvents DratefenGroupBox6 As EasyK111.DratefenGroupBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Divfreq_out1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As EasyK111.DratefenGroupBox
    Friend WithEvents Cmb_Divfreq_out2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage31 As EasyK111.DratefenTabPage
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents btnStopRicAut As System.Windows.Forms.Button
    Friend WithEvents pBarRicercaAut As System.Windows.Forms.ProgressBar
    Friend WithEvents TabPage2 As EasyK111.DratefenTabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Tipo_Ingresso As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabPage30 As EasyK111.DratefenTabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnOffline As System.Windows.Forms.Button
    Friend WithEvents btnRicercaAut As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage35 As EasyK111.DratefenTabPage
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As EasyK111.DratefenTabControl
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Cmb_RangeFreq As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox7 As EasyK111.DratefenGroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label_dip As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox2 As EasyK111.DratefenGroupBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents SogliaMaxHys2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents SogliaMax2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents SogliaMaxHys1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage6 As EasyK111.DratefenTabPage
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox21 As EasyK111.DratefenGroupBox
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents DratefenTabPage1 As EasyK111.DratefenTabPage
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents DratefenTabPage2 As EasyK111.DratefenTabPage
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents DratefenTabPage3 As EasyK111.DratefenTabPage
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents DratefenTabPage4 As EasyK111.DratefenTabPage
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents DratefenTabPage5 As EasyK111.DratefenTabPage
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DratefenGroupBox8 As EasyK111.DratefenGroupBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox9 As EasyK111.DratefenGroupBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents DratefenTabPage6 As EasyK111.DratefenTabPage
    Friend WithEvents DratefenGroupBox10 As EasyK111.DratefenGroupBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox11 As EasyK111.DratefenGroupBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents DratefenTabPage7 As EasyK111.DratefenTabPage
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox12 As EasyK111.DratefenGroupBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents DratefenGroupBox13 As EasyK111.DratefenGroupBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents DratefenTabPage8 As EasyK111.DratefenTabPage
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents DratefenTabPage9 As EasyK111.DratefenTabPage
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents DratefenTabPage10 As EasyK111.DratefenTabPage
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents DratefenTabPage11 As EasyK111.DratefenTabPage
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar4 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents DratefenTabPage12 As EasyK111.DratefenTabPage
    Friend WithEvents DratefenGroupBox14 As EasyK111.DratefenGroupBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox15 As EasyK111.DratefenGroupBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents DratefenGroupBox16 As EasyK111.DratefenGroupBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents DratefenGroupBox17 As EasyK111.DratefenGroupBox
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar5 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox18 As EasyK111.DratefenGroupBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents DratefenTabPage13 As EasyK111.DratefenTabPage
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox19 As EasyK111.DratefenGroupBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DratefenTabPage14 As EasyK111.DratefenTabPage
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox20 As EasyK111.DratefenGroupBox
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage7 As EasyK111.DratefenTabPage
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox22 As EasyK111.DratefenGroupBox
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents TabPage8 As EasyK111.DratefenTabPage
    Friend WithEvents TabPage9 As EasyK111.DratefenTabPage
    Friend WithEvents TabPage10 As EasyK111.DratefenTabPage
    Friend WithEvents TabPage11 As EasyK111.DratefenTabPage
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox23 As EasyK111.DratefenGroupBox
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox24 As EasyK111.DratefenGroupBox
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Soglialow2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Sogliahigh2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents CmbOut1Logic As System.Windows.Forms.ComboBox
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents CmbOut2Logic As System.Windows.Forms.ComboBox
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents TextRangeMax As System.Windows.Forms.TextBox
    Friend WithEvents TextRangeMin As System.Windows.Forms.TextBox
    Friend WithEvents BoxDivisoreFrequenza As DratefenGroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TabPage12 As DratefenTabPage
    Friend WithEvents cmbModbusCom As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFrequenzaMisurata As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox3 As DratefenGroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents SogliaMINHys1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents SogliaMIN1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DratefenGroupBox4 As DratefenGroupBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents SogliaMINHys2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents SogliaMIN2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DratefenGroupBox5 As DratefenGroupBox
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Soglialow1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Sogliahigh1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents DratefenGroupBox25 As DratefenGroupBox
    Friend WithEvents PictureBoxLed2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLed1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents CmbMaxFreq As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFiltro As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxSoglia1Down As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSoglia1Up As System.Windows.Forms.TextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSoglia2Down As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSoglia2Up As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUscita2giu As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUscita2su As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUscita1giu As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUscita1su As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTipouscita2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTipouscita1 As System.Windows.Forms.TextBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents LinguaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControllaAggiornamentoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
