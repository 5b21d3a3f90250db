Partial Class BuS
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentDiaUndListen()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'PB25
        '
        Me.PB25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB25.Location = New System.Drawing.Point(1, 208)
        Me.PB25.Margin = New System.Windows.Forms.Padding(1)
        Me.PB25.Name = "PB25"
        Me.PB25.Size = New System.Drawing.Size(23, 67)
        Me.PB25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB25.TabIndex = 24
        Me.PB25.TabStop = False
        '
        'PB24
        '
        Me.PB24.BackColor = System.Drawing.Color.Transparent
        Me.PB24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB24.Location = New System.Drawing.Point(176, 139)
        Me.PB24.Margin = New System.Windows.Forms.Padding(1)
        Me.PB24.Name = "PB24"
        Me.PB24.Size = New System.Drawing.Size(25, 67)
        Me.PB24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB24.TabIndex = 23
        Me.PB24.TabStop = False
        '
        'PB23
        '
        Me.PB23.BackColor = System.Drawing.Color.Transparent
        Me.PB23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB23.Location = New System.Drawing.Point(151, 139)
        Me.PB23.Margin = New System.Windows.Forms.Padding(1)
        Me.PB23.Name = "PB23"
        Me.PB23.Size = New System.Drawing.Size(23, 67)
        Me.PB23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB23.TabIndex = 22
        Me.PB23.TabStop = False
        '
        'PB22
        '
        Me.PB22.BackColor = System.Drawing.Color.Transparent
        Me.PB22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB22.Location = New System.Drawing.Point(126, 139)
        Me.PB22.Margin = New System.Windows.Forms.Padding(1)
        Me.PB22.Name = "PB22"
        Me.PB22.Size = New System.Drawing.Size(23, 67)
        Me.PB22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB22.TabIndex = 21
        Me.PB22.TabStop = False
        '
        'PB21
        '
        Me.PB21.BackColor = System.Drawing.Color.Transparent
        Me.PB21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB21.Location = New System.Drawing.Point(101, 139)
        Me.PB21.Margin = New System.Windows.Forms.Padding(1)
        Me.PB21.Name = "PB21"
        Me.PB21.Size = New System.Drawing.Size(23, 67)
        Me.PB21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB21.TabIndex = 20
        Me.PB21.TabStop = False
        '
        'PB20
        '
        Me.PB20.BackColor = System.Drawing.Color.Transparent
        Me.PB20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB20.Location = New System.Drawing.Point(76, 139)
        Me.PB20.Margin = New System.Windows.Forms.Padding(1)
        Me.PB20.Name = "PB20"
        Me.PB20.Size = New System.Drawing.Size(23, 67)
        Me.PB20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB20.TabIndex = 19
        Me.PB20.TabStop = False
        '
        'PB19
        '
        Me.PB19.BackColor = System.Drawing.Color.Transparent
        Me.PB19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB19.Location = New System.Drawing.Point(51, 139)
        Me.PB19.Margin = New System.Windows.Forms.Padding(1)
        Me.PB19.Name = "PB19"
        Me.PB19.Size = New System.Drawing.Size(23, 67)
        Me.PB19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB19.TabIndex = 18
        Me.PB19.TabStop = False
        '
        'PB18
        '
        Me.PB18.BackColor = System.Drawing.Color.Transparent
        Me.PB18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB18.Location = New System.Drawing.Point(26, 139)
        Me.PB18.Margin = New System.Windows.Forms.Padding(1)
        Me.PB18.Name = "PB18"
        Me.PB18.Size = New System.Drawing.Size(23, 67)
        Me.PB18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB18.TabIndex = 17
        Me.PB18.TabStop = False
        '
        'PB17
        '
        Me.PB17.BackColor = System.Drawing.Color.Transparent
        Me.PB17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB17.Location = New System.Drawing.Point(1, 139)
        Me.PB17.Margin = New System.Windows.Forms.Padding(1)
        Me.PB17.Name = "PB17"
        Me.PB17.Size = New System.Drawing.Size(23, 67)
        Me.PB17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB17.TabIndex = 16
        Me.PB17.TabStop = False
        '
        'PB16
        '
        Me.PB16.BackColor = System.Drawing.Color.Transparent
        Me.PB16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB16.Location = New System.Drawing.Point(176, 70)
        Me.PB16.Margin = New System.Windows.Forms.Padding(1)
        Me.PB16.Name = "PB16"
        Me.PB16.Size = New System.Drawing.Size(25, 67)
        Me.PB16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB16.TabIndex = 15
        Me.PB16.TabStop = False
        '
        'PB15
        '
        Me.PB15.BackColor = System.Drawing.Color.Transparent
        Me.PB15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB15.Location = New System.Drawing.Point(151, 70)
        Me.PB15.Margin = New System.Windows.Forms.Padding(1)
        Me.PB15.Name = "PB15"
        Me.PB15.Size = New System.Drawing.Size(23, 67)
        Me.PB15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB15.TabIndex = 14
        Me.PB15.TabStop = False
        '
        'PB14
        '
        Me.PB14.BackColor = System.Drawing.Color.Transparent
        Me.PB14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB14.Location = New System.Drawing.Point(126, 70)
        Me.PB14.Margin = New System.Windows.Forms.Padding(1)
        Me.PB14.Name = "PB14"
        Me.PB14.Size = New System.Drawing.Size(23, 67)
        Me.PB14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB14.TabIndex = 13
        Me.PB14.TabStop = False
        '
        'PB13
        '
        Me.PB13.BackColor = System.Drawing.Color.Transparent
        Me.PB13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB13.Location = New System.Drawing.Point(101, 70)
        Me.PB13.Margin = New System.Windows.Forms.Padding(1)
        Me.PB13.Name = "PB13"
        Me.PB13.Size = New System.Drawing.Size(23, 67)
        Me.PB13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB13.TabIndex = 12
        Me.PB13.TabStop = False
        '
        'PB12
        '
        Me.PB12.BackColor = System.Drawing.Color.Transparent
        Me.PB12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB12.Location = New System.Drawing.Point(76, 70)
        Me.PB12.Margin = New System.Windows.Forms.Padding(1)
        Me.PB12.Name = "PB12"
        Me.PB12.Size = New System.Drawing.Size(23, 67)
        Me.PB12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB12.TabIndex = 11
        Me.PB12.TabStop = False
        '
        'PB11
        '
        Me.PB11.BackColor = System.Drawing.Color.Transparent
        Me.PB11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB11.Location = New System.Drawing.Point(51, 70)
        Me.PB11.Margin = New System.Windows.Forms.Padding(1)
        Me.PB11.Name = "PB11"
        Me.PB11.Size = New System.Drawing.Size(23, 67)
        Me.PB11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB11.TabIndex = 10
        Me.PB11.TabStop = False
        '
        'PB10
        '
        Me.PB10.BackColor = System.Drawing.Color.Transparent
        Me.PB10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB10.Location = New System.Drawing.Point(26, 70)
        Me.PB10.Margin = New System.Windows.Forms.Padding(1)
        Me.PB10.Name = "PB10"
        Me.PB10.Size = New System.Drawing.Size(23, 67)
        Me.PB10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB10.TabIndex = 9
        Me.PB10.TabStop = False
        '
        'PB9
        '
        Me.PB9.BackColor = System.Drawing.Color.Transparent
        Me.PB9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB9.Location = New System.Drawing.Point(1, 70)
        Me.PB9.Margin = New System.Windows.Forms.Padding(1)
        Me.PB9.Name = "PB9"
        Me.PB9.Size = New System.Drawing.Size(23, 67)
        Me.PB9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB9.TabIndex = 8
        Me.PB9.TabStop = False
        '
        'PB8
        '
        Me.PB8.BackColor = System.Drawing.Color.Transparent
        Me.PB8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB8.Location = New System.Drawing.Point(176, 1)
        Me.PB8.Margin = New System.Windows.Forms.Padding(1)
        Me.PB8.Name = "PB8"
        Me.PB8.Size = New System.Drawing.Size(25, 67)
        Me.PB8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB8.TabIndex = 7
        Me.PB8.TabStop = False
        '
        'PB7
        '
        Me.PB7.BackColor = System.Drawing.Color.Transparent
        Me.PB7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB7.Location = New System.Drawing.Point(151, 1)
        Me.PB7.Margin = New System.Windows.Forms.Padding(1)
        Me.PB7.Name = "PB7"
        Me.PB7.Size = New System.Drawing.Size(23, 67)
        Me.PB7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB7.TabIndex = 6
        Me.PB7.TabStop = False
        '
        'PB6
        '
        Me.PB6.BackColor = System.Drawing.Color.Transparent
        Me.PB6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB6.Location = New System.Drawing.Point(126, 1)
        Me.PB6.Margin = New System.Windows.Forms.Padding(1)
        Me.PB6.Name = "PB6"
        Me.PB6.Size = New System.Drawing.Size(23, 67)
        Me.PB6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB6.TabIndex = 5
        Me.PB6.TabStop = False
        '
        'PB5
        '
        Me.PB5.BackColor = System.Drawing.Color.Transparent
        Me.PB5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB5.Location = New System.Drawing.Point(101, 1)
        Me.PB5.Margin = New System.Windows.Forms.Padding(1)
        Me.PB5.Name = "PB5"
        Me.PB5.Size = New System.Drawing.Size(23, 67)
        Me.PB5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB5.TabIndex = 4
        Me.PB5.TabStop = False
        '
        'PB4
        '
        Me.PB4.BackColor = System.Drawing.Color.Transparent
        Me.PB4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB4.Location = New System.Drawing.Point(76, 1)
        Me.PB4.Margin = New System.Windows.Forms.Padding(1)
        Me.PB4.Name = "PB4"
        Me.PB4.Size = New System.Drawing.Size(23, 67)
        Me.PB4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB4.TabIndex = 3
        Me.PB4.TabStop = False
        '
        'PB3
        '
        Me.PB3.BackColor = System.Drawing.Color.Transparent
        Me.PB3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB3.Location = New System.Drawing.Point(51, 1)
        Me.PB3.Margin = New System.Windows.Forms.Padding(1)
        Me.PB3.Name = "PB3"
        Me.PB3.Size = New System.Drawing.Size(23, 67)
        Me.PB3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB3.TabIndex = 2
        Me.PB3.TabStop = False
        '
        'PB2
        '
        Me.PB2.BackColor = System.Drawing.Color.Transparent
        Me.PB2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB2.Location = New System.Drawing.Point(26, 1)
        Me.PB2.Margin = New System.Windows.Forms.Padding(1)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(23, 67)
        Me.PB2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB2.TabIndex = 1
        Me.PB2.TabStop = False
        '
        'PB1
        '
        Me.PB1.BackColor = System.Drawing.Color.Transparent
        Me.PB1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB1.Location = New System.Drawing.Point(1, 1)
        Me.PB1.Margin = New System.Windows.Forms.Padding(1)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(23, 67)
        Me.PB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB1.TabIndex = 0
        Me.PB1.TabStop = False
        '
        'mDIA
        '
        Me.mDIA.AutoSize = False
        Me.mDIA.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mDIA.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mDIA.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mDIA.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mDIA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mDIA_Einfügen, Me.mDIA_Erstellen, Me.mDIA_Öffnen, Me.mDIA_Löschen, Me.mDIA_Zoom, Me.mDIA_Hilfe, Me.mDIA_VerschiebenEin, Me.mDIA_TooltipsEin})
        Me.mDIA.Location = New System.Drawing.Point(0, 554)
        Me.mDIA.Name = "mDIA"
        Me.mDIA.Size = New System.Drawing.Size(202, 25)
        Me.mDIA.TabIndex = 152
        '
        'mDIA_Einfügen
        '
        Me.mDIA_Einfügen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Einfügen.Image = My.Resources.Resources.mnuCM_einfügen
        Me.mDIA_Einfügen.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Einfügen.Margin = New System.Windows.Forms.Padding(2)
        Me.mDIA_Einfügen.Name = "mDIA_Einfügen"
        Me.mDIA_Einfügen.Padding = New System.Windows.Forms.Padding(2)
        Me.mDIA_Einfügen.Size = New System.Drawing.Size(24, 21)
        '
        'mDIA_Erstellen
        '
        Me.mDIA_Erstellen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Erstellen.Image = My.Resources.Resources.mnuCM_erstellen
        Me.mDIA_Erstellen.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Erstellen.Margin = New System.Windows.Forms.Padding(2)
        Me.mDIA_Erstellen.Name = "mDIA_Erstellen"
        Me.mDIA_Erstellen.Padding = New System.Windows.Forms.Padding(2)
        Me.mDIA_Erstellen.Size = New System.Drawing.Size(24, 21)
        '
        'mDIA_Öffnen
        '
        Me.mDIA_Öffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Öffnen.Image = My.Resources.Resources.mnuCM_Öffnen
        Me.mDIA_Öffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Öffnen.Margin = New System.Windows.Forms.Padding(2)
        Me.mDIA_Öffnen.Name = "mDIA_Öffnen"
        Me.mDIA_Öffnen.Padding = New System.Windows.Forms.Padding(2)
        Me.mDIA_Öffnen.Size = New System.Drawing.Size(24, 21)
        '
        'mDIA_Löschen
        '
        Me.mDIA_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Löschen.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mDIA_Löschen.Image = My.Resources.Resources.mnuCM_löschen
        Me.mDIA_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Löschen.Margin = New System.Windows.Forms.Padding(20, 2, 2, 2)
        Me.mDIA_Löschen.Name = "mDIA_Löschen"
        Me.mDIA_Löschen.Padding = New System.Windows.Forms.Padding(2)
        Me.mDIA_Löschen.Size = New System.Drawing.Size(24, 21)
        Me.mDIA_Löschen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mDIA_Zoom
        '
        Me.mDIA_Zoom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Zoom.Image = My.Resources.Resources.mnuCM_Zoom
        Me.mDIA_Zoom.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Zoom.Margin = New System.Windows.Forms.Padding(2)
        Me.mDIA_Zoom.Name = "mDIA_Zoom"
        Me.mDIA_Zoom.Padding = New System.Windows.Forms.Padding(2)
        Me.mDIA_Zoom.Size = New System.Drawing.Size(24, 21)
        '
        'mDIA_Hilfe
        '
        Me.mDIA_Hilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mDIA_Hilfe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_Hilfe.Image = My.Resources.Resources.mnuTsHil
        Me.mDIA_Hilfe.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_Hilfe.Margin = New System.Windows.Forms.Padding(2)
        Me.mDIA_Hilfe.Name = "mDIA_Hilfe"
        Me.mDIA_Hilfe.Padding = New System.Windows.Forms.Padding(2)
        Me.mDIA_Hilfe.Size = New System.Drawing.Size(24, 24)
        Me.mDIA_Hilfe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mDIA_VerschiebenEin
        '
        Me.mDIA_VerschiebenEin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mDIA_VerschiebenEin.CheckOnClick = True
        Me.mDIA_VerschiebenEin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_VerschiebenEin.Image = My.Resources.Resources.mnu_Verschieben
        Me.mDIA_VerschiebenEin.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_VerschiebenEin.Margin = New System.Windows.Forms.Padding(2)
        Me.mDIA_VerschiebenEin.Name = "mDIA_VerschiebenEin"
        Me.mDIA_VerschiebenEin.Padding = New System.Windows.Forms.Padding(2)
        Me.mDIA_VerschiebenEin.Size = New System.Drawing.Size(24, 24)
        Me.mDIA_VerschiebenEin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mDIA_TooltipsEin
        '
        Me.mDIA_TooltipsEin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mDIA_TooltipsEin.CheckOnClick = True
        Me.mDIA_TooltipsEin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mDIA_TooltipsEin.Image = My.Resources.Resources.mnu_Tooltipl
        Me.mDIA_TooltipsEin.ImageTransparentColor = System.Drawing.Color.White
        Me.mDIA_TooltipsEin.Margin = New System.Windows.Forms.Padding(2)
        Me.mDIA_TooltipsEin.Name = "mDIA_TooltipsEin"
        Me.mDIA_TooltipsEin.Padding = New System.Windows.Forms.Padding(2)
        Me.mDIA_TooltipsEin.Size = New System.Drawing.Size(24, 24)
        Me.mDIA_TooltipsEin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpTabHilfe
        '
        Me.OpTabHilfe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpTabHilfe.BackColor = System.Drawing.Color.White
        Me.OpTabHilfe.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.OpTabHilfe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OpTabHilfe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpTabHilfe.FlatAppearance.BorderSize = 0
        Me.OpTabHilfe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpTabHilfe.Location = New System.Drawing.Point(407, 7)
        Me.OpTabHilfe.Margin = New System.Windows.Forms.Padding(0)
        Me.OpTabHilfe.Name = "OpTabHilfe"
        Me.OpTabHilfe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpTabHilfe.Size = New System.Drawing.Size(18, 18)
        Me.OpTabHilfe.TabIndex = 49
        Me.OpTabHilfe.TabStop = False
        Me.OpTabHilfe.UseVisualStyleBackColor = False
        '
        'tabOp
        '
        Me.tabOp.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.tabOp.Controls.Add(Me.tabOp_Listen)
        Me.tabOp.Controls.Add(Me.tabOp_Text)
        Me.tabOp.Controls.Add(Me.tabOp_Info)
        Me.tabOp.Controls.Add(Me.tabOp_Programm)
        Me.tabOp.Controls.Add(Me.tabOp_Demo)
        Me.tabOp.Controls.Add(Me.tabOp_CAD)
        Me.tabOp.Controls.Add(Me.tabOp_Update)
        Me.tabOp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tabOp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOp.HotTrack = True
        Me.tabOp.Location = New System.Drawing.Point(0, 0)
        Me.tabOp.Margin = New System.Windows.Forms.Padding(0)
        Me.tabOp.Multiline = True
        Me.tabOp.Name = "tabOp"
        Me.tabOp.Padding = New System.Drawing.Point(0, 0)
        Me.tabOp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabOp.SelectedIndex = 0
        Me.tabOp.Size = New System.Drawing.Size(433, 579)
        Me.tabOp.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tabOp.TabIndex = 50
        '
        'tabOp_Listen
        '
        Me.tabOp_Listen.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabOp_Listen.Controls.Add(Me.SC2)
        Me.tabOp_Listen.Controls.Add(Me.LG)
        Me.tabOp_Listen.Location = New System.Drawing.Point(4, 4)
        Me.tabOp_Listen.Margin = New System.Windows.Forms.Padding(0)
        Me.tabOp_Listen.Name = "tabOp_Listen"
        Me.tabOp_Listen.Padding = New System.Windows.Forms.Padding(18)
        Me.tabOp_Listen.Size = New System.Drawing.Size(425, 535)
        Me.tabOp_Listen.TabIndex = 1
        Me.tabOp_Listen.Text = "tabOp_Listen"
        '
        'SC2
        '
        Me.SC2.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.SC2.Cursor = System.Windows.Forms.Cursors.Default
        Me.SC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC2.Location = New System.Drawing.Point(18, 18)
        Me.SC2.Margin = New System.Windows.Forms.Padding(0)
        Me.SC2.Name = "SC2"
        Me.SC2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SC2.Panel1
        '
        Me.SC2.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC2.Panel1.Controls.Add(Me.SVL)
        Me.SC2.Panel1.Controls.Add(Me.mSVL)
        Me.SC2.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 18)
        Me.SC2.Panel1MinSize = 100
        '
        'SC2.Panel2
        '
        Me.SC2.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC2.Panel2.Controls.Add(Me.SNL_Eingabe)
        Me.SC2.Panel2.Controls.Add(Me.SNL)
        Me.SC2.Panel2.Controls.Add(Me.mSNL)
        Me.SC2.Panel2.Padding = New System.Windows.Forms.Padding(0, 18, 0, 0)
        Me.SC2.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SC2.Size = New System.Drawing.Size(389, 461)
        Me.SC2.SplitterDistance = 223
        Me.SC2.TabIndex = 11
        Me.SC2.TabStop = False
        '
        'SVL
        '
        Me.SVL.AllowUserToAddRows = False
        Me.SVL.AllowUserToDeleteRows = False
        Me.SVL.AllowUserToResizeColumns = False
        Me.SVL.AllowUserToResizeRows = False
        Me.SVL.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.SVL.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.SVL.BackgroundColor = System.Drawing.Color.White
        Me.SVL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SVL.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.SVL.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SVL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.SVL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SVL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SVL_Bezeichnung, Me.SVL_Pfad, Me.SVL_SNgewählt})
        Me.SVL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SVL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SVL.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.SVL.GridColor = System.Drawing.Color.WhiteSmoke
        Me.SVL.Location = New System.Drawing.Point(0, 0)
        Me.SVL.Margin = New System.Windows.Forms.Padding(0)
        Me.SVL.MultiSelect = False
        Me.SVL.Name = "SVL"
        Me.SVL.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.SVL.RowHeadersVisible = False
        Me.SVL.RowHeadersWidth = 25
        Me.SVL.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SVL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SVL.ShowCellErrors = False
        Me.SVL.ShowEditingIcon = False
        Me.SVL.ShowRowErrors = False
        Me.SVL.Size = New System.Drawing.Size(389, 180)
        Me.SVL.TabIndex = 7
        Me.SVL.TabStop = False
        '
        'SVL_Bezeichnung
        '
        Me.SVL_Bezeichnung.Frozen = True
        Me.SVL_Bezeichnung.HeaderText = "SVL_Bezeichnung"
        Me.SVL_Bezeichnung.Name = "SVL_Bezeichnung"
        Me.SVL_Bezeichnung.Width = 135
        '
        'SVL_Pfad
        '
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.SVL_Pfad.DefaultCellStyle = DataGridViewCellStyle2
        Me.SVL_Pfad.HeaderText = "SVL_Pfad"
        Me.SVL_Pfad.Name = "SVL_Pfad"
        Me.SVL_Pfad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SVL_Pfad.Width = 69
        '
        'SVL_SNgewählt
        '
        Me.SVL_SNgewählt.HeaderText = "SVL_SNgewählt"
        Me.SVL_SNgewählt.Name = "SVL_SNgewählt"
        Me.SVL_SNgewählt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SVL_SNgewählt.Visible = False
        Me.SVL_SNgewählt.Width = 104
        '
        'mSVL
        '
        Me.mSVL.AutoSize = False
        Me.mSVL.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mSVL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mSVL.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mSVL.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mSVL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mSVL_BibLad, Me.mSVL_Hinzu, Me.mSVL_Löschen, Me.mSVL_Standard, Me.mSVL_Aktuell, Me.mSVL_PfadZeigen, Me.mSVL_Hilfe, Me.mSVL_Öffnen})
        Me.mSVL.Location = New System.Drawing.Point(0, 180)
        Me.mSVL.Name = "mSVL"
        Me.mSVL.Size = New System.Drawing.Size(389, 25)
        Me.mSVL.TabIndex = 150
        '
        'mSVL_BibLad
        '
        Me.mSVL_BibLad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_BibLad.Image = My.Resources.Resources.mnuTsOnlBib
        Me.mSVL_BibLad.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_BibLad.Margin = New System.Windows.Forms.Padding(2)
        Me.mSVL_BibLad.Name = "mSVL_BibLad"
        Me.mSVL_BibLad.Padding = New System.Windows.Forms.Padding(2)
        Me.mSVL_BibLad.Size = New System.Drawing.Size(24, 21)
        '
        'mSVL_Hinzu
        '
        Me.mSVL_Hinzu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Hinzu.Image = My.Resources.Resources.mnuCM_hinzu
        Me.mSVL_Hinzu.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Hinzu.Margin = New System.Windows.Forms.Padding(2)
        Me.mSVL_Hinzu.Name = "mSVL_Hinzu"
        Me.mSVL_Hinzu.Padding = New System.Windows.Forms.Padding(2)
        Me.mSVL_Hinzu.Size = New System.Drawing.Size(24, 21)
        '
        'mSVL_Löschen
        '
        Me.mSVL_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Löschen.Image = My.Resources.Resources.mnuCM_löschen
        Me.mSVL_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Löschen.Margin = New System.Windows.Forms.Padding(2)
        Me.mSVL_Löschen.Name = "mSVL_Löschen"
        Me.mSVL_Löschen.Padding = New System.Windows.Forms.Padding(2)
        Me.mSVL_Löschen.Size = New System.Drawing.Size(24, 21)
        '
        'mSVL_Standard
        '
        Me.mSVL_Standard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Standard.Image = My.Resources.Resources.mnu_Standard
        Me.mSVL_Standard.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Standard.Margin = New System.Windows.Forms.Padding(20, 2, 2, 2)
        Me.mSVL_Standard.Name = "mSVL_Standard"
        Me.mSVL_Standard.Padding = New System.Windows.Forms.Padding(2)
        Me.mSVL_Standard.Size = New System.Drawing.Size(24, 21)
        '
        'mSVL_Aktuell
        '
        Me.mSVL_Aktuell.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Aktuell.Image = My.Resources.Resources.mnu_Aktuell
        Me.mSVL_Aktuell.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Aktuell.Margin = New System.Windows.Forms.Padding(2)
        Me.mSVL_Aktuell.Name = "mSVL_Aktuell"
        Me.mSVL_Aktuell.Padding = New System.Windows.Forms.Padding(2)
        Me.mSVL_Aktuell.Size = New System.Drawing.Size(24, 21)
        '
        'mSVL_PfadZeigen
        '
        Me.mSVL_PfadZeigen.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mSVL_PfadZeigen.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mSVL_PfadZeigen.Image = My.Resources.Resources.mnuTsListe
        Me.mSVL_PfadZeigen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mSVL_PfadZeigen.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_PfadZeigen.Margin = New System.Windows.Forms.Padding(15, 2, 2, 2)
        Me.mSVL_PfadZeigen.Name = "mSVL_PfadZeigen"
        Me.mSVL_PfadZeigen.Padding = New System.Windows.Forms.Padding(2)
        Me.mSVL_PfadZeigen.Size = New System.Drawing.Size(24, 21)
        Me.mSVL_PfadZeigen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mSVL_Hilfe
        '
        Me.mSVL_Hilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mSVL_Hilfe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Hilfe.Image = My.Resources.Resources.mnuTsHil
        Me.mSVL_Hilfe.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Hilfe.Margin = New System.Windows.Forms.Padding(2)
        Me.mSVL_Hilfe.Name = "mSVL_Hilfe"
        Me.mSVL_Hilfe.Padding = New System.Windows.Forms.Padding(2)
        Me.mSVL_Hilfe.Size = New System.Drawing.Size(24, 21)
        '
        'mSVL_Öffnen
        '
        Me.mSVL_Öffnen.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mSVL_Öffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mSVL_Öffnen.Image = My.Resources.Resources.mnuCM_Öffnen
        Me.mSVL_Öffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.mSVL_Öffnen.Margin = New System.Windows.Forms.Padding(2)
        Me.mSVL_Öffnen.Name = "mSVL_Öffnen"
        Me.mSVL_Öffnen.Padding = New System.Windows.Forms.Padding(2)
        Me.mSVL_Öffnen.Size = New System.Drawing.Size(24, 21)
        '
        'SNL_Eingabe
        '
        Me.SNL_Eingabe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SNL_Eingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SNL_Eingabe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SNL_Eingabe.Controls.Add(Me.SP8)
        Me.SNL_Eingabe.Controls.Add(Me.SP6)
        Me.SNL_Eingabe.Controls.Add(Me.SP6_T)
        Me.SNL_Eingabe.Controls.Add(Me.SP5)
        Me.SNL_Eingabe.Controls.Add(Me.SP9_2)
        Me.SNL_Eingabe.Controls.Add(Me.SP9_0)
        Me.SNL_Eingabe.Controls.Add(Me.SP9_1)
        Me.SNL_Eingabe.Controls.Add(Me.SP4)
        Me.SNL_Eingabe.Controls.Add(Me.SP3)
        Me.SNL_Eingabe.Controls.Add(Me.SP2)
        Me.SNL_Eingabe.Controls.Add(Me.SP7)
        Me.SNL_Eingabe.Controls.Add(Me.SP9_3)
        Me.SNL_Eingabe.Controls.Add(Me.SP5_T)
        Me.SNL_Eingabe.Controls.Add(Me.SP8_T)
        Me.SNL_Eingabe.Location = New System.Drawing.Point(143, 4)
        Me.SNL_Eingabe.Margin = New System.Windows.Forms.Padding(0)
        Me.SNL_Eingabe.Name = "SNL_Eingabe"
        Me.SNL_Eingabe.Size = New System.Drawing.Size(246, 206)
        Me.SNL_Eingabe.TabIndex = 6
        '
        'SP8
        '
        Me.SP8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SP8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP8.Location = New System.Drawing.Point(187, 113)
        Me.SP8.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.SP8.Name = "SP8"
        Me.SP8.Size = New System.Drawing.Size(51, 16)
        Me.SP8.TabIndex = 13
        Me.SP8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SP6
        '
        Me.SP6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SP6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP6.Location = New System.Drawing.Point(187, 95)
        Me.SP6.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.SP6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SP6.Name = "SP6"
        Me.SP6.Size = New System.Drawing.Size(51, 16)
        Me.SP6.TabIndex = 12
        Me.SP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SP6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SP6_T
        '
        Me.SP6_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP6_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP6_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP6_T.Location = New System.Drawing.Point(26, 95)
        Me.SP6_T.Name = "SP6_T"
        Me.SP6_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP6_T.Size = New System.Drawing.Size(212, 16)
        Me.SP6_T.TabIndex = 10
        Me.SP6_T.Text = "SP6_T"
        Me.SP6_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SP5
        '
        Me.SP5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SP5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP5.Location = New System.Drawing.Point(187, 77)
        Me.SP5.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.SP5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SP5.Name = "SP5"
        Me.SP5.Size = New System.Drawing.Size(51, 16)
        Me.SP5.TabIndex = 0
        Me.SP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SP5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SP9_2
        '
        Me.SP9_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP9_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP9_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP9_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SP9_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP9_2.Location = New System.Drawing.Point(5, 41)
        Me.SP9_2.Name = "SP9_2"
        Me.SP9_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP9_2.Size = New System.Drawing.Size(233, 16)
        Me.SP9_2.TabIndex = 8
        Me.SP9_2.TabStop = True
        Me.SP9_2.Text = "SP9_2"
        Me.SP9_2.UseVisualStyleBackColor = False
        '
        'SP9_0
        '
        Me.SP9_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP9_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP9_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP9_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SP9_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP9_0.Location = New System.Drawing.Point(5, 5)
        Me.SP9_0.Name = "SP9_0"
        Me.SP9_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP9_0.Size = New System.Drawing.Size(233, 16)
        Me.SP9_0.TabIndex = 6
        Me.SP9_0.TabStop = True
        Me.SP9_0.Text = "SP9_0"
        Me.SP9_0.UseVisualStyleBackColor = False
        '
        'SP9_1
        '
        Me.SP9_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP9_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP9_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP9_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SP9_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP9_1.Location = New System.Drawing.Point(5, 23)
        Me.SP9_1.Name = "SP9_1"
        Me.SP9_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP9_1.Size = New System.Drawing.Size(233, 16)
        Me.SP9_1.TabIndex = 7
        Me.SP9_1.TabStop = True
        Me.SP9_1.Text = "SP9_1"
        Me.SP9_1.UseVisualStyleBackColor = False
        '
        'SP4
        '
        Me.SP4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SP4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP4.Location = New System.Drawing.Point(26, 185)
        Me.SP4.Name = "SP4"
        Me.SP4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP4.Size = New System.Drawing.Size(212, 16)
        Me.SP4.TabIndex = 5
        Me.SP4.Text = "SP4"
        Me.SP4.UseVisualStyleBackColor = False
        '
        'SP3
        '
        Me.SP3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP3.Location = New System.Drawing.Point(26, 167)
        Me.SP3.Name = "SP3"
        Me.SP3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP3.Size = New System.Drawing.Size(212, 16)
        Me.SP3.TabIndex = 4
        Me.SP3.Text = "SP3"
        Me.SP3.UseVisualStyleBackColor = False
        '
        'SP2
        '
        Me.SP2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP2.Location = New System.Drawing.Point(26, 149)
        Me.SP2.Name = "SP2"
        Me.SP2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP2.Size = New System.Drawing.Size(212, 16)
        Me.SP2.TabIndex = 3
        Me.SP2.Text = "SP2"
        Me.SP2.UseVisualStyleBackColor = False
        '
        'SP7
        '
        Me.SP7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SP7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP7.Location = New System.Drawing.Point(26, 131)
        Me.SP7.Name = "SP7"
        Me.SP7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP7.Size = New System.Drawing.Size(212, 16)
        Me.SP7.TabIndex = 1
        Me.SP7.Text = "SP7"
        Me.SP7.UseVisualStyleBackColor = False
        '
        'SP9_3
        '
        Me.SP9_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP9_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP9_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP9_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SP9_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SP9_3.Location = New System.Drawing.Point(5, 59)
        Me.SP9_3.Name = "SP9_3"
    End Sub

End Class
