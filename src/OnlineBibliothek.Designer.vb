<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OnlineBibliothek
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OnlineBibliothek))
        Me.W1 = New System.Windows.Forms.RadioButton()
        Me.W2 = New System.Windows.Forms.RadioButton()
        Me.W3 = New System.Windows.Forms.RadioButton()
        Me.L = New System.Windows.Forms.TreeView()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.inAnzeige = New System.Windows.Forms.CheckBox()
        Me.WT = New System.Windows.Forms.Label()
        Me.W4 = New System.Windows.Forms.RadioButton()
        Me.Bild = New System.Windows.Forms.PictureBox()
        Me.AL = New System.Windows.Forms.Button()
        Me.AW = New System.Windows.Forms.Button()
        Me.ToolTipInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTipWarnung = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuPB = New System.Windows.Forms.ToolStripProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'W1
        '
        Me.W1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W1.Location = New System.Drawing.Point(33, 277)
        Me.W1.Name = "W1"
        Me.W1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W1.Size = New System.Drawing.Size(312, 17)
        Me.W1.TabIndex = 68
        Me.W1.TabStop = True
        Me.W1.Text = "W1"
        Me.W1.UseVisualStyleBackColor = False
        '
        'W2
        '
        Me.W2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W2.Location = New System.Drawing.Point(33, 299)
        Me.W2.Name = "W2"
        Me.W2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W2.Size = New System.Drawing.Size(312, 17)
        Me.W2.TabIndex = 69
        Me.W2.TabStop = True
        Me.W2.Text = "W2"
        Me.W2.UseVisualStyleBackColor = False
        '
        'W3
        '
        Me.W3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W3.Location = New System.Drawing.Point(33, 321)
        Me.W3.Name = "W3"
        Me.W3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W3.Size = New System.Drawing.Size(312, 17)
        Me.W3.TabIndex = 70
        Me.W3.TabStop = True
        Me.W3.Text = "W3"
        Me.W3.UseVisualStyleBackColor = False
        '
        'L
        '
        Me.L.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.CheckBoxes = True
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.Location = New System.Drawing.Point(6, 6)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(168, 327)
        Me.L.TabIndex = 72
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Margin = New System.Windows.Forms.Padding(6)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.inAnzeige)
        Me.SC1.Panel1.Controls.Add(Me.WT)
        Me.SC1.Panel1.Controls.Add(Me.W4)
        Me.SC1.Panel1.Controls.Add(Me.Bild)
        Me.SC1.Panel1.Controls.Add(Me.W3)
        Me.SC1.Panel1.Controls.Add(Me.W1)
        Me.SC1.Panel1.Controls.Add(Me.W2)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.AL)
        Me.SC1.Panel2.Controls.Add(Me.AW)
        Me.SC1.Panel2.Controls.Add(Me.L)
        Me.SC1.Size = New System.Drawing.Size(536, 397)
        Me.SC1.SplitterDistance = 350
        Me.SC1.TabIndex = 73
        '
        'inAnzeige
        '
        Me.inAnzeige.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.inAnzeige.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.inAnzeige.Cursor = System.Windows.Forms.Cursors.Hand
        Me.inAnzeige.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.inAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inAnzeige.Location = New System.Drawing.Point(9, 371)
        Me.inAnzeige.Name = "inAnzeige"
        Me.inAnzeige.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.inAnzeige.Size = New System.Drawing.Size(336, 17)
        Me.inAnzeige.TabIndex = 74
        Me.inAnzeige.TabStop = False
        Me.inAnzeige.Text = "inAnzeige"
        Me.inAnzeige.UseVisualStyleBackColor = False
        '
        'WT
        '
        Me.WT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WT.Location = New System.Drawing.Point(6, 257)
        Me.WT.Name = "WT"
        Me.WT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WT.Size = New System.Drawing.Size(339, 14)
        Me.WT.TabIndex = 73
        Me.WT.Text = "WT"
        '
        'W4
        '
        Me.W4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W4.Location = New System.Drawing.Point(33, 344)
        Me.W4.Name = "W4"
        Me.W4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W4.Size = New System.Drawing.Size(312, 17)
        Me.W4.TabIndex = 72
        Me.W4.TabStop = True
        Me.W4.Text = "W4"
        Me.W4.UseVisualStyleBackColor = False
        '
        'Bild
        '
        Me.Bild.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bild.BackColor = System.Drawing.Color.Black
        Me.Bild.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Bild.Location = New System.Drawing.Point(6, 6)
        Me.Bild.Name = "Bild"
        Me.Bild.Size = New System.Drawing.Size(339, 241)
        Me.Bild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bild.TabIndex = 71
        Me.Bild.TabStop = False
        '
        'AL
        '
        Me.AL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AL.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AL.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.AL.Location = New System.Drawing.Point(6, 368)
        Me.AL.Name = "AL"
        Me.AL.Size = New System.Drawing.Size(168, 23)
        Me.AL.TabIndex = 74
        Me.AL.TabStop = False
        Me.AL.Text = "AL"
        Me.AL.UseVisualStyleBackColor = False
        '
        'AW
        '
        Me.AW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AW.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AW.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.AW.Location = New System.Drawing.Point(6, 342)
        Me.AW.Name = "AW"
        Me.AW.Size = New System.Drawing.Size(168, 23)
        Me.AW.TabIndex = 73
        Me.AW.TabStop = False
        Me.AW.Text = "AW"
        Me.AW.UseVisualStyleBackColor = False
        '
        'ToolTipInfo
        '
        Me.ToolTipInfo.IsBalloon = True
        Me.ToolTipInfo.ShowAlways = True
        Me.ToolTipInfo.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipInfo.ToolTipTitle = "INFO"
        '
        'ToolTipWarnung
        '
        Me.ToolTipWarnung.IsBalloon = True
        Me.ToolTipWarnung.ShowAlways = True
        Me.ToolTipWarnung.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Warning
        Me.ToolTipWarnung.ToolTipTitle = "Warnung"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsOK1, Me.mnuPB})
        Me.mnuTS.Location = New System.Drawing.Point(0, 397)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(536, 25)
        Me.mnuTS.TabIndex = 75
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = Global.BusManger18.My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = Global.BusManger18.My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsOK1
        '
        Me.mnuTsOK1.AutoSize = False
        Me.mnuTsOK1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mnuTsOK1.Image = Global.BusManger18.My.Resources.Resources.mnuTsOK
        Me.mnuTsOK1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuTsOK1.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK1.Margin = New System.Windows.Forms.Padding(10, 2, 2, 2)
        Me.mnuTsOK1.Name = "mnuTsOK1"
        Me.mnuTsOK1.Size = New System.Drawing.Size(320, 21)
        '
        'mnuPB
        '
        Me.mnuPB.AutoSize = False
        Me.mnuPB.Margin = New System.Windows.Forms.Padding(10, 2, 1, 1)
        Me.mnuPB.Name = "mnuPB"
        Me.mnuPB.Size = New System.Drawing.Size(50, 22)
        Me.mnuPB.Step = 1
        Me.mnuPB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.mnuPB.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 396)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(536, 1)
        Me.Panel1.TabIndex = 76
        '
        'OnlineBibliothek
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 422)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OnlineBibliothek"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OnlineBibliothek"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents W1 As System.Windows.Forms.RadioButton
    Friend WithEvents W2 As System.Windows.Forms.RadioButton
    Friend WithEvents W3 As System.Windows.Forms.RadioButton
    Friend WithEvents Bild As System.Windows.Forms.PictureBox
    Friend WithEvents L As System.Windows.Forms.TreeView
    Friend WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents AL As System.Windows.Forms.Button
    Friend WithEvents AW As System.Windows.Forms.Button
    Friend WithEvents W4 As System.Windows.Forms.RadioButton
    Friend WithEvents WT As System.Windows.Forms.Label
    Friend WithEvents inAnzeige As System.Windows.Forms.CheckBox
    Public WithEvents ToolTipInfo As System.Windows.Forms.ToolTip
    Public WithEvents ToolTipWarnung As System.Windows.Forms.ToolTip
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsOK1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuPB As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
