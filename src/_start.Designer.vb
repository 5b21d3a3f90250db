<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _start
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_start))
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.T3 = New System.Windows.Forms.Label()
        Me.T4 = New System.Windows.Forms.Label()
        Me.T1 = New System.Windows.Forms.Label()
        Me.T2 = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'PB1
        '
        Me.PB1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PB1.BackColor = System.Drawing.Color.White
        Me.PB1.Location = New System.Drawing.Point(20, 295)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(311, 16)
        Me.PB1.Step = 1
        Me.PB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB1.TabIndex = 0
        '
        'T3
        '
        Me.T3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.Color.Black
        Me.T3.Location = New System.Drawing.Point(20, 244)
        Me.T3.Name = "T3"
        Me.T3.Padding = New System.Windows.Forms.Padding(5)
        Me.T3.Size = New System.Drawing.Size(311, 42)
        Me.T3.TabIndex = 1
        Me.T3.Text = "T3"
        Me.T3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T4
        '
        Me.T4.BackColor = System.Drawing.Color.Transparent
        Me.T4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.T4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.Location = New System.Drawing.Point(0, 333)
        Me.T4.Margin = New System.Windows.Forms.Padding(2)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(350, 18)
        Me.T4.TabIndex = 5
        Me.T4.Text = "T4"
        Me.T4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T1
        '
        Me.T1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T1.BackColor = System.Drawing.Color.Transparent
        Me.T1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.Color.Black
        Me.T1.Location = New System.Drawing.Point(20, 22)
        Me.T1.Name = "T1"
        Me.T1.Padding = New System.Windows.Forms.Padding(5)
        Me.T1.Size = New System.Drawing.Size(311, 73)
        Me.T1.TabIndex = 65
        Me.T1.Text = "T1"
        Me.T1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T2
        '
        Me.T2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T2.BackColor = System.Drawing.Color.Transparent
        Me.T2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.Color.Black
        Me.T2.Location = New System.Drawing.Point(24, 120)
        Me.T2.Name = "T2"
        Me.T2.Padding = New System.Windows.Forms.Padding(5)
        Me.T2.Size = New System.Drawing.Size(311, 50)
        Me.T2.TabIndex = 66
        Me.T2.Text = "T2"
        Me.T2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        Me.ToolTip.ShowAlways = True
        '
        '_start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.BusManger18.My.Resources.Resources.BS
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(350, 351)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.PB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "_start"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents T3 As System.Windows.Forms.Label
    Friend WithEvents T4 As System.Windows.Forms.Label
    Private WithEvents T1 As System.Windows.Forms.Label
    Private WithEvents T2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
End Class
