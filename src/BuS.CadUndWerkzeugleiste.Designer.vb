Partial Class BuS
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentCadUndWerkzeugleiste()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BuS))
        '
        'regEmailT
        '
        Me.regEmailT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regEmailT.Location = New System.Drawing.Point(15, 206)
        Me.regEmailT.Name = "regEmailT"
        Me.regEmailT.Size = New System.Drawing.Size(389, 13)
        Me.regEmailT.TabIndex = 139
        Me.regEmailT.Text = "regEmailT"
        '
        'regOrtT
        '
        Me.regOrtT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regOrtT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regOrtT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regOrtT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regOrtT.Location = New System.Drawing.Point(15, 172)
        Me.regOrtT.Name = "regOrtT"
        Me.regOrtT.Size = New System.Drawing.Size(389, 13)
        Me.regOrtT.TabIndex = 137
        Me.regOrtT.Text = "regOrtT"
        '
        'regAnCodeT
        '
        Me.regAnCodeT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regAnCodeT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regAnCodeT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regAnCodeT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regAnCodeT.Location = New System.Drawing.Point(15, 312)
        Me.regAnCodeT.Name = "regAnCodeT"
        Me.regAnCodeT.Size = New System.Drawing.Size(389, 13)
        Me.regAnCodeT.TabIndex = 140
        Me.regAnCodeT.Text = "regAnCodeT"
        '
        'regPlzT
        '
        Me.regPlzT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regPlzT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regPlzT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regPlzT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regPlzT.Location = New System.Drawing.Point(15, 155)
        Me.regPlzT.Name = "regPlzT"
        Me.regPlzT.Size = New System.Drawing.Size(389, 13)
        Me.regPlzT.TabIndex = 136
        Me.regPlzT.Text = "regPlzT"
        '
        'regCodeT
        '
        Me.regCodeT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regCodeT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regCodeT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.regCodeT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regCodeT.Location = New System.Drawing.Point(15, 356)
        Me.regCodeT.Name = "regCodeT"
        Me.regCodeT.Size = New System.Drawing.Size(389, 40)
        Me.regCodeT.TabIndex = 142
        Me.regCodeT.Text = "regAkCodeT"
        Me.regCodeT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'regVornamenT
        '
        Me.regVornamenT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regVornamenT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regVornamenT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regVornamenT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regVornamenT.Location = New System.Drawing.Point(15, 104)
        Me.regVornamenT.Name = "regVornamenT"
        Me.regVornamenT.Size = New System.Drawing.Size(389, 13)
        Me.regVornamenT.TabIndex = 130
        Me.regVornamenT.Text = "regVornamenT"
        '
        'regStrasseT
        '
        Me.regStrasseT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regStrasseT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regStrasseT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regStrasseT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regStrasseT.Location = New System.Drawing.Point(15, 138)
        Me.regStrasseT.Name = "regStrasseT"
        Me.regStrasseT.Size = New System.Drawing.Size(389, 13)
        Me.regStrasseT.TabIndex = 143
        Me.regStrasseT.Text = "regStrasseT"
        '
        'regNamenT
        '
        Me.regNamenT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regNamenT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regNamenT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regNamenT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regNamenT.Location = New System.Drawing.Point(15, 121)
        Me.regNamenT.Name = "regNamenT"
        Me.regNamenT.Size = New System.Drawing.Size(389, 13)
        Me.regNamenT.TabIndex = 126
        Me.regNamenT.Text = "regNamenT"
        '
        'regHaendlerT
        '
        Me.regHaendlerT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regHaendlerT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regHaendlerT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regHaendlerT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regHaendlerT.Location = New System.Drawing.Point(15, 223)
        Me.regHaendlerT.Name = "regHaendlerT"
        Me.regHaendlerT.Size = New System.Drawing.Size(389, 21)
        Me.regHaendlerT.TabIndex = 144
        Me.regHaendlerT.Text = "regHaendlerT"
        '
        'regAnredeT
        '
        Me.regAnredeT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regAnredeT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regAnredeT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regAnredeT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regAnredeT.Location = New System.Drawing.Point(15, 87)
        Me.regAnredeT.Name = "regAnredeT"
        Me.regAnredeT.Size = New System.Drawing.Size(389, 13)
        Me.regAnredeT.TabIndex = 123
        Me.regAnredeT.Text = "regAnredeT"
        '
        'regBemT
        '
        Me.regBemT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regBemT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regBemT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regBemT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regBemT.Location = New System.Drawing.Point(15, 248)
        Me.regBemT.Name = "regBemT"
        Me.regBemT.Size = New System.Drawing.Size(389, 41)
        Me.regBemT.TabIndex = 147
        Me.regBemT.Text = "regBemT"
        '
        'regFirmaT
        '
        Me.regFirmaT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.regFirmaT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.regFirmaT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.regFirmaT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.regFirmaT.Location = New System.Drawing.Point(15, 70)
        Me.regFirmaT.Name = "regFirmaT"
        Me.regFirmaT.Size = New System.Drawing.Size(389, 13)
        Me.regFirmaT.TabIndex = 132
        Me.regFirmaT.Text = "regFirmaT"
        '
        'tabOp_CAD
        '
        Me.tabOp_CAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabOp_CAD.Controls.Add(Me.InsUnitsAK)
        Me.tabOp_CAD.Controls.Add(Me.CAD_VL2)
        Me.tabOp_CAD.Controls.Add(Me.ScaleW)
        Me.tabOp_CAD.Controls.Add(Me.InsUnits)
        Me.tabOp_CAD.Controls.Add(Me.CAD_T2)
        Me.tabOp_CAD.Controls.Add(Me.ScaleT)
        Me.tabOp_CAD.Controls.Add(Me.CAD_Start)
        Me.tabOp_CAD.Controls.Add(Me.CAD_Layer0Ein)
        Me.tabOp_CAD.Controls.Add(Me.CAD_AttinVor)
        Me.tabOp_CAD.Controls.Add(Me.CAD_AttEditAnzeigen)
        Me.tabOp_CAD.Controls.Add(Me.CAD_Menü)
        Me.tabOp_CAD.Controls.Add(Me.InsUnitsT)
        Me.tabOp_CAD.Location = New System.Drawing.Point(4, 4)
        Me.tabOp_CAD.Margin = New System.Windows.Forms.Padding(0)
        Me.tabOp_CAD.Name = "tabOp_CAD"
        Me.tabOp_CAD.Padding = New System.Windows.Forms.Padding(18)
        Me.tabOp_CAD.Size = New System.Drawing.Size(425, 535)
        Me.tabOp_CAD.TabIndex = 6
        Me.tabOp_CAD.Text = "tabOp_CAD"
        '
        'InsUnitsAK
        '
        Me.InsUnitsAK.Anchor = CType((System.Windows.Forms.AnchorStyles.Right Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.InsUnitsAK.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.InsUnitsAK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InsUnitsAK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InsUnitsAK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsUnitsAK.Image = My.Resources.Resources.mnuTsHil
        Me.InsUnitsAK.Location = New System.Drawing.Point(386, 399)
        Me.InsUnitsAK.Margin = New System.Windows.Forms.Padding(0)
        Me.InsUnitsAK.Name = "InsUnitsAK"
        Me.InsUnitsAK.Size = New System.Drawing.Size(21, 21)
        Me.InsUnitsAK.TabIndex = 69
        Me.InsUnitsAK.TabStop = False
        Me.InsUnitsAK.UseVisualStyleBackColor = False
        '
        'CAD_VL2
        '
        Me.CAD_VL2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.CAD_VL2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_VL2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_VL2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_VL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_VL2.FormattingEnabled = True
        Me.CAD_VL2.Location = New System.Drawing.Point(105, 307)
        Me.CAD_VL2.Margin = New System.Windows.Forms.Padding(0)
        Me.CAD_VL2.Name = "CAD_VL2"
        Me.CAD_VL2.Size = New System.Drawing.Size(302, 21)
        Me.CAD_VL2.TabIndex = 56
        Me.CAD_VL2.TabStop = False
        '
        'ScaleW
        '
        Me.ScaleW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.ScaleW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ScaleW.DecimalPlaces = 5
        Me.ScaleW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScaleW.Location = New System.Drawing.Point(105, 428)
        Me.ScaleW.Margin = New System.Windows.Forms.Padding(0)
        Me.ScaleW.Minimum = New Decimal(New Integer() {1, 0, 0, 327680})
        Me.ScaleW.Name = "ScaleW"
        Me.ScaleW.Size = New System.Drawing.Size(302, 16)
        Me.ScaleW.TabIndex = 64
        Me.ScaleW.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'InsUnits
        '
        Me.InsUnits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.InsUnits.BackColor = System.Drawing.Color.White
        Me.InsUnits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InsUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.InsUnits.DropDownWidth = 350
        Me.InsUnits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InsUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsUnits.Location = New System.Drawing.Point(105, 399)
        Me.InsUnits.Margin = New System.Windows.Forms.Padding(0)
        Me.InsUnits.MaxDropDownItems = 25
        Me.InsUnits.Name = "InsUnits"
        Me.InsUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InsUnits.Size = New System.Drawing.Size(266, 21)
        Me.InsUnits.TabIndex = 59
        '
        'CAD_T2
        '
        Me.CAD_T2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.CAD_T2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_T2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_T2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_T2.Location = New System.Drawing.Point(18, 307)
        Me.CAD_T2.Margin = New System.Windows.Forms.Padding(0)
        Me.CAD_T2.Name = "CAD_T2"
        Me.CAD_T2.Size = New System.Drawing.Size(389, 21)
        Me.CAD_T2.TabIndex = 71
        Me.CAD_T2.Text = "CAD_T2"
        Me.CAD_T2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ScaleT
        '
        Me.ScaleT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.ScaleT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ScaleT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ScaleT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScaleT.Location = New System.Drawing.Point(37, 427)
        Me.ScaleT.Margin = New System.Windows.Forms.Padding(0)
        Me.ScaleT.Name = "ScaleT"
        Me.ScaleT.Size = New System.Drawing.Size(367, 16)
        Me.ScaleT.TabIndex = 63
        Me.ScaleT.Text = "ScaleT"
        Me.ScaleT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_Start
        '
        Me.CAD_Start.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.CAD_Start.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CAD_Start.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_Start.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_Start.Location = New System.Drawing.Point(18, 367)
        Me.CAD_Start.Margin = New System.Windows.Forms.Padding(0)
        Me.CAD_Start.Name = "CAD_Start"
        Me.CAD_Start.Size = New System.Drawing.Size(389, 23)
        Me.CAD_Start.TabIndex = 60
        Me.CAD_Start.TabStop = False
        Me.CAD_Start.Text = "CAD_Start"
        Me.CAD_Start.UseVisualStyleBackColor = False
        '
        'CAD_Layer0Ein
        '
        Me.CAD_Layer0Ein.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.CAD_Layer0Ein.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_Layer0Ein.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_Layer0Ein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_Layer0Ein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_Layer0Ein.Location = New System.Drawing.Point(18, 453)
        Me.CAD_Layer0Ein.Margin = New System.Windows.Forms.Padding(0)
        Me.CAD_Layer0Ein.Name = "CAD_Layer0Ein"
        Me.CAD_Layer0Ein.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.CAD_Layer0Ein.Size = New System.Drawing.Size(389, 18)
        Me.CAD_Layer0Ein.TabIndex = 57
        Me.CAD_Layer0Ein.TabStop = False
        Me.CAD_Layer0Ein.Text = "CAD_Layer0Ein"
        Me.CAD_Layer0Ein.UseVisualStyleBackColor = False
        '
        'CAD_AttinVor
        '
        Me.CAD_AttinVor.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_AttinVor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_AttinVor.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CAD_AttinVor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_AttinVor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_AttinVor.Location = New System.Drawing.Point(18, 499)
        Me.CAD_AttinVor.Margin = New System.Windows.Forms.Padding(0)
        Me.CAD_AttinVor.Name = "CAD_AttinVor"
        Me.CAD_AttinVor.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.CAD_AttinVor.Size = New System.Drawing.Size(389, 18)
        Me.CAD_AttinVor.TabIndex = 70
        Me.CAD_AttinVor.TabStop = False
        Me.CAD_AttinVor.Text = "CAD_AttinVor"
        Me.CAD_AttinVor.UseVisualStyleBackColor = False
        '
        'CAD_AttEditAnzeigen
        '
        Me.CAD_AttEditAnzeigen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.CAD_AttEditAnzeigen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_AttEditAnzeigen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_AttEditAnzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_AttEditAnzeigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_AttEditAnzeigen.Location = New System.Drawing.Point(18, 476)
        Me.CAD_AttEditAnzeigen.Margin = New System.Windows.Forms.Padding(0)
        Me.CAD_AttEditAnzeigen.Name = "CAD_AttEditAnzeigen"
        Me.CAD_AttEditAnzeigen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.CAD_AttEditAnzeigen.Size = New System.Drawing.Size(389, 18)
        Me.CAD_AttEditAnzeigen.TabIndex = 61
        Me.CAD_AttEditAnzeigen.TabStop = False
        Me.CAD_AttEditAnzeigen.Text = "CAD_AttEditAnzeigen"
        Me.CAD_AttEditAnzeigen.UseVisualStyleBackColor = False
        '
        'CAD_Menü
        '
        Me.CAD_Menü.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.CAD_Menü.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CAD_Menü.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_Menü.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_Menü.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_Menü.Location = New System.Drawing.Point(18, 336)
        Me.CAD_Menü.Margin = New System.Windows.Forms.Padding(0)
        Me.CAD_Menü.Name = "CAD_Menü"
        Me.CAD_Menü.Size = New System.Drawing.Size(389, 23)
        Me.CAD_Menü.TabIndex = 62
        Me.CAD_Menü.TabStop = False
        Me.CAD_Menü.Text = "CAD_Menü"
        Me.CAD_Menü.UseVisualStyleBackColor = False
        '
        'InsUnitsT
        '
        Me.InsUnitsT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.InsUnitsT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.InsUnitsT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InsUnitsT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsUnitsT.Location = New System.Drawing.Point(18, 398)
        Me.InsUnitsT.Margin = New System.Windows.Forms.Padding(0)
        Me.InsUnitsT.Name = "InsUnitsT"
        Me.InsUnitsT.Size = New System.Drawing.Size(389, 21)
        Me.InsUnitsT.TabIndex = 58
        Me.InsUnitsT.Text = "InsUnitsT"
        Me.InsUnitsT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabOp_Update
        '
        Me.tabOp_Update.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabOp_Update.Controls.Add(Me.UpdateDatenEinmalPrüfen)
        Me.tabOp_Update.Controls.Add(Me.UpdateBeschreibung)
        Me.tabOp_Update.Controls.Add(Me.UpdatePrüfen)
        Me.tabOp_Update.Location = New System.Drawing.Point(4, 4)
        Me.tabOp_Update.Margin = New System.Windows.Forms.Padding(0)
        Me.tabOp_Update.Name = "tabOp_Update"
        Me.tabOp_Update.Padding = New System.Windows.Forms.Padding(18)
        Me.tabOp_Update.Size = New System.Drawing.Size(425, 535)
        Me.tabOp_Update.TabIndex = 7
        Me.tabOp_Update.Text = "tabOp_Update"
        '
        'UpdateDatenEinmalPrüfen
        '
        Me.UpdateDatenEinmalPrüfen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.UpdateDatenEinmalPrüfen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UpdateDatenEinmalPrüfen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UpdateDatenEinmalPrüfen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UpdateDatenEinmalPrüfen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateDatenEinmalPrüfen.Location = New System.Drawing.Point(21, 464)
        Me.UpdateDatenEinmalPrüfen.Name = "UpdateDatenEinmalPrüfen"
        Me.UpdateDatenEinmalPrüfen.Size = New System.Drawing.Size(386, 30)
        Me.UpdateDatenEinmalPrüfen.TabIndex = 69
        Me.UpdateDatenEinmalPrüfen.TabStop = False
        Me.UpdateDatenEinmalPrüfen.Text = "UpdateDatenEinmalPrüfen"
        Me.UpdateDatenEinmalPrüfen.UseVisualStyleBackColor = False
        '
        'UpdateBeschreibung
        '
        Me.UpdateBeschreibung.AllowWebBrowserDrop = False
        Me.UpdateBeschreibung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.UpdateBeschreibung.Location = New System.Drawing.Point(18, 18)
        Me.UpdateBeschreibung.Margin = New System.Windows.Forms.Padding(0)
        Me.UpdateBeschreibung.Name = "UpdateBeschreibung"
        Me.UpdateBeschreibung.ScrollBarsEnabled = False
        Me.UpdateBeschreibung.Size = New System.Drawing.Size(389, 414)
        Me.UpdateBeschreibung.TabIndex = 66
        Me.UpdateBeschreibung.TabStop = False
        Me.UpdateBeschreibung.WebBrowserShortcutsEnabled = False
        '
        'UpdatePrüfen
        '
        Me.UpdatePrüfen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UpdatePrüfen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UpdatePrüfen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UpdatePrüfen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UpdatePrüfen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdatePrüfen.Location = New System.Drawing.Point(18, 500)
        Me.UpdatePrüfen.Name = "UpdatePrüfen"
        Me.UpdatePrüfen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.UpdatePrüfen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UpdatePrüfen.Size = New System.Drawing.Size(389, 17)
        Me.UpdatePrüfen.TabIndex = 52
        Me.UpdatePrüfen.Text = "UpdatePrüfen"
        Me.UpdatePrüfen.UseVisualStyleBackColor = False
        '
        'SLD_InfoText
        '
        Me.SLD_InfoText.AutoSize = True
        Me.SLD_InfoText.BackColor = System.Drawing.SystemColors.Info
        Me.SLD_InfoText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_InfoText.Location = New System.Drawing.Point(12, 9)
        Me.SLD_InfoText.Margin = New System.Windows.Forms.Padding(0)
        Me.SLD_InfoText.Name = "SLD_InfoText"
        Me.SLD_InfoText.Size = New System.Drawing.Size(0, 16)
        Me.SLD_InfoText.TabIndex = 44
        Me.SLD_InfoText.Visible = False
        '
        'STm
        '
        Me.STm.AutoSize = False
        Me.STm.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.STm.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.STm.GripMargin = New System.Windows.Forms.Padding(0)
        Me.STm.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.STm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsMax, Me.mnuTsMin, Me.mnuTsHilf, Me.mnuTsOK, Me.mnuTsOnlineBil, Me.mnuTsAttListe, Me.mnuTsNeu, Me.mnuTsBereinig, Me.mnuTsSVL, Me.mnuTsSNL, Me.mnuTsInfo, Me.mnuTsOptionen})
        Me.STm.Location = New System.Drawing.Point(0, 579)
        Me.STm.Name = "STm"
        Me.STm.Size = New System.Drawing.Size(639, 25)
        Me.STm.TabIndex = 46
        Me.STm.Text = "mSVL"
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw1
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsMax
        '
        Me.mnuTsMax.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMax.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMax.Image = My.Resources.Resources.mnuTsMax0
        Me.mnuTsMax.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMax.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsMax.Name = "mnuTsMax"
        Me.mnuTsMax.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsOK
        '
        Me.mnuTsOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsOK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsOK.Name = "mnuTsOK"
        Me.mnuTsOK.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsOnlineBil
        '
        Me.mnuTsOnlineBil.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOnlineBil.Image = My.Resources.Resources.mnuTsOnlBib
        Me.mnuTsOnlineBil.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOnlineBil.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsOnlineBil.Name = "mnuTsOnlineBil"
        Me.mnuTsOnlineBil.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsAttListe
        '
        Me.mnuTsAttListe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAttListe.Image = My.Resources.Resources.mnuTsAttListe
        Me.mnuTsAttListe.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAttListe.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsAttListe.Name = "mnuTsAttListe"
        Me.mnuTsAttListe.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsNeu
        '
        Me.mnuTsNeu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsNeu.Image = My.Resources.Resources.mnuTsNeu
        Me.mnuTsNeu.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsNeu.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsNeu.Name = "mnuTsNeu"
        Me.mnuTsNeu.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsBereinig
        '
        Me.mnuTsBereinig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsBereinig.Image = My.Resources.Resources.mnuTsBereinig
        Me.mnuTsBereinig.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsBereinig.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsBereinig.Name = "mnuTsBereinig"
        Me.mnuTsBereinig.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsSVL
        '
        Me.mnuTsSVL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnuTsSVL.DropDownWidth = 300
        Me.mnuTsSVL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mnuTsSVL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTsSVL.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsSVL.MaxDropDownItems = 20
        Me.mnuTsSVL.Name = "mnuTsSVL"
        Me.mnuTsSVL.Size = New System.Drawing.Size(100, 21)
        '
        'mnuTsSNL
        '
        Me.mnuTsSNL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnuTsSNL.DropDownWidth = 300
        Me.mnuTsSNL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mnuTsSNL.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTsSNL.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsSNL.MaxDropDownItems = 20
        Me.mnuTsSNL.Name = "mnuTsSNL"
        Me.mnuTsSNL.Size = New System.Drawing.Size(120, 21)
        '
        'mnuTsInfo
        '
        Me.mnuTsInfo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsInfo.CheckOnClick = True
        Me.mnuTsInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsInfo.Image = My.Resources.Resources.mnuTsInf
        Me.mnuTsInfo.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsInfo.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsInfo.Name = "mnuTsInfo"
        Me.mnuTsInfo.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsOptionen
        '
        Me.mnuTsOptionen.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsOptionen.CheckOnClick = True
        Me.mnuTsOptionen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOptionen.Image = My.Resources.Resources.mnuTsTab
        Me.mnuTsOptionen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOptionen.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsOptionen.Name = "mnuTsOptionen"
        Me.mnuTsOptionen.Size = New System.Drawing.Size(23, 21)
        '
        'TimerTooltipDia
        '
        Me.TimerTooltipDia.Interval = 500
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ShowAlways = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "INFO"
        '
        'BuS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(639, 604)
        Me.Controls.Add(Me.SLD_InfoText)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.STm)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = Key
        Me.Text = Key
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.SLD.ResumeLayout(False)
        CType(Me.PB64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mDIA.ResumeLayout(False)
        Me.mDIA.PerformLayout()
        Me.tabOp.ResumeLayout(False)
        Me.tabOp_Listen.ResumeLayout(False)
        Me.SC2.Panel1.ResumeLayout(False)
        Me.SC2.Panel2.ResumeLayout(False)
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC2.ResumeLayout(False)
        CType(Me.SVL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mSVL.ResumeLayout(False)
        Me.mSVL.PerformLayout()
        Me.SNL_Eingabe.ResumeLayout(False)
        CType(Me.SP8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SP6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SP5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SNL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mSNL.ResumeLayout(False)
        Me.mSNL.PerformLayout()
        Me.LG.ResumeLayout(False)
        CType(Me.LG_Wert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOp_Text.ResumeLayout(False)
        Me.tabOp_Text.PerformLayout()
        Me.mText.ResumeLayout(False)
        Me.mText.PerformLayout()
        Me.tabOp_Info.ResumeLayout(False)
        Me.tabOp_Info.PerformLayout()
        Me.tabOp_Programm.ResumeLayout(False)
        CType(Me.DIA_AnzeigeFarbeBelegt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DIA_AnzeigeFarbeFrei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOp_Demo.ResumeLayout(False)
        Me.tabOp_Demo.PerformLayout()
        Me.tabOp_CAD.ResumeLayout(False)
        CType(Me.ScaleW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOp_Update.ResumeLayout(False)
        Me.STm.ResumeLayout(False)
        Me.STm.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
