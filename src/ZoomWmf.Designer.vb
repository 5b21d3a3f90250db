<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZoomWmf
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZoomWmf))
        Me.Bild = New System.Windows.Forms.PictureBox
        Me.ToolTipZoom = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bild
        '
        Me.Bild.BackColor = System.Drawing.Color.White
        Me.Bild.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bild.Cursor = System.Windows.Forms.Cursors.NoMoveVert
        Me.Bild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bild.Location = New System.Drawing.Point(0, 0)
        Me.Bild.Margin = New System.Windows.Forms.Padding(1)
        Me.Bild.Name = "Bild"
        Me.Bild.Size = New System.Drawing.Size(406, 247)
        Me.Bild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Bild.TabIndex = 1
        Me.Bild.TabStop = False
        '
        'ZoomWmf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(406, 247)
        Me.Controls.Add(Me.Bild)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ZoomWmf"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ZoomSld"
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bild As System.Windows.Forms.PictureBox
    Public WithEvents ToolTipZoom As System.Windows.Forms.ToolTip
End Class
