Partial Class BuS
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.SLD = New System.Windows.Forms.TableLayoutPanel()
        Me.PB64 = New System.Windows.Forms.PictureBox()
        Me.PB63 = New System.Windows.Forms.PictureBox()
        Me.PB62 = New System.Windows.Forms.PictureBox()
        Me.PB61 = New System.Windows.Forms.PictureBox()
        Me.PB60 = New System.Windows.Forms.PictureBox()
        Me.PB59 = New System.Windows.Forms.PictureBox()
        Me.PB58 = New System.Windows.Forms.PictureBox()
        Me.PB57 = New System.Windows.Forms.PictureBox()
        Me.PB56 = New System.Windows.Forms.PictureBox()
        Me.PB55 = New System.Windows.Forms.PictureBox()
        Me.PB54 = New System.Windows.Forms.PictureBox()
        Me.PB53 = New System.Windows.Forms.PictureBox()
        Me.PB52 = New System.Windows.Forms.PictureBox()
        Me.PB51 = New System.Windows.Forms.PictureBox()
        Me.PB50 = New System.Windows.Forms.PictureBox()
        Me.PB49 = New System.Windows.Forms.PictureBox()
        Me.PB48 = New System.Windows.Forms.PictureBox()
        Me.PB47 = New System.Windows.Forms.PictureBox()
        Me.PB46 = New System.Windows.Forms.PictureBox()
        Me.PB45 = New System.Windows.Forms.PictureBox()
        Me.PB44 = New System.Windows.Forms.PictureBox()
        Me.PB43 = New System.Windows.Forms.PictureBox()
        Me.PB42 = New System.Windows.Forms.PictureBox()
        Me.PB41 = New System.Windows.Forms.PictureBox()
        Me.PB40 = New System.Windows.Forms.PictureBox()
        Me.PB39 = New System.Windows.Forms.PictureBox()
        Me.PB38 = New System.Windows.Forms.PictureBox()
        Me.PB37 = New System.Windows.Forms.PictureBox()
        Me.PB36 = New System.Windows.Forms.PictureBox()
        Me.PB35 = New System.Windows.Forms.PictureBox()
        Me.PB34 = New System.Windows.Forms.PictureBox()
        Me.PB33 = New System.Windows.Forms.PictureBox()
        Me.PB32 = New System.Windows.Forms.PictureBox()
        Me.PB31 = New System.Windows.Forms.PictureBox()
        Me.PB30 = New System.Windows.Forms.PictureBox()
        Me.PB29 = New System.Windows.Forms.PictureBox()
        Me.PB28 = New System.Windows.Forms.PictureBox()
        Me.PB27 = New System.Windows.Forms.PictureBox()
        Me.PB26 = New System.Windows.Forms.PictureBox()
        Me.PB25 = New System.Windows.Forms.PictureBox()
        Me.PB24 = New System.Windows.Forms.PictureBox()
        Me.PB23 = New System.Windows.Forms.PictureBox()
        Me.PB22 = New System.Windows.Forms.PictureBox()
        Me.PB21 = New System.Windows.Forms.PictureBox()
        Me.PB20 = New System.Windows.Forms.PictureBox()
        Me.PB19 = New System.Windows.Forms.PictureBox()
        Me.PB18 = New System.Windows.Forms.PictureBox()
        Me.PB17 = New System.Windows.Forms.PictureBox()
        Me.PB16 = New System.Windows.Forms.PictureBox()
        Me.PB15 = New System.Windows.Forms.PictureBox()
        Me.PB14 = New System.Windows.Forms.PictureBox()
        Me.PB13 = New System.Windows.Forms.PictureBox()
        Me.PB12 = New System.Windows.Forms.PictureBox()
        Me.PB11 = New System.Windows.Forms.PictureBox()
        Me.PB10 = New System.Windows.Forms.PictureBox()
        Me.PB9 = New System.Windows.Forms.PictureBox()
        Me.PB8 = New System.Windows.Forms.PictureBox()
        Me.PB7 = New System.Windows.Forms.PictureBox()
        Me.PB6 = New System.Windows.Forms.PictureBox()
        Me.PB5 = New System.Windows.Forms.PictureBox()
        Me.PB4 = New System.Windows.Forms.PictureBox()
        Me.PB3 = New System.Windows.Forms.PictureBox()
        Me.PB2 = New System.Windows.Forms.PictureBox()
        Me.PB1 = New System.Windows.Forms.PictureBox()
        Me.mDIA = New System.Windows.Forms.ToolStrip()
        Me.mDIA_Einfügen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Erstellen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Öffnen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Zoom = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_Hilfe = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_VerschiebenEin = New System.Windows.Forms.ToolStripButton()
        Me.mDIA_TooltipsEin = New System.Windows.Forms.ToolStripButton()
        Me.OpTabHilfe = New System.Windows.Forms.Button()
        Me.tabOp = New System.Windows.Forms.TabControl()
        Me.tabOp_Listen = New System.Windows.Forms.TabPage()
        Me.SC2 = New System.Windows.Forms.SplitContainer()
        Me.SVL = New System.Windows.Forms.DataGridView()
        Me.SVL_Bezeichnung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SVL_Pfad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SVL_SNgewählt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mSVL = New System.Windows.Forms.ToolStrip()
        Me.mSVL_BibLad = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Hinzu = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Standard = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Aktuell = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_PfadZeigen = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Hilfe = New System.Windows.Forms.ToolStripButton()
        Me.mSVL_Öffnen = New System.Windows.Forms.ToolStripButton()
        Me.SNL_Eingabe = New System.Windows.Forms.Panel()
        Me.SP8 = New System.Windows.Forms.NumericUpDown()
        Me.SP6 = New System.Windows.Forms.NumericUpDown()
        Me.SP6_T = New System.Windows.Forms.Label()
        Me.SP5 = New System.Windows.Forms.NumericUpDown()
        Me.SP9_2 = New System.Windows.Forms.RadioButton()
        Me.SP9_0 = New System.Windows.Forms.RadioButton()
        Me.SP9_1 = New System.Windows.Forms.RadioButton()
        Me.SP4 = New System.Windows.Forms.CheckBox()
        Me.SP3 = New System.Windows.Forms.CheckBox()
        Me.SP2 = New System.Windows.Forms.CheckBox()
        Me.SP7 = New System.Windows.Forms.CheckBox()
        Me.SP9_3 = New System.Windows.Forms.RadioButton()
        Me.SP5_T = New System.Windows.Forms.Label()
        Me.SP8_T = New System.Windows.Forms.Label()
        Me.SNL = New System.Windows.Forms.DataGridView()
        Me.SNL_SP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mSNL = New System.Windows.Forms.ToolStrip()
        Me.mSNL_NeueSeite = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Umbenennen = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Eingabe = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_Hilfe = New System.Windows.Forms.ToolStripButton()
        Me.mSNL_PfadZeigen = New System.Windows.Forms.ToolStripButton()
        Me.LG = New System.Windows.Forms.Panel()
        Me.LG_Wert = New System.Windows.Forms.NumericUpDown()
        Me.LG_Messen = New System.Windows.Forms.Button()
        Me.LG_Text = New System.Windows.Forms.Label()
        Me.tabOp_Text = New System.Windows.Forms.TabPage()
        Me.InfoEditTeileMaß = New System.Windows.Forms.TextBox()
        Me.InfoEditTeileText = New System.Windows.Forms.TextBox()
        Me.InfoEditTeileNr = New System.Windows.Forms.TextBox()
        Me.mText = New System.Windows.Forms.ToolStrip()
        Me.mnuTeBack = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeNext = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeSichern = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeLöschen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeKopieren = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeEinfügen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTeRefListe = New System.Windows.Forms.ToolStripButton()
        Me.InfoEdit_TextT = New System.Windows.Forms.Label()
        Me.InfoEditTeileMaßT = New System.Windows.Forms.Label()
        Me.InfoEditTeileNrT = New System.Windows.Forms.Label()
        Me.tabOp_Info = New System.Windows.Forms.TabPage()
        Me.InfoBeschreibung = New System.Windows.Forms.TextBox()
        Me.Hinweis = New System.Windows.Forms.Label()
        Me.tabOp_Programm = New System.Windows.Forms.TabPage()
        Me.Sprache_E = New System.Windows.Forms.RadioButton()
        Me.Sprache_D = New System.Windows.Forms.RadioButton()
        Me.PgFensterVordergrund = New System.Windows.Forms.CheckBox()
        Me.PgBeimStartPrüfen = New System.Windows.Forms.CheckBox()
        Me.DIA_HintergrundFarbeFrei = New System.Windows.Forms.Button()
        Me.DIA_HintergrundFarbeBelegt = New System.Windows.Forms.Button()
        Me.DIA_AnzeigeFarbeBelegt = New System.Windows.Forms.PictureBox()
        Me.DIA_AnzeigeFarbeFrei = New System.Windows.Forms.PictureBox()
        Me.tabOp_Demo = New System.Windows.Forms.TabPage()
        Me.regAnCodeW = New System.Windows.Forms.TextBox()
        Me.regCodeW = New System.Windows.Forms.TextBox()
        Me.regBemW = New System.Windows.Forms.TextBox()
        Me.regAnredeW = New System.Windows.Forms.TextBox()
        Me.regStrasseW = New System.Windows.Forms.TextBox()
        Me.regNamenW = New System.Windows.Forms.TextBox()
        Me.regVornamenW = New System.Windows.Forms.TextBox()
        Me.regFirmaW = New System.Windows.Forms.TextBox()
        Me.regPzlW = New System.Windows.Forms.TextBox()
        Me.regLandW = New System.Windows.Forms.TextBox()
        Me.regEmailW = New System.Windows.Forms.TextBox()
        Me.regOrtW = New System.Windows.Forms.TextBox()
        Me.regAkaB = New System.Windows.Forms.Button()
        Me.regRegB = New System.Windows.Forms.Button()
        Me.regAngB = New System.Windows.Forms.Button()
        Me.regHaendlerW = New System.Windows.Forms.ComboBox()
        Me.regLandT = New System.Windows.Forms.Label()
        Me.regEmailT = New System.Windows.Forms.Label()
        Me.regOrtT = New System.Windows.Forms.Label()
        Me.regAnCodeT = New System.Windows.Forms.Label()
        Me.regPlzT = New System.Windows.Forms.Label()
        Me.regCodeT = New System.Windows.Forms.Label()
        Me.regVornamenT = New System.Windows.Forms.Label()
        Me.regStrasseT = New System.Windows.Forms.Label()
        Me.regNamenT = New System.Windows.Forms.Label()
        Me.regHaendlerT = New System.Windows.Forms.Label()
        Me.regAnredeT = New System.Windows.Forms.Label()
        Me.regBemT = New System.Windows.Forms.Label()
        Me.regFirmaT = New System.Windows.Forms.Label()
        Me.tabOp_CAD = New System.Windows.Forms.TabPage()
        Me.InsUnitsAK = New System.Windows.Forms.Button()
        Me.CAD_VL2 = New System.Windows.Forms.ComboBox()
        Me.ScaleW = New System.Windows.Forms.NumericUpDown()
        Me.InsUnits = New System.Windows.Forms.ComboBox()
        Me.CAD_T2 = New System.Windows.Forms.Label()
        Me.ScaleT = New System.Windows.Forms.Label()
        Me.CAD_Start = New System.Windows.Forms.Button()
        Me.CAD_Layer0Ein = New System.Windows.Forms.CheckBox()
        Me.CAD_AttinVor = New System.Windows.Forms.CheckBox()
        Me.CAD_AttEditAnzeigen = New System.Windows.Forms.CheckBox()
        Me.CAD_Menü = New System.Windows.Forms.Button()
        Me.InsUnitsT = New System.Windows.Forms.Label()
        Me.tabOp_Update = New System.Windows.Forms.TabPage()
        Me.UpdateDatenEinmalPrüfen = New System.Windows.Forms.Button()
        Me.UpdateBeschreibung = New System.Windows.Forms.WebBrowser()
        Me.UpdatePrüfen = New System.Windows.Forms.CheckBox()
        Me.SLD_InfoText = New System.Windows.Forms.Label()
        Me.STm = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMax = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOnlineBil = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAttListe = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsNeu = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsBereinig = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsSVL = New System.Windows.Forms.ToolStripComboBox()
        Me.mnuTsSNL = New System.Windows.Forms.ToolStripComboBox()
        Me.mnuTsInfo = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOptionen = New System.Windows.Forms.ToolStripButton()
        Me.TimerWerbung = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTooltipDia = New System.Windows.Forms.Timer(Me.components)
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.SLD.SuspendLayout()
        CType(Me.PB64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mDIA.SuspendLayout()
        Me.tabOp.SuspendLayout()
        Me.tabOp_Listen.SuspendLayout()
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC2.Panel1.SuspendLayout()
        Me.SC2.Panel2.SuspendLayout()
        Me.SC2.SuspendLayout()
        CType(Me.SVL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mSVL.SuspendLayout()
        Me.SNL_Eingabe.SuspendLayout()
        CType(Me.SP8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SP6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SP5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SNL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mSNL.SuspendLayout()
        Me.LG.SuspendLayout()
        CType(Me.LG_Wert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOp_Text.SuspendLayout()
        Me.mText.SuspendLayout()
        Me.tabOp_Info.SuspendLayout()
        Me.tabOp_Programm.SuspendLayout()
        CType(Me.DIA_AnzeigeFarbeBelegt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DIA_AnzeigeFarbeFrei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOp_Demo.SuspendLayout()
        Me.tabOp_CAD.SuspendLayout()
        CType(Me.ScaleW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOp_Update.SuspendLayout()
        Me.STm.SuspendLayout()
        Me.SuspendLayout()
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Margin = New System.Windows.Forms.Padding(0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.SLD)
        Me.SC1.Panel1.Controls.Add(Me.mDIA)
        Me.SC1.Panel1MinSize = 0
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.OpTabHilfe)
        Me.SC1.Panel2.Controls.Add(Me.tabOp)
        Me.SC1.Panel2MinSize = 0
        Me.SC1.Size = New System.Drawing.Size(639, 579)
        Me.SC1.SplitterDistance = 202
        Me.SC1.TabIndex = 43
        Me.SC1.TabStop = False
        '
        'SLD
        '
        Me.SLD.AllowDrop = True
        Me.SLD.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SLD.ColumnCount = 8
        Me.SLD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.Controls.Add(Me.PB64, 7, 7)
        Me.SLD.Controls.Add(Me.PB63, 6, 7)
        Me.SLD.Controls.Add(Me.PB62, 5, 7)
        Me.SLD.Controls.Add(Me.PB61, 4, 7)
        Me.SLD.Controls.Add(Me.PB60, 3, 7)
        Me.SLD.Controls.Add(Me.PB59, 2, 7)
        Me.SLD.Controls.Add(Me.PB58, 1, 7)
        Me.SLD.Controls.Add(Me.PB57, 0, 7)
        Me.SLD.Controls.Add(Me.PB56, 7, 6)
        Me.SLD.Controls.Add(Me.PB55, 6, 6)
        Me.SLD.Controls.Add(Me.PB54, 5, 6)
        Me.SLD.Controls.Add(Me.PB53, 4, 6)
        Me.SLD.Controls.Add(Me.PB52, 3, 6)
        Me.SLD.Controls.Add(Me.PB51, 2, 6)
        Me.SLD.Controls.Add(Me.PB50, 1, 6)
        Me.SLD.Controls.Add(Me.PB49, 0, 6)
        Me.SLD.Controls.Add(Me.PB48, 7, 5)
        Me.SLD.Controls.Add(Me.PB47, 6, 5)
        Me.SLD.Controls.Add(Me.PB46, 5, 5)
        Me.SLD.Controls.Add(Me.PB45, 4, 5)
        Me.SLD.Controls.Add(Me.PB44, 3, 5)
        Me.SLD.Controls.Add(Me.PB43, 2, 5)
        Me.SLD.Controls.Add(Me.PB42, 1, 5)
        Me.SLD.Controls.Add(Me.PB41, 0, 5)
        Me.SLD.Controls.Add(Me.PB40, 7, 4)
        Me.SLD.Controls.Add(Me.PB39, 6, 4)
        Me.SLD.Controls.Add(Me.PB38, 5, 4)
        Me.SLD.Controls.Add(Me.PB37, 4, 4)
        Me.SLD.Controls.Add(Me.PB36, 3, 4)
        Me.SLD.Controls.Add(Me.PB35, 2, 4)
        Me.SLD.Controls.Add(Me.PB34, 1, 4)
        Me.SLD.Controls.Add(Me.PB33, 0, 4)
        Me.SLD.Controls.Add(Me.PB32, 7, 3)
        Me.SLD.Controls.Add(Me.PB31, 6, 3)
        Me.SLD.Controls.Add(Me.PB30, 5, 3)
        Me.SLD.Controls.Add(Me.PB29, 4, 3)
        Me.SLD.Controls.Add(Me.PB28, 3, 3)
        Me.SLD.Controls.Add(Me.PB27, 2, 3)
        Me.SLD.Controls.Add(Me.PB26, 1, 3)
        Me.SLD.Controls.Add(Me.PB25, 0, 3)
        Me.SLD.Controls.Add(Me.PB24, 7, 2)
        Me.SLD.Controls.Add(Me.PB23, 6, 2)
        Me.SLD.Controls.Add(Me.PB22, 5, 2)
        Me.SLD.Controls.Add(Me.PB21, 4, 2)
        Me.SLD.Controls.Add(Me.PB20, 3, 2)
        Me.SLD.Controls.Add(Me.PB19, 2, 2)
        Me.SLD.Controls.Add(Me.PB18, 1, 2)
        Me.SLD.Controls.Add(Me.PB17, 0, 2)
        Me.SLD.Controls.Add(Me.PB16, 7, 1)
        Me.SLD.Controls.Add(Me.PB15, 6, 1)
        Me.SLD.Controls.Add(Me.PB14, 5, 1)
        Me.SLD.Controls.Add(Me.PB13, 4, 1)
        Me.SLD.Controls.Add(Me.PB12, 3, 1)
        Me.SLD.Controls.Add(Me.PB11, 2, 1)
        Me.SLD.Controls.Add(Me.PB10, 1, 1)
        Me.SLD.Controls.Add(Me.PB9, 0, 1)
        Me.SLD.Controls.Add(Me.PB8, 7, 0)
        Me.SLD.Controls.Add(Me.PB7, 6, 0)
        Me.SLD.Controls.Add(Me.PB6, 5, 0)
        Me.SLD.Controls.Add(Me.PB5, 4, 0)
        Me.SLD.Controls.Add(Me.PB4, 3, 0)
        Me.SLD.Controls.Add(Me.PB3, 2, 0)
        Me.SLD.Controls.Add(Me.PB2, 1, 0)
        Me.SLD.Controls.Add(Me.PB1, 0, 0)
        Me.SLD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SLD.Location = New System.Drawing.Point(0, 0)
        Me.SLD.Name = "SLD"
        Me.SLD.RowCount = 8
        Me.SLD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.SLD.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.SLD.Size = New System.Drawing.Size(202, 554)
        Me.SLD.TabIndex = 0
        '
        'PB64
        '
        Me.PB64.BackColor = System.Drawing.Color.Transparent
        Me.PB64.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB64.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB64.Location = New System.Drawing.Point(176, 484)
        Me.PB64.Margin = New System.Windows.Forms.Padding(1)
        Me.PB64.Name = "PB64"
        Me.PB64.Size = New System.Drawing.Size(25, 69)
        Me.PB64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB64.TabIndex = 63
        Me.PB64.TabStop = False
        '
        'PB63
        '
        Me.PB63.BackColor = System.Drawing.Color.Transparent
        Me.PB63.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB63.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB63.Location = New System.Drawing.Point(151, 484)
        Me.PB63.Margin = New System.Windows.Forms.Padding(1)
        Me.PB63.Name = "PB63"
        Me.PB63.Size = New System.Drawing.Size(23, 69)
        Me.PB63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB63.TabIndex = 62
        Me.PB63.TabStop = False
        '
        'PB62
        '
        Me.PB62.BackColor = System.Drawing.Color.Transparent
        Me.PB62.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB62.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB62.Location = New System.Drawing.Point(126, 484)
        Me.PB62.Margin = New System.Windows.Forms.Padding(1)
        Me.PB62.Name = "PB62"
        Me.PB62.Size = New System.Drawing.Size(23, 69)
        Me.PB62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB62.TabIndex = 61
        Me.PB62.TabStop = False
        '
        'PB61
        '
        Me.PB61.BackColor = System.Drawing.Color.Transparent
        Me.PB61.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB61.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB61.Location = New System.Drawing.Point(101, 484)
        Me.PB61.Margin = New System.Windows.Forms.Padding(1)
        Me.PB61.Name = "PB61"
        Me.PB61.Size = New System.Drawing.Size(23, 69)
        Me.PB61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB61.TabIndex = 60
        Me.PB61.TabStop = False
        '
        'PB60
        '
        Me.PB60.BackColor = System.Drawing.Color.Transparent
        Me.PB60.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB60.Location = New System.Drawing.Point(76, 484)
        Me.PB60.Margin = New System.Windows.Forms.Padding(1)
        Me.PB60.Name = "PB60"
        Me.PB60.Size = New System.Drawing.Size(23, 69)
        Me.PB60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB60.TabIndex = 59
        Me.PB60.TabStop = False
        '
        'PB59
        '
        Me.PB59.BackColor = System.Drawing.Color.Transparent
        Me.PB59.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB59.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB59.Location = New System.Drawing.Point(51, 484)
        Me.PB59.Margin = New System.Windows.Forms.Padding(1)
        Me.PB59.Name = "PB59"
        Me.PB59.Size = New System.Drawing.Size(23, 69)
        Me.PB59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB59.TabIndex = 58
        Me.PB59.TabStop = False
        '
        'PB58
        '
        Me.PB58.BackColor = System.Drawing.Color.Transparent
        Me.PB58.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB58.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB58.Location = New System.Drawing.Point(26, 484)
        Me.PB58.Margin = New System.Windows.Forms.Padding(1)
        Me.PB58.Name = "PB58"
        Me.PB58.Size = New System.Drawing.Size(23, 69)
        Me.PB58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB58.TabIndex = 57
        Me.PB58.TabStop = False
        '
        'PB57
        '
        Me.PB57.BackColor = System.Drawing.Color.Transparent
        Me.PB57.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB57.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB57.Location = New System.Drawing.Point(1, 484)
        Me.PB57.Margin = New System.Windows.Forms.Padding(1)
        Me.PB57.Name = "PB57"
        Me.PB57.Size = New System.Drawing.Size(23, 69)
        Me.PB57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB57.TabIndex = 56
        Me.PB57.TabStop = False
        '
        'PB56
        '
        Me.PB56.BackColor = System.Drawing.Color.Transparent
        Me.PB56.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB56.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB56.Location = New System.Drawing.Point(176, 415)
        Me.PB56.Margin = New System.Windows.Forms.Padding(1)
        Me.PB56.Name = "PB56"
        Me.PB56.Size = New System.Drawing.Size(25, 67)
        Me.PB56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB56.TabIndex = 55
        Me.PB56.TabStop = False
        '
        'PB55
        '
        Me.PB55.BackColor = System.Drawing.Color.Transparent
        Me.PB55.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB55.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB55.Location = New System.Drawing.Point(151, 415)
        Me.PB55.Margin = New System.Windows.Forms.Padding(1)
        Me.PB55.Name = "PB55"
        Me.PB55.Size = New System.Drawing.Size(23, 67)
        Me.PB55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB55.TabIndex = 54
        Me.PB55.TabStop = False
        '
        'PB54
        '
        Me.PB54.BackColor = System.Drawing.Color.Transparent
        Me.PB54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB54.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB54.Location = New System.Drawing.Point(126, 415)
        Me.PB54.Margin = New System.Windows.Forms.Padding(1)
        Me.PB54.Name = "PB54"
        Me.PB54.Size = New System.Drawing.Size(23, 67)
        Me.PB54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB54.TabIndex = 53
        Me.PB54.TabStop = False
        '
        'PB53
        '
        Me.PB53.BackColor = System.Drawing.Color.Transparent
        Me.PB53.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB53.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB53.Location = New System.Drawing.Point(101, 415)
        Me.PB53.Margin = New System.Windows.Forms.Padding(1)
        Me.PB53.Name = "PB53"
        Me.PB53.Size = New System.Drawing.Size(23, 67)
        Me.PB53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB53.TabIndex = 52
        Me.PB53.TabStop = False
        '
        'PB52
        '
        Me.PB52.BackColor = System.Drawing.Color.Transparent
        Me.PB52.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB52.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB52.Location = New System.Drawing.Point(76, 415)
        Me.PB52.Margin = New System.Windows.Forms.Padding(1)
        Me.PB52.Name = "PB52"
        Me.PB52.Size = New System.Drawing.Size(23, 67)
        Me.PB52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB52.TabIndex = 51
        Me.PB52.TabStop = False
        '
        'PB51
        '
        Me.PB51.BackColor = System.Drawing.Color.Transparent
        Me.PB51.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB51.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB51.Location = New System.Drawing.Point(51, 415)
        Me.PB51.Margin = New System.Windows.Forms.Padding(1)
        Me.PB51.Name = "PB51"
        Me.PB51.Size = New System.Drawing.Size(23, 67)
        Me.PB51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB51.TabIndex = 50
        Me.PB51.TabStop = False
        '
        'PB50
        '
        Me.PB50.BackColor = System.Drawing.Color.Transparent
        Me.PB50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB50.Location = New System.Drawing.Point(26, 415)
        Me.PB50.Margin = New System.Windows.Forms.Padding(1)
        Me.PB50.Name = "PB50"
        Me.PB50.Size = New System.Drawing.Size(23, 67)
        Me.PB50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB50.TabIndex = 49
        Me.PB50.TabStop = False
        '
        'PB49
        '
        Me.PB49.BackColor = System.Drawing.Color.Transparent
        Me.PB49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB49.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB49.Location = New System.Drawing.Point(1, 415)
        Me.PB49.Margin = New System.Windows.Forms.Padding(1)
        Me.PB49.Name = "PB49"
        Me.PB49.Size = New System.Drawing.Size(23, 67)
        Me.PB49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB49.TabIndex = 48
        Me.PB49.TabStop = False
        '
        'PB48
        '
        Me.PB48.BackColor = System.Drawing.Color.Transparent
        Me.PB48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB48.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB48.Location = New System.Drawing.Point(176, 346)
        Me.PB48.Margin = New System.Windows.Forms.Padding(1)
        Me.PB48.Name = "PB48"
        Me.PB48.Size = New System.Drawing.Size(25, 67)
        Me.PB48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB48.TabIndex = 47
        Me.PB48.TabStop = False
        '
        'PB47
        '
        Me.PB47.BackColor = System.Drawing.Color.Transparent
        Me.PB47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB47.Location = New System.Drawing.Point(151, 346)
        Me.PB47.Margin = New System.Windows.Forms.Padding(1)
        Me.PB47.Name = "PB47"
        Me.PB47.Size = New System.Drawing.Size(23, 67)
        Me.PB47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB47.TabIndex = 46
        Me.PB47.TabStop = False
        '
        'PB46
        '
        Me.PB46.BackColor = System.Drawing.Color.Transparent
        Me.PB46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB46.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB46.Location = New System.Drawing.Point(126, 346)
        Me.PB46.Margin = New System.Windows.Forms.Padding(1)
        Me.PB46.Name = "PB46"
        Me.PB46.Size = New System.Drawing.Size(23, 67)
        Me.PB46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB46.TabIndex = 45
        Me.PB46.TabStop = False
        '
        'PB45
        '
        Me.PB45.BackColor = System.Drawing.Color.Transparent
        Me.PB45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB45.Location = New System.Drawing.Point(101, 346)
        Me.PB45.Margin = New System.Windows.Forms.Padding(1)
        Me.PB45.Name = "PB45"
        Me.PB45.Size = New System.Drawing.Size(23, 67)
        Me.PB45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB45.TabIndex = 44
        Me.PB45.TabStop = False
        '
        'PB44
        '
        Me.PB44.BackColor = System.Drawing.Color.Transparent
        Me.PB44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB44.Location = New System.Drawing.Point(76, 346)
        Me.PB44.Margin = New System.Windows.Forms.Padding(1)
        Me.PB44.Name = "PB44"
        Me.PB44.Size = New System.Drawing.Size(23, 67)
        Me.PB44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB44.TabIndex = 43
        Me.PB44.TabStop = False
        '
        'PB43
        '
        Me.PB43.BackColor = System.Drawing.Color.Transparent
        Me.PB43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB43.Location = New System.Drawing.Point(51, 346)
        Me.PB43.Margin = New System.Windows.Forms.Padding(1)
        Me.PB43.Name = "PB43"
        Me.PB43.Size = New System.Drawing.Size(23, 67)
        Me.PB43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB43.TabIndex = 42
        Me.PB43.TabStop = False
        '
        'PB42
        '
        Me.PB42.BackColor = System.Drawing.Color.Transparent
        Me.PB42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB42.Location = New System.Drawing.Point(26, 346)
        Me.PB42.Margin = New System.Windows.Forms.Padding(1)
        Me.PB42.Name = "PB42"
        Me.PB42.Size = New System.Drawing.Size(23, 67)
        Me.PB42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB42.TabIndex = 41
        Me.PB42.TabStop = False
        '
        'PB41
        '
        Me.PB41.BackColor = System.Drawing.Color.Transparent
        Me.PB41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB41.Location = New System.Drawing.Point(1, 346)
        Me.PB41.Margin = New System.Windows.Forms.Padding(1)
        Me.PB41.Name = "PB41"
        Me.PB41.Size = New System.Drawing.Size(23, 67)
        Me.PB41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB41.TabIndex = 40
        Me.PB41.TabStop = False
        '
        'PB40
        '
        Me.PB40.BackColor = System.Drawing.Color.Transparent
        Me.PB40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB40.Location = New System.Drawing.Point(176, 277)
        Me.PB40.Margin = New System.Windows.Forms.Padding(1)
        Me.PB40.Name = "PB40"
        Me.PB40.Size = New System.Drawing.Size(25, 67)
        Me.PB40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB40.TabIndex = 39
        Me.PB40.TabStop = False
        '
        'PB39
        '
        Me.PB39.BackColor = System.Drawing.Color.Transparent
        Me.PB39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB39.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB39.Location = New System.Drawing.Point(151, 277)
        Me.PB39.Margin = New System.Windows.Forms.Padding(1)
        Me.PB39.Name = "PB39"
        Me.PB39.Size = New System.Drawing.Size(23, 67)
        Me.PB39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB39.TabIndex = 38
        Me.PB39.TabStop = False
        '
        'PB38
        '
        Me.PB38.BackColor = System.Drawing.Color.Transparent
        Me.PB38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB38.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB38.Location = New System.Drawing.Point(126, 277)
        Me.PB38.Margin = New System.Windows.Forms.Padding(1)
        Me.PB38.Name = "PB38"
        Me.PB38.Size = New System.Drawing.Size(23, 67)
        Me.PB38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB38.TabIndex = 37
        Me.PB38.TabStop = False
        '
        'PB37
        '
        Me.PB37.BackColor = System.Drawing.Color.Transparent
        Me.PB37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB37.Location = New System.Drawing.Point(101, 277)
        Me.PB37.Margin = New System.Windows.Forms.Padding(1)
        Me.PB37.Name = "PB37"
        Me.PB37.Size = New System.Drawing.Size(23, 67)
        Me.PB37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB37.TabIndex = 36
        Me.PB37.TabStop = False
        '
        'PB36
        '
        Me.PB36.BackColor = System.Drawing.Color.Transparent
        Me.PB36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB36.Location = New System.Drawing.Point(76, 277)
        Me.PB36.Margin = New System.Windows.Forms.Padding(1)
        Me.PB36.Name = "PB36"
        Me.PB36.Size = New System.Drawing.Size(23, 67)
        Me.PB36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB36.TabIndex = 35
        Me.PB36.TabStop = False
        '
        'PB35
        '
        Me.PB35.BackColor = System.Drawing.Color.Transparent
        Me.PB35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB35.Location = New System.Drawing.Point(51, 277)
        Me.PB35.Margin = New System.Windows.Forms.Padding(1)
        Me.PB35.Name = "PB35"
        Me.PB35.Size = New System.Drawing.Size(23, 67)
        Me.PB35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB35.TabIndex = 34
        Me.PB35.TabStop = False
        '
        'PB34
        '
        Me.PB34.BackColor = System.Drawing.Color.Transparent
        Me.PB34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB34.Location = New System.Drawing.Point(26, 277)
        Me.PB34.Margin = New System.Windows.Forms.Padding(1)
        Me.PB34.Name = "PB34"
        Me.PB34.Size = New System.Drawing.Size(23, 67)
        Me.PB34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB34.TabIndex = 33
        Me.PB34.TabStop = False
        '
        'PB33
        '
        Me.PB33.BackColor = System.Drawing.Color.Transparent
        Me.PB33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB33.Location = New System.Drawing.Point(1, 277)
        Me.PB33.Margin = New System.Windows.Forms.Padding(1)
        Me.PB33.Name = "PB33"
        Me.PB33.Size = New System.Drawing.Size(23, 67)
        Me.PB33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB33.TabIndex = 32
        Me.PB33.TabStop = False
        '
        'PB32
        '
        Me.PB32.BackColor = System.Drawing.Color.Transparent
        Me.PB32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB32.Location = New System.Drawing.Point(176, 208)
        Me.PB32.Margin = New System.Windows.Forms.Padding(1)
        Me.PB32.Name = "PB32"
        Me.PB32.Size = New System.Drawing.Size(25, 67)
        Me.PB32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB32.TabIndex = 31
        Me.PB32.TabStop = False
        '
        'PB31
        '
        Me.PB31.BackColor = System.Drawing.Color.Transparent
        Me.PB31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB31.Location = New System.Drawing.Point(151, 208)
        Me.PB31.Margin = New System.Windows.Forms.Padding(1)
        Me.PB31.Name = "PB31"
        Me.PB31.Size = New System.Drawing.Size(23, 67)
        Me.PB31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB31.TabIndex = 30
        Me.PB31.TabStop = False
        '
        'PB30
        '
        Me.PB30.BackColor = System.Drawing.Color.Transparent
        Me.PB30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB30.Location = New System.Drawing.Point(126, 208)
        Me.PB30.Margin = New System.Windows.Forms.Padding(1)
        Me.PB30.Name = "PB30"
        Me.PB30.Size = New System.Drawing.Size(23, 67)
        Me.PB30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB30.TabIndex = 29
        Me.PB30.TabStop = False
        '
        'PB29
        '
        Me.PB29.BackColor = System.Drawing.Color.Transparent
        Me.PB29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB29.Location = New System.Drawing.Point(101, 208)
        Me.PB29.Margin = New System.Windows.Forms.Padding(1)
        Me.PB29.Name = "PB29"
        Me.PB29.Size = New System.Drawing.Size(23, 67)
        Me.PB29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB29.TabIndex = 28
        Me.PB29.TabStop = False
        '
        'PB28
        '
        Me.PB28.BackColor = System.Drawing.Color.Transparent
        Me.PB28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB28.Location = New System.Drawing.Point(76, 208)
        Me.PB28.Margin = New System.Windows.Forms.Padding(1)
        Me.PB28.Name = "PB28"
        Me.PB28.Size = New System.Drawing.Size(23, 67)
        Me.PB28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB28.TabIndex = 27
        Me.PB28.TabStop = False
        '
        'PB27
        '
        Me.PB27.BackColor = System.Drawing.Color.Transparent
        Me.PB27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB27.Location = New System.Drawing.Point(51, 208)
        Me.PB27.Margin = New System.Windows.Forms.Padding(1)
        Me.PB27.Name = "PB27"
        Me.PB27.Size = New System.Drawing.Size(23, 67)
        Me.PB27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB27.TabIndex = 26
        Me.PB27.TabStop = False
        '
        'PB26
        '
        Me.PB26.BackColor = System.Drawing.Color.Transparent
        Me.PB26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB26.Location = New System.Drawing.Point(26, 208)
        Me.PB26.Margin = New System.Windows.Forms.Padding(1)
        Me.PB26.Name = "PB26"
        Me.PB26.Size = New System.Drawing.Size(23, 67)
        Me.PB26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB26.TabIndex = 25
        Me.PB26.TabStop = False
        '
        'PB25
        '
        Me.PB25.BackColor = System.Drawing.Color.Transparent
        Me.PB25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB25.Cursor = System.Windows.Forms.Cursors.Hand
        InitializeComponentDiaUndListen()
        InitializeComponentSeitenUndOptionen()
        InitializeComponentCadUndWerkzeugleiste()
    End Sub

End Class
