Partial Class BuS
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentSeitenUndOptionen()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'SP9_3
        '
        Me.SP9_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP9_3.Size = New System.Drawing.Size(233, 16)
        Me.SP9_3.TabIndex = 9
        Me.SP9_3.TabStop = True
        Me.SP9_3.UseVisualStyleBackColor = False
        '
        'SP5_T
        '
        Me.SP5_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP5_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP5_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP5_T.Location = New System.Drawing.Point(26, 77)
        Me.SP5_T.Name = "SP5_T"
        Me.SP5_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP5_T.Size = New System.Drawing.Size(212, 16)
        Me.SP5_T.TabIndex = 2
        Me.SP5_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SP8_T
        '
        Me.SP8_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP8_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP8_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP8_T.Location = New System.Drawing.Point(26, 113)
        Me.SP8_T.Name = "SP8_T"
        Me.SP8_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP8_T.Size = New System.Drawing.Size(212, 16)
        Me.SP8_T.TabIndex = 11
        Me.SP8_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SNL
        '
        Me.SNL.AllowUserToAddRows = False
        Me.SNL.AllowUserToDeleteRows = False
        Me.SNL.AllowUserToResizeRows = False
        Me.SNL.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.SNL.BackgroundColor = System.Drawing.Color.White
        Me.SNL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SNL.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SNL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.SNL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SNL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNL_SP1})
        Me.SNL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SNL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SNL.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.SNL.GridColor = System.Drawing.Color.WhiteSmoke
        Me.SNL.Location = New System.Drawing.Point(0, 18)
        Me.SNL.Margin = New System.Windows.Forms.Padding(0)
        Me.SNL.MultiSelect = False
        Me.SNL.Name = "SNL"
        Me.SNL.RowHeadersVisible = False
        Me.SNL.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SNL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SNL.Size = New System.Drawing.Size(389, 191)
        Me.SNL.TabIndex = 8
        Me.SNL.TabStop = False
        '
        'SNL_SP1
        '
        Me.SNL_SP1.Name = "SNL_SP1"
        '
        'mSNL
        '
        Me.mSNL.AutoSize = False
        Me.mSNL.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mSNL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mSNL.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mSNL.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mSNL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSNL_NeueSeite, Me.mSNL_Umbenennen, Me.mSNL_Löschen, Me.mSNL_Eingabe, Me.mSNL_Hilfe, Me.mSNL_PfadZeigen})
        Me.mSNL.Location = New System.Drawing.Point(0, 209)
        Me.mSNL.Name = "mSNL"
        Me.mSNL.Size = New System.Drawing.Size(389, 25)
        Me.mSNL.TabIndex = 151
        '
        'mSNL_NeueSeite
        '
        Me.mSNL_NeueSeite.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSNL_NeueSeite.Image = My.Resources.Resources.mnuCM_hinzu
        Me.mSNL_NeueSeite.ImageTransparentColor = System.Drawing.Color.White
        Me.mSNL_NeueSeite.Margin = New System.Windows.Forms.Padding(2)
        Me.mSNL_NeueSeite.Name = "mSNL_NeueSeite"
        Me.mSNL_NeueSeite.Padding = New System.Windows.Forms.Padding(2)
        Me.mSNL_NeueSeite.Size = New System.Drawing.Size(24, 21)
        '
        'mSNL_Umbenennen
        '
        Me.mSNL_Umbenennen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mSNL_Umbenennen.Margin = New System.Windows.Forms.Padding(2)
        Me.mSNL_Umbenennen.Name = "mSNL_Umbenennen"
        Me.mSNL_Umbenennen.Padding = New System.Windows.Forms.Padding(2)
        Me.mSNL_Umbenennen.Text = "A→B"
        '
        'mSNL_Löschen
        '
        Me.mSNL_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSNL_Löschen.Image = My.Resources.Resources.mnuCM_löschen
        Me.mSNL_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.mSNL_Löschen.Margin = New System.Windows.Forms.Padding(20, 2, 2, 2)
        Me.mSNL_Löschen.Name = "mSNL_Löschen"
        Me.mSNL_Löschen.Padding = New System.Windows.Forms.Padding(2)
        Me.mSNL_Löschen.Size = New System.Drawing.Size(24, 21)
        '
        'mSNL_Eingabe
        '
        Me.mSNL_Eingabe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mSNL_Eingabe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mSNL_Eingabe.Margin = New System.Windows.Forms.Padding(2)
        Me.mSNL_Eingabe.Name = "mSNL_Eingabe"
        Me.mSNL_Eingabe.Padding = New System.Windows.Forms.Padding(2)
        '
        'mSNL_Hilfe
        '
        Me.mSNL_Hilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mSNL_Hilfe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSNL_Hilfe.Image = My.Resources.Resources.mnuTsHil
        Me.mSNL_Hilfe.ImageTransparentColor = System.Drawing.Color.White
        Me.mSNL_Hilfe.Margin = New System.Windows.Forms.Padding(2)
        Me.mSNL_Hilfe.Name = "mSNL_Hilfe"
        Me.mSNL_Hilfe.Padding = New System.Windows.Forms.Padding(2)
        Me.mSNL_Hilfe.Size = New System.Drawing.Size(24, 21)
        '
        'mSNL_PfadZeigen
        '
        Me.mSNL_PfadZeigen.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mSNL_PfadZeigen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSNL_PfadZeigen.Image = My.Resources.Resources.mnuCM_Öffnen
        Me.mSNL_PfadZeigen.ImageTransparentColor = System.Drawing.Color.White
        Me.mSNL_PfadZeigen.Margin = New System.Windows.Forms.Padding(2)
        Me.mSNL_PfadZeigen.Name = "mSNL_PfadZeigen"
        Me.mSNL_PfadZeigen.Padding = New System.Windows.Forms.Padding(2)
        Me.mSNL_PfadZeigen.Size = New System.Drawing.Size(24, 21)
        '
        'LG
        '
        Me.LG.Controls.Add(Me.LG_Wert)
        Me.LG.Controls.Add(Me.LG_Messen)
        Me.LG.Controls.Add(Me.LG_Text)
        Me.LG.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LG.Location = New System.Drawing.Point(18, 479)
        Me.LG.Margin = New System.Windows.Forms.Padding(0)
        Me.LG.Name = "LG"
        Me.LG.Size = New System.Drawing.Size(389, 38)
        Me.LG.TabIndex = 12
        '
        'LG_Wert
        '
        Me.LG_Wert.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LG_Wert.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LG_Wert.DecimalPlaces = 2
        Me.LG_Wert.Location = New System.Drawing.Point(264, 20)
        Me.LG_Wert.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.LG_Wert.Name = "LG_Wert"
        Me.LG_Wert.Size = New System.Drawing.Size(100, 16)
        Me.LG_Wert.TabIndex = 1
        Me.LG_Wert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LG_Messen
        '
        Me.LG_Messen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LG_Messen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LG_Messen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LG_Messen.Location = New System.Drawing.Point(368, 18)
        Me.LG_Messen.Margin = New System.Windows.Forms.Padding(0)
        Me.LG_Messen.Name = "LG_Messen"
        Me.LG_Messen.Size = New System.Drawing.Size(21, 20)
        Me.LG_Messen.TabIndex = 2
        Me.LG_Messen.Text = "↔"
        '
        'LG_Text
        '
        Me.LG_Text.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LG_Text.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LG_Text.Location = New System.Drawing.Point(0, 18)
        Me.LG_Text.Name = "LG_Text"
        Me.LG_Text.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LG_Text.Size = New System.Drawing.Size(366, 20)
        Me.LG_Text.TabIndex = 0
        Me.LG_Text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabOp_Text
        '
        Me.tabOp_Text.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabOp_Text.Controls.Add(Me.InfoEditTeileText)
        Me.tabOp_Text.Controls.Add(Me.InfoEditTeileNr)
        Me.tabOp_Text.Controls.Add(Me.InfoEditTeileMaß)
        Me.tabOp_Text.Controls.Add(Me.InfoEdit_TextT)
        Me.tabOp_Text.Controls.Add(Me.InfoEditTeileNrT)
        Me.tabOp_Text.Controls.Add(Me.InfoEditTeileMaßT)
        Me.tabOp_Text.Controls.Add(Me.mText)
        Me.tabOp_Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOp_Text.Location = New System.Drawing.Point(4, 4)
        Me.tabOp_Text.Margin = New System.Windows.Forms.Padding(0)
        Me.tabOp_Text.Name = "tabOp_Text"
        Me.tabOp_Text.Padding = New System.Windows.Forms.Padding(18)
        Me.tabOp_Text.Size = New System.Drawing.Size(425, 535)
        Me.tabOp_Text.TabIndex = 2
        '
        'InfoEditTeileText
        '
        Me.InfoEditTeileText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right) _
            Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.InfoEditTeileText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoEditTeileText.Location = New System.Drawing.Point(18, 34)
        Me.InfoEditTeileText.Multiline = True
        Me.InfoEditTeileText.Name = "InfoEditTeileText"
        Me.InfoEditTeileText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.InfoEditTeileText.Size = New System.Drawing.Size(389, 388)
        Me.InfoEditTeileText.TabIndex = 0
        '
        'InfoEditTeileNr
        '
        Me.InfoEditTeileNr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
            Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.InfoEditTeileNr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoEditTeileNr.Location = New System.Drawing.Point(150, 431)
        Me.InfoEditTeileNr.Name = "InfoEditTeileNr"
        Me.InfoEditTeileNr.Size = New System.Drawing.Size(257, 13)
        Me.InfoEditTeileNr.TabIndex = 1
        '
        'InfoEditTeileMaß
        '
        Me.InfoEditTeileMaß.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
            Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.InfoEditTeileMaß.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoEditTeileMaß.Location = New System.Drawing.Point(150, 451)
        Me.InfoEditTeileMaß.Name = "InfoEditTeileMaß"
        Me.InfoEditTeileMaß.Size = New System.Drawing.Size(257, 13)
        Me.InfoEditTeileMaß.TabIndex = 2
        '
        'InfoEdit_TextT
        '
        Me.InfoEdit_TextT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoEdit_TextT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.InfoEdit_TextT.Location = New System.Drawing.Point(18, 18)
        Me.InfoEdit_TextT.Name = "InfoEdit_TextT"
        Me.InfoEdit_TextT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.InfoEdit_TextT.Size = New System.Drawing.Size(389, 16)
        Me.InfoEdit_TextT.TabIndex = 4
        Me.InfoEdit_TextT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InfoEditTeileNrT
        '
        Me.InfoEditTeileNrT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
            Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.InfoEditTeileNrT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.InfoEditTeileNrT.Location = New System.Drawing.Point(18, 430)
        Me.InfoEditTeileNrT.Name = "InfoEditTeileNrT"
        Me.InfoEditTeileNrT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.InfoEditTeileNrT.Size = New System.Drawing.Size(389, 16)
        Me.InfoEditTeileNrT.TabIndex = 5
        Me.InfoEditTeileNrT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InfoEditTeileMaßT
        '
        Me.InfoEditTeileMaßT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
            Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.InfoEditTeileMaßT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.InfoEditTeileMaßT.Location = New System.Drawing.Point(18, 450)
        Me.InfoEditTeileMaßT.Name = "InfoEditTeileMaßT"
        Me.InfoEditTeileMaßT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.InfoEditTeileMaßT.Size = New System.Drawing.Size(389, 16)
        Me.InfoEditTeileMaßT.TabIndex = 6
        Me.InfoEditTeileMaßT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mText
        '
        Me.mText.AutoSize = False
        Me.mText.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mText.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mText.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mText.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mText.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTeBack, Me.mnuTeNext, Me.mnuTeSichern, Me.mnuTeLöschen, Me.mnuTeKopieren, Me.mnuTeEinfügen, Me.mnuTeRefListe})
        Me.mText.Location = New System.Drawing.Point(18, 492)
        Me.mText.Name = "mText"
        Me.mText.Size = New System.Drawing.Size(389, 25)
        Me.mText.TabIndex = 3
        '
        'mnuTeBack
        '
        Me.mnuTeBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTeBack.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTeBack.Name = "mnuTeBack"
        Me.mnuTeBack.Text = "◄"
        '
        'mnuTeNext
        '
        Me.mnuTeNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTeNext.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTeNext.Name = "mnuTeNext"
        Me.mnuTeNext.Text = "►"
        '
        'mnuTeSichern
        '
        Me.mnuTeSichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTeSichern.Margin = New System.Windows.Forms.Padding(20, 2, 2, 2)
        Me.mnuTeSichern.Name = "mnuTeSichern"
        Me.mnuTeSichern.Text = "√"
        '
        'mnuTeLöschen
        '
        Me.mnuTeLöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTeLöschen.Image = My.Resources.Resources.mnuCM_löschen
        Me.mnuTeLöschen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTeLöschen.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTeLöschen.Name = "mnuTeLöschen"
        Me.mnuTeLöschen.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTeLöschen.Size = New System.Drawing.Size(24, 21)
        '
        'mnuTeKopieren
        '
        Me.mnuTeKopieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTeKopieren.Margin = New System.Windows.Forms.Padding(20, 2, 2, 2)
        Me.mnuTeKopieren.Name = "mnuTeKopieren"
        Me.mnuTeKopieren.Text = "C"
        '
        'mnuTeEinfügen
        '
        Me.mnuTeEinfügen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTeEinfügen.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTeEinfügen.Name = "mnuTeEinfügen"
        Me.mnuTeEinfügen.Text = "V"
        '
        'mnuTeRefListe
        '
        Me.mnuTeRefListe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTeRefListe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTeRefListe.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTeRefListe.Name = "mnuTeRefListe"
        Me.mnuTeRefListe.Text = "≡"
        '
        'tabOp_Info
        '
        Me.tabOp_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabOp_Info.Controls.Add(Me.InfoBeschreibung)
        Me.tabOp_Info.Controls.Add(Me.Hinweis)
        Me.tabOp_Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOp_Info.Location = New System.Drawing.Point(4, 4)
        Me.tabOp_Info.Margin = New System.Windows.Forms.Padding(0)
        Me.tabOp_Info.Name = "tabOp_Info"
        Me.tabOp_Info.Padding = New System.Windows.Forms.Padding(18)
        Me.tabOp_Info.Size = New System.Drawing.Size(425, 535)
        Me.tabOp_Info.TabIndex = 3
        '
        'InfoBeschreibung
        '
        Me.InfoBeschreibung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right) _
            Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.InfoBeschreibung.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoBeschreibung.Location = New System.Drawing.Point(18, 18)
        Me.InfoBeschreibung.Multiline = True
        Me.InfoBeschreibung.Name = "InfoBeschreibung"
        Me.InfoBeschreibung.ReadOnly = True
        Me.InfoBeschreibung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.InfoBeschreibung.Size = New System.Drawing.Size(389, 431)
        Me.InfoBeschreibung.TabIndex = 0
        Me.InfoBeschreibung.TabStop = False
        '
        'Hinweis
        '
        Me.Hinweis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
            Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Hinweis.Location = New System.Drawing.Point(18, 457)
        Me.Hinweis.Name = "Hinweis"
        Me.Hinweis.Size = New System.Drawing.Size(389, 60)
        Me.Hinweis.TabIndex = 1
        '
        'tabOp_Programm
        '
        Me.tabOp_Programm.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabOp_Programm.Controls.Add(Me.Sprache_D)
        Me.tabOp_Programm.Controls.Add(Me.Sprache_E)
        Me.tabOp_Programm.Controls.Add(Me.PgFensterVordergrund)
        Me.tabOp_Programm.Controls.Add(Me.PgBeimStartPrüfen)
        Me.tabOp_Programm.Controls.Add(Me.DIA_HintergrundFarbeBelegt)
        Me.tabOp_Programm.Controls.Add(Me.DIA_AnzeigeFarbeBelegt)
        Me.tabOp_Programm.Controls.Add(Me.DIA_HintergrundFarbeFrei)
        Me.tabOp_Programm.Controls.Add(Me.DIA_AnzeigeFarbeFrei)
        Me.tabOp_Programm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOp_Programm.Location = New System.Drawing.Point(4, 4)
        Me.tabOp_Programm.Margin = New System.Windows.Forms.Padding(0)
        Me.tabOp_Programm.Name = "tabOp_Programm"
        Me.tabOp_Programm.Padding = New System.Windows.Forms.Padding(18)
        Me.tabOp_Programm.Size = New System.Drawing.Size(425, 535)
        Me.tabOp_Programm.TabIndex = 4
        '
        'Sprache_D
        '
        Me.Sprache_D.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sprache_D.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sprache_D.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sprache_D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sprache_D.Location = New System.Drawing.Point(18, 18)
        Me.Sprache_D.Name = "Sprache_D"
        Me.Sprache_D.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Sprache_D.Size = New System.Drawing.Size(389, 18)
        Me.Sprache_D.TabIndex = 0
        Me.Sprache_D.TabStop = True
        Me.Sprache_D.UseVisualStyleBackColor = False
        '
        'Sprache_E
        '
        Me.Sprache_E.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sprache_E.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sprache_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sprache_E.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sprache_E.Location = New System.Drawing.Point(18, 40)
        Me.Sprache_E.Name = "Sprache_E"
        Me.Sprache_E.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Sprache_E.Size = New System.Drawing.Size(389, 18)
        Me.Sprache_E.TabIndex = 1
        Me.Sprache_E.TabStop = True
        Me.Sprache_E.UseVisualStyleBackColor = False
        '
        'PgFensterVordergrund
        '
        Me.PgFensterVordergrund.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PgFensterVordergrund.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PgFensterVordergrund.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PgFensterVordergrund.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PgFensterVordergrund.Location = New System.Drawing.Point(18, 76)
        Me.PgFensterVordergrund.Name = "PgFensterVordergrund"
        Me.PgFensterVordergrund.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.PgFensterVordergrund.Size = New System.Drawing.Size(389, 18)
        Me.PgFensterVordergrund.TabIndex = 2
        Me.PgFensterVordergrund.UseVisualStyleBackColor = False
        '
        'PgBeimStartPrüfen
        '
        Me.PgBeimStartPrüfen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PgBeimStartPrüfen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PgBeimStartPrüfen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PgBeimStartPrüfen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PgBeimStartPrüfen.Location = New System.Drawing.Point(18, 98)
        Me.PgBeimStartPrüfen.Name = "PgBeimStartPrüfen"
        Me.PgBeimStartPrüfen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.PgBeimStartPrüfen.Size = New System.Drawing.Size(389, 18)
        Me.PgBeimStartPrüfen.TabIndex = 3
        Me.PgBeimStartPrüfen.UseVisualStyleBackColor = False
        '
        'DIA_HintergrundFarbeBelegt
        '
        Me.DIA_HintergrundFarbeBelegt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DIA_HintergrundFarbeBelegt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DIA_HintergrundFarbeBelegt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DIA_HintergrundFarbeBelegt.Location = New System.Drawing.Point(18, 134)
        Me.DIA_HintergrundFarbeBelegt.Name = "DIA_HintergrundFarbeBelegt"
        Me.DIA_HintergrundFarbeBelegt.Size = New System.Drawing.Size(360, 23)
        Me.DIA_HintergrundFarbeBelegt.TabIndex = 4
        '
        'DIA_AnzeigeFarbeBelegt
        '
        Me.DIA_AnzeigeFarbeBelegt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DIA_AnzeigeFarbeBelegt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DIA_AnzeigeFarbeBelegt.Location = New System.Drawing.Point(384, 134)
        Me.DIA_AnzeigeFarbeBelegt.Name = "DIA_AnzeigeFarbeBelegt"
        Me.DIA_AnzeigeFarbeBelegt.Size = New System.Drawing.Size(23, 23)
        Me.DIA_AnzeigeFarbeBelegt.TabStop = False
        '
        'DIA_HintergrundFarbeFrei
        '
        Me.DIA_HintergrundFarbeFrei.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DIA_HintergrundFarbeFrei.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DIA_HintergrundFarbeFrei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DIA_HintergrundFarbeFrei.Location = New System.Drawing.Point(18, 163)
        Me.DIA_HintergrundFarbeFrei.Name = "DIA_HintergrundFarbeFrei"
        Me.DIA_HintergrundFarbeFrei.Size = New System.Drawing.Size(360, 23)
        Me.DIA_HintergrundFarbeFrei.TabIndex = 5
        '
        'DIA_AnzeigeFarbeFrei
        '
        Me.DIA_AnzeigeFarbeFrei.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DIA_AnzeigeFarbeFrei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DIA_AnzeigeFarbeFrei.Location = New System.Drawing.Point(384, 163)
        Me.DIA_AnzeigeFarbeFrei.Name = "DIA_AnzeigeFarbeFrei"
        Me.DIA_AnzeigeFarbeFrei.Size = New System.Drawing.Size(23, 23)
        Me.DIA_AnzeigeFarbeFrei.TabStop = False
        '
        'tabOp_Demo
        '
        Me.tabOp_Demo.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabOp_Demo.Controls.Add(Me.regFirmaW)
        Me.tabOp_Demo.Controls.Add(Me.regAnredeW)
        Me.tabOp_Demo.Controls.Add(Me.regVornamenW)
        Me.tabOp_Demo.Controls.Add(Me.regNamenW)
        Me.tabOp_Demo.Controls.Add(Me.regStrasseW)
        Me.tabOp_Demo.Controls.Add(Me.regPzlW)
        Me.tabOp_Demo.Controls.Add(Me.regOrtW)
        Me.tabOp_Demo.Controls.Add(Me.regLandW)
        Me.tabOp_Demo.Controls.Add(Me.regEmailW)
        Me.tabOp_Demo.Controls.Add(Me.regHaendlerW)
        Me.tabOp_Demo.Controls.Add(Me.regBemW)
        Me.tabOp_Demo.Controls.Add(Me.regAnCodeW)
        Me.tabOp_Demo.Controls.Add(Me.regCodeW)
        Me.tabOp_Demo.Controls.Add(Me.regAngB)
        Me.tabOp_Demo.Controls.Add(Me.regRegB)
        Me.tabOp_Demo.Controls.Add(Me.regAkaB)
        Me.tabOp_Demo.Controls.Add(Me.regFirmaT)
        Me.tabOp_Demo.Controls.Add(Me.regAnredeT)
        Me.tabOp_Demo.Controls.Add(Me.regVornamenT)
        Me.tabOp_Demo.Controls.Add(Me.regNamenT)
        Me.tabOp_Demo.Controls.Add(Me.regStrasseT)
        Me.tabOp_Demo.Controls.Add(Me.regPlzT)
        Me.tabOp_Demo.Controls.Add(Me.regOrtT)
        Me.tabOp_Demo.Controls.Add(Me.regLandT)
        Me.tabOp_Demo.Controls.Add(Me.regEmailT)
        Me.tabOp_Demo.Controls.Add(Me.regHaendlerT)
        Me.tabOp_Demo.Controls.Add(Me.regBemT)
        Me.tabOp_Demo.Controls.Add(Me.regAnCodeT)
        Me.tabOp_Demo.Controls.Add(Me.regCodeT)
        Me.tabOp_Demo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOp_Demo.Location = New System.Drawing.Point(4, 4)
        Me.tabOp_Demo.Margin = New System.Windows.Forms.Padding(0)
        Me.tabOp_Demo.Name = "tabOp_Demo"
        Me.tabOp_Demo.Padding = New System.Windows.Forms.Padding(18)
        Me.tabOp_Demo.Size = New System.Drawing.Size(425, 535)
        Me.tabOp_Demo.TabIndex = 5
        '
        'regFirmaW
        '
        Me.regFirmaW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regFirmaW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regFirmaW.Location = New System.Drawing.Point(120, 70)
        Me.regFirmaW.Name = "regFirmaW"
        Me.regFirmaW.Size = New System.Drawing.Size(284, 13)
        Me.regFirmaW.TabIndex = 100
        '
        'regAnredeW
        '
        Me.regAnredeW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regAnredeW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regAnredeW.Location = New System.Drawing.Point(120, 87)
        Me.regAnredeW.Name = "regAnredeW"
        Me.regAnredeW.Size = New System.Drawing.Size(284, 13)
        Me.regAnredeW.TabIndex = 101
        '
        'regVornamenW
        '
        Me.regVornamenW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regVornamenW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regVornamenW.Location = New System.Drawing.Point(120, 104)
        Me.regVornamenW.Name = "regVornamenW"
        Me.regVornamenW.Size = New System.Drawing.Size(284, 13)
        Me.regVornamenW.TabIndex = 102
        '
        'regNamenW
        '
        Me.regNamenW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regNamenW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regNamenW.Location = New System.Drawing.Point(120, 121)
        Me.regNamenW.Name = "regNamenW"
        Me.regNamenW.Size = New System.Drawing.Size(284, 13)
        Me.regNamenW.TabIndex = 103
        '
        'regStrasseW
        '
        Me.regStrasseW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regStrasseW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regStrasseW.Location = New System.Drawing.Point(120, 138)
        Me.regStrasseW.Name = "regStrasseW"
        Me.regStrasseW.Size = New System.Drawing.Size(284, 13)
        Me.regStrasseW.TabIndex = 104
        '
        'regPzlW
        '
        Me.regPzlW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regPzlW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regPzlW.Location = New System.Drawing.Point(120, 155)
        Me.regPzlW.Name = "regPzlW"
        Me.regPzlW.Size = New System.Drawing.Size(284, 13)
        Me.regPzlW.TabIndex = 105
        '
        'regOrtW
        '
        Me.regOrtW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regOrtW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regOrtW.Location = New System.Drawing.Point(120, 172)
        Me.regOrtW.Name = "regOrtW"
        Me.regOrtW.Size = New System.Drawing.Size(284, 13)
        Me.regOrtW.TabIndex = 106
        '
        'regLandW
        '
        Me.regLandW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regLandW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regLandW.Location = New System.Drawing.Point(120, 189)
        Me.regLandW.Name = "regLandW"
        Me.regLandW.Size = New System.Drawing.Size(284, 13)
        Me.regLandW.TabIndex = 107
        '
        'regEmailW
        '
        Me.regEmailW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regEmailW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regEmailW.Location = New System.Drawing.Point(120, 206)
        Me.regEmailW.Name = "regEmailW"
        Me.regEmailW.Size = New System.Drawing.Size(284, 13)
        Me.regEmailW.TabIndex = 108
        '
        'regHaendlerW
        '
        Me.regHaendlerW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regHaendlerW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.regHaendlerW.Location = New System.Drawing.Point(120, 223)
        Me.regHaendlerW.Name = "regHaendlerW"
        Me.regHaendlerW.Size = New System.Drawing.Size(284, 21)
        Me.regHaendlerW.TabIndex = 109
        '
        'regBemW
        '
        Me.regBemW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regBemW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regBemW.Location = New System.Drawing.Point(120, 248)
        Me.regBemW.Multiline = True
        Me.regBemW.Name = "regBemW"
        Me.regBemW.Size = New System.Drawing.Size(284, 41)
        Me.regBemW.TabIndex = 110
        '
        'regAnCodeW
        '
        Me.regAnCodeW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regAnCodeW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.regAnCodeW.Location = New System.Drawing.Point(120, 312)
        Me.regAnCodeW.Name = "regAnCodeW"
        Me.regAnCodeW.ReadOnly = True
        Me.regAnCodeW.Size = New System.Drawing.Size(284, 13)
        Me.regAnCodeW.TabIndex = 111
        '
        'regCodeW
        '
        Me.regCodeW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regCodeW.Location = New System.Drawing.Point(15, 400)
        Me.regCodeW.Name = "regCodeW"
        Me.regCodeW.Size = New System.Drawing.Size(389, 20)
        Me.regCodeW.TabIndex = 112
        Me.regCodeW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'regAngB
        '
        Me.regAngB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regAngB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.regAngB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.regAngB.Location = New System.Drawing.Point(15, 430)
        Me.regAngB.Name = "regAngB"
        Me.regAngB.Size = New System.Drawing.Size(389, 23)
        Me.regAngB.TabIndex = 113
        '
        'regRegB
        '
        Me.regRegB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regRegB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.regRegB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.regRegB.Location = New System.Drawing.Point(15, 458)
        Me.regRegB.Name = "regRegB"
        Me.regRegB.Size = New System.Drawing.Size(389, 23)
        Me.regRegB.TabIndex = 114
        '
        'regAkaB
        '
        Me.regAkaB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regAkaB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.regAkaB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.regAkaB.Location = New System.Drawing.Point(15, 486)
        Me.regAkaB.Name = "regAkaB"
        Me.regAkaB.Size = New System.Drawing.Size(389, 23)
        Me.regAkaB.TabIndex = 115
        '
        'regLandT
        '
        Me.regLandT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regLandT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regLandT.Location = New System.Drawing.Point(15, 189)
        Me.regLandT.Name = "regLandT"
        Me.regLandT.Size = New System.Drawing.Size(389, 13)
        Me.regLandT.TabIndex = 138
        '
        'regEmailT
        '
        Me.regEmailT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regEmailT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
    End Sub

End Class
