<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hilfe
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hilfe))
        Me.Version = New System.Windows.Forms.ToolStripLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.WebBrowser = New System.Windows.Forms.WebBrowser
        Me.mnuTS = New System.Windows.Forms.ToolStrip
        Me.mnuHome = New System.Windows.Forms.ToolStripButton
        Me.mnuZurück = New System.Windows.Forms.ToolStripButton
        Me.mnuVor = New System.Windows.Forms.ToolStripButton
        Me.mnuDrucken = New System.Windows.Forms.ToolStripButton
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'Version
        '
        Me.Version.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Version.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Version.Enabled = False
        Me.Version.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(55, 22)
        Me.Version.Text = "Version"
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'WebBrowser
        '
        Me.WebBrowser.AllowWebBrowserDrop = False
        Me.WebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Size = New System.Drawing.Size(589, 390)
        Me.WebBrowser.TabIndex = 0
        Me.WebBrowser.TabStop = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHome, Me.mnuZurück, Me.mnuVor, Me.mnuDrucken})
        Me.mnuTS.Location = New System.Drawing.Point(0, 390)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(589, 25)
        Me.mnuTS.TabIndex = 78
        '
        'mnuHome
        '
        Me.mnuHome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuHome.Image = My.Resources.Resources.Hilfe_Home
        Me.mnuHome.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuHome.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuHome.Name = "mnuHome"
        Me.mnuHome.Size = New System.Drawing.Size(23, 21)
        Me.mnuHome.Text = "mnuHome"
        '
        'mnuZurück
        '
        Me.mnuZurück.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZurück.Image = My.Resources.Resources.Hilfe_zurück
        Me.mnuZurück.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuZurück.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuZurück.Name = "mnuZurück"
        Me.mnuZurück.Size = New System.Drawing.Size(23, 21)
        Me.mnuZurück.Text = "mnuZurück"
        '
        'mnuVor
        '
        Me.mnuVor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuVor.Image = My.Resources.Resources.Hilfe_Vor
        Me.mnuVor.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuVor.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuVor.Name = "mnuVor"
        Me.mnuVor.Size = New System.Drawing.Size(23, 21)
        Me.mnuVor.Text = "mnuVor"
        '
        'mnuDrucken
        '
        Me.mnuDrucken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuDrucken.Image = CType(resources.GetObject("mnuDrucken.Image"), System.Drawing.Image)
        Me.mnuDrucken.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuDrucken.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuDrucken.Name = "mnuDrucken"
        Me.mnuDrucken.Size = New System.Drawing.Size(23, 21)
        Me.mnuDrucken.Text = "mnuDrucken"
        '
        'Hilfe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 415)
        Me.Controls.Add(Me.WebBrowser)
        Me.Controls.Add(Me.mnuTS)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Hilfe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Hilfe"
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Version As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Public WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuHome As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZurück As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuVor As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDrucken As System.Windows.Forms.ToolStripButton
End Class
