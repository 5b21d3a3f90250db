' Code that keeps the BuS form's texts in step with the active language, inserts a drawing into
' BricsCAD through generated Lisp, turns closed 2D outlines into regions, manages the window
' state, and fills the preview grid with pictures. SprachUpdate sets the window title that
' BuSinVordergrund later hands to AppActivate. WSmin stores the window state in FensterVorBib, and
' WSvor restores it from there, so the two are meant to be called as a pair. InsertMoveRotate and
' DIA_ListeAk both take their input from the option controls and the selected list rows on the
' form: SP2–SP9 with ScaleW and SVL respectively, SP5/SP6 for the grid.
Imports System.IO
Imports DialogResult = System.Windows.Forms.DialogResult
Partial Friend Class BuS
    Inherits Form

    Public Sub SprachUpdate()
        ' The title combines Sp.BuS(0) with the text for VersionsNr. BuSinVordergrund activates
        ' the window by this exact title, so it has to be refreshed whenever the language or
        ' version changes.
        Me.Text = Sp.BuS(0) + " - " + Sicherheit.Versionstext(VersionsNr)
        '----------------------------------------------------
        Me.mDIA_Einfügen.ToolTipText = Sp.Dia(0)
        Me.mDIA_Öffnen.ToolTipText = Sp.Dia(5)
        Me.mDIA_Zoom.ToolTipText = Sp.Dia(1)
        Me.mDIA_Löschen.ToolTipText = Sp.Dia(2)
        Me.mDIA_Erstellen.ToolTipText = Sp.Dia(3)
        Me.mDIA_Hilfe.ToolTipText = Sp.Ts(6)
        Me.mDIA_TooltipsEin.ToolTipText = Sp.Ein(15)
        Me.mDIA_VerschiebenEin.ToolTipText = Sp.Dia(6)
        '----------------------------------------------------
        SVL_Bezeichnung.HeaderText = Sp.Lv(0)
        SVL_Pfad.HeaderText = Sp.Lv(1)
        mSVL_BibLad.ToolTipText = Sp.OB(0) + vbNewLine + Sp.OB(29)
        mSVL_Hinzu.ToolTipText = Sp.Lv(3)
        mSVL_Löschen.ToolTipText = Sp.Lv(2)
        mSVL_Öffnen.ToolTipText = Sp.Lv(8)
        mSVL_Standard.ToolTipText = Sp.Lv(9)
        mSVL_Aktuell.ToolTipText = Sp.Lv(10)
        mSVL_Hilfe.ToolTipText = Sp.Ts(6)
        mSVL_PfadZeigen.ToolTipText = Sp.BuS(21)

        TT.SetToolTip(OpTabHilfe, Sp.BuS(7))


        '-----------------
        SNL_SP1.HeaderText = Sp.Ln(0)
        SP7.Text = Sp.Ln(18)
        SP2.Text = Sp.Ln(2)
        SP3.Text = Sp.Ln(4)
        SP4.Text = Sp.Ln(6)

        SP9_0.Text = Sp.Ln(1)
        SP9_1.Text = Sp.Ln(3)
        SP9_2.Text = Sp.Ln(5)
        SP9_3.Text = Sp.Ln(7)

        SP5_T.Text = Sp.Ln(8)
        SP6_T.Text = Sp.Ln(10)
        SP8_T.Text = Sp.Ln(20)

        mSNL_NeueSeite.ToolTipText = Sp.Ln(12)
        mSNL_Umbenennen.ToolTipText = Sp.Ln(11)
        mSNL_Löschen.ToolTipText = Sp.Ln(13)
        mSNL_Eingabe.ToolTipText = Sp.Ln(9)
        mSNL_PfadZeigen.ToolTipText = Sp.Ln(28)
        mSNL_Hilfe.ToolTipText = Sp.Ts(6)

        '----------------------------------------
        LG_Text.Text = Sp.Lg(0)
        TT.SetToolTip(LG_Messen, Sp.Lg(1))
        '----------------------------------------

        InfoEdit_TextT.Text = Sp.Te(0)
        InfoEditTeileNrT.Text = Sp.Te(1)
        InfoEditTeileMaßT.Text = Sp.Te(2)
        mnuTeBack.ToolTipText = Sp.Te(3)
        mnuTeNext.ToolTipText = Sp.Te(4)
        mnuTeSichern.ToolTipText = Sp.Te(5)
        mnuTeLöschen.ToolTipText = Sp.Te(6)
        mnuTeKopieren.ToolTipText = Sp.Te(11)
        mnuTeEinfügen.ToolTipText = Sp.Te(12)

        mnuTeRefListe.ToolTipText = Sp.Te(7)

        tabOp_CAD.Text = Sp.Ein(3)
        ' This label is a fixed text and does not change with the language.
        CAD_T2.Text = "BricsCAD Version"
        CAD_Start.Text = Sp.CAD(3)
        CAD_Menü.Text = Sp.CAD(45)
        CAD_Layer0Ein.Text = Sp.Ein(12)
        CAD_AttEditAnzeigen.Text = Sp.CAD(4)
        CAD_AttinVor.Text = Sp.CAD(46)

        InsUnitsT.Text = Sp.Ein(13)
        TT.SetToolTip(InsUnitsAK, Sp.CAD(47))

        ScaleT.Text = Sp.Ein(25)


        ' This line restores the checked state from BilderVerschieben instead of setting a text,
        ' so a language switch also resyncs the option.
        mDIA_VerschiebenEin.Checked = BilderVerschieben

        DIA_HintergrundFarbeBelegt.Text = Sp.Ein(16)
        DIA_HintergrundFarbeFrei.Text = Sp.Ein(17)


        Sprache_D.Text = Sp.Ein(1)
        Sprache_E.Text = Sp.Ein(2)

        tabOp_Programm.Text = Sp.Ein(22)

        PgFensterVordergrund.Text = Sp.Ein(23)
        PgBeimStartPrüfen.Text = Sp.Ein(24)

        tabOp_Update.Text = Sp.Ein(4)
        UpdateDatenEinmalPrüfen.Text = Sp.Ein(6)
        UpdatePrüfen.Text = Sp.Ein(7)

        ''Info---------------------------------------------------
        InfoBeschreibung.Text = Definitionen.Produktnamen + vbNewLine + Sp.Info(1) _
        + "  " + My.Application.Info.Version.ToString _
        + "  -  " + Sicherheit.Versionstext(VersionsNr) _
         + vbNewLine + Sp.Info(2) + vbNewLine + vbNewLine + Sp.Info(3) + vbNewLine _
        + vbTab + "Musterfirma" + vbNewLine _
         + vbTab + "CAD-Software" + vbNewLine _
        + vbTab + "Musterstr. 1" + vbNewLine _
        + vbTab + "Musterstadt 12345" + vbNewLine _
        + vbTab + "GERMANY" + vbNewLine _
        + vbTab + "T: 0000 0000 000000" + vbNewLine _
         + vbTab + "F: 0000 0000 000001" + vbNewLine _
         + vbTab + "E: info@musterfirma.example" + vbNewLine _
         + vbTab + "www.musterfirma.example" + vbNewLine + vbNewLine _
         + Sp.Info(4) + vbNewLine _
         + vbTab + Sp.Info(5) + " " & Reg.Lesen("Pfad", "App") & vbNewLine _
         & vbTab & Sp.Info(6) & " " & Reg.Lesen("Pfad", "Hilfe") & vbNewLine _
         & vbTab & Sp.Info(7) & " " & Reg.Lesen("Pfad", "Block") & vbNewLine _
        & vbNewLine & vbNewLine & Sp.Info(8) & vbNewLine _
        & vbNewLine & Sp.Info(9) & vbNewLine & vbNewLine & Sp.Info(10) _
         & vbNewLine & Sp.Info(11) _
         & vbNewLine & Sp.Info(12)

        Hinweis.Text = Sp.Info(13)

        'Registration---------------------------------------------------------------------

        regFirmaT.Text = Sp.Regist(0)
        regAnredeT.Text = Sp.Regist(1)
        regVornamenT.Text = Sp.Regist(2)
        regNamenT.Text = Sp.Regist(3)
        regPlzT.Text = Sp.Regist(4)
        regOrtT.Text = Sp.Regist(5)
        regStrasseT.Text = Sp.Regist(6)
        regLandT.Text = Sp.Regist(7)
        regEmailT.Text = Sp.Regist(8)
        regBemT.Text = Sp.Regist(9)
        regHaendlerT.Text = Sp.Regist(10)
        regAnCodeT.Text = Sp.Regist(11)

        ' The code field's caption, colour, content and editability depend on VersionsNr. Values
        ' other than 0, 1, 2, 11 and 12 leave the field exactly as it was.
        Select Case VersionsNr
            Case 0
                regCodeT.Text = Sp.Regist(12)
                regCodeW.Enabled = True
                regCodeW.ForeColor = Color.Black
            Case 1
                regCodeT.Text = Sp.Regist(13)
                regCodeW.Enabled = True
                regCodeW.ForeColor = Color.Green
                ' For version 1, the stored "RECODE" value is shown in the field and can still be
                ' edited.
                regCodeW.Text = Reg.Lesen(Key, "RECODE")
            Case 2
                regCodeT.Text = Sp.Regist(21)
                regCodeW.Enabled = False
                regCodeW.ForeColor = Color.Green
                regCodeW.Text = Reg.Lesen(Key, "AKCODE")
                ' For version 2, the "AKCODE" value is loaded but masked with '*' and locked.
                regCodeW.PasswordChar = "*"c
            Case 11, 12
                regCodeT.Text = Sp.Regist(48)
                regCodeW.Enabled = False
                regCodeW.ForeColor = Color.Black
                regCodeW.Text = ""
        End Select


        regAngB.Text = Sp.Regist(14)
        regRegB.Text = Sp.Regist(15)
        regAkaB.Text = Sp.Regist(16)

        TT.SetToolTip(regAngB, Sp.Regist(17))
        TT.SetToolTip(regRegB, Sp.Regist(18))
        TT.SetToolTip(regAkaB, Sp.Regist(19))
        TT.SetToolTip(regCodeW, Sp.Regist(22))
        '-----------------------------------------------------

        mnuTsErw.ToolTipText = Sp.Ts(1)
        mnuTsFix.ToolTipText = Sp.Ts(2)
        mnuTsOK.ToolTipText = Sp.Ts(10)
        mnuTsOnlineBil.ToolTipText = Sp.OB(0) + vbNewLine + Sp.OB(29)
        mnuTsAttListe.ToolTipText = Sp.Ts(14)
        mnuTsNeu.ToolTipText = Sp.Ts(15)
        mnuTsBereinig.ToolTipText = Sp.Ts(16)
        mnuTsSVL.ToolTipText = Sp.Lv(0)
        mnuTsSNL.ToolTipText = Sp.Ln(0)


        tabOp_Demo.Text = Sp.Ts(0)
        tabOp_Listen.Text = Sp.Ts(17)
        tabOp_Programm.Text = Sp.Ts(3)
        tabOp_Text.Text = Sp.Ts(5)
        tabOp_Info.Text = Sp.Ts(4)

        mnuTsHilf.ToolTipText = Sp.Ts(6)
        ' This tooltip is a fixed German text rather than an Sp entry.
        mnuTsOptionen.ToolTipText = "Schaltet die TAB-Texte aus zur besseren Oritirung"
        mnuTsInfo.ToolTipText = Sp.Ts(6)
        mnuTsMin.ToolTipText = Sp.Ts(7)
        mnuTsMax.ToolTipText = Sp.Ts(8)
        mnuTsAus.ToolTipText = Sp.Ts(9)


    End Sub

    ''' <summary>
    ''' (defun C:BS_InsertMoveRotate
    ''' </summary>
    Private Sub InsertMoveRotate(ByVal Pfad As String)

        Dim cmd As String

        ' Convert.ToInt16 rounds the control's value to the nearest whole degree, with halves
        ' going to the even neighbour. For example, 44.5 becomes 44 and 45.5 becomes 46.
        Dim Winkel As Short = Convert.ToInt16(SP8.Value)

        '''Werte----------
        Dim nr As Short = CType(SNL.SelectedCells(0).RowIndex, Int16)

        Dim Maßstab As String
        ' When InsUnits is 0, the scale comes from ScaleW with its decimal comma turned into a dot
        ' so Lisp reads it as a number (2,5 becomes "2.5"). Otherwise the block is inserted at
        ' scale 1.
        If CInt(Reg.Lesen("CAD", "InsUnits")) = 0 Then
            Maßstab = ScaleW.Value.ToString.Replace(",", ".")
        Else
            Maßstab = "1"
        End If

        '''----------------------
        ''INSERT
        '''----------------------

        CAD.Layer(False, "BIM_SUBTRACT")

        ' Select Case True runs the first option whose Checked is True. If none of SP9_0 to SP9_3
        ' is checked, nothing is sent to CAD.
        Select Case True
            Case SP9_0.Checked, SP9_1.Checked
                ' In VB, doubled quotes become single Lisp quotes. The generated command switches
                ' to the world UCS, inserts Pfad at a picked point (the "\\" pauses for input)
                ' with the chosen scale and angle, then moves the UCS origin to the last point.
                cmd = "(defun C:BS_InsertMoveRotate(/ P1) (command""_UCS""""_W"") " _
                 + "(princ""" + Sp.CAD(34) + """) (command""_insert""""" + Pfad + """""\\"" " + Maßstab + " " + Maßstab + " " + Winkel.ToString + ") (command""_UCS""""_M""""_non""(getvar""lastpoint""))"


                ' With SP2, the user picks a second point that sets the UCS Z axis. The first
                ' insert is erased and the block is inserted again at the new origin, aligned with
                ' that axis, at rotation "0".
                If SP2.Checked Then cmd = cmd + " " + "(setq p1" _
                    + "(getpoint(list 0 0 0)""" + Sp.CAD(35) + """)) (command""_UCS""""_ZA""""_non""(list 0 0 0) p1) " _
                    + "(command""_erase""(entlast)"""") " _
                    + "(command""_insert""""" + Pfad + """""_non""(list 0 0 0)" + Maßstab + " " + Maßstab + """0"")"

                ' With SP7, the last inserted entity is rotated about the UCS origin using the
                ' reference option, starting from Winkel and then pausing for the new angle.
                If SP7.Checked Then cmd = cmd + " " _
                 + "(princ(strcat""\n""""" + Sp.CAD(36) + """)) (command""_rotate""(entlast)""""""_non""(list 0 0 0)""_r"" " + CType(Winkel, String) + """\\"")"


                ' Only SP9_0 explodes the inserted block. SP9_1 keeps it as a single block
                ' reference.
                If SP9_0.Checked Then cmd = cmd + " " + "(command" + """" + "_explode" + """" + "(entlast))"

                ' The final princ suppresses the return value and closes the defun opened at the
                ' start.
                cmd = cmd + " " + "(princ))"
                ' This passes the complete defun together with its command name, so the name here
                ' must match the one inside cmd.
                CAD.LispCodeStart(cmd, "BS_InsertMoveRotate", 0, False)

            Case SP9_2.Checked  'BricsCAD Mechanic

                ' The command is queued with vla-sendcommand as a single string: _BMINSERT, a
                ' newline, the path wrapped in literal quote characters (chr 34), and a return
                ' (chr 13) to confirm it.
                cmd = "(defun C:BS_Mechanik_Einfuegen()" _
                    + "(vla-sendcommand(vla-get-activedocument(vlax-get-acad-object))" _
                    + "(strcat" + """" + "_BMINSERT" + """" + """" + "" + "\n" + """" _
                    + "(chr 34)" + """" + Pfad + """" + "(chr 34)" + "(chr 13) ))" _
                    + "(princ))"

                CAD.LispCodeStart(cmd, "BS_Mechanik_Einfuegen", 2, False)
                ' After the mechanical insert, _bmlocalize is sent for the last entity through
                ' CommandSend rather than as part of the defun.
                cmd = "(command" + """" + "_bmlocalize" + """" + "(entlast)" + """" + """" + ") "

                CAD.CommandSend(cmd, False) 'zum Layer Kontrollieren beim eingefügten 3D Objekt




            Case SP9_3.Checked  'BricsCAD Infra3D

                ' This uses the same pattern as the mechanical branch but with _BIMINSERT. It also
                ' reuses the defun name BS_Mechanik_Einfuegen.
                cmd = "(defun C:BS_Mechanik_Einfuegen()" _
                    + "(vla-sendcommand(vla-get-activedocument(vlax-get-acad-object))" _
                    + "(strcat" + """" + "_BIMINSERT" + """" + """" + "" + "\n" + """" _
                    + "(chr 34)" + """" + Pfad + """" + "(chr 34)" + "(chr 13) ))" _
                    + "(princ))"

                ' Unlike the mechanical branch, no localize command follows here.
                CAD.LispCodeStart(cmd, "BS_Mechanik_Einfuegen", 2, False)
        End Select



    End Sub

    ''' <summary>
    ''' Any exception, including the one rethrown from the region attempt, is swallowed by the outer
    ''' Catch, and the function then returns Nothing. Objects on a non-matching layer, and types not
    ''' listed, also return Nothing.
    ''' </summary>
    Private Function Umwandeln2Din3D(ByVal obj As Object, ByVal Außenkontur As Boolean)
        Umwandeln2Din3D = Nothing
        Try

            ' The layer name is split at "_" and only its last part is compared. "BIM_WAND_01"
            ' matches an outer contour, "BIM_WAND_02" matches an inner one, and a name with no "_"
            ' is compared whole.
            Dim LaysVorhanden As Array = obj.Layer.ToString.Split("_"c)
            Dim LayRegion As String = obj.Layer.ToString
            Dim AußInnGefunden As Boolean
            If Außenkontur And LaysVorhanden(LaysVorhanden.Length - 1) = "01" Then AußInnGefunden = True
            If Not Außenkontur And LaysVorhanden(LaysVorhanden.Length - 1) = "02" Then AußInnGefunden = True


            If AußInnGefunden = True Then

                Select Case obj.ObjectName
                    Case "AcDb2dPolyline", "AcDbPolyline"
                        ' Open polylines fall through untouched, and Nothing is returned for them.
                        If obj.Closed Then
                            ' The segments are used as the region boundary and deleted afterwards.
                            ' The polyline is deleted only once the region exists.
                            Dim objExl As Object = obj.explode
                            ' The exploded segments are copied into a typed array because
                            ' AddRegion takes an array of AcadObject.
                            Dim objArr(objExl.Length - 1) As BricscadDb.AcadObject
                            For i As Short = 0 To objExl.Length - 1
                                objArr(i) = objExl(i)
                            Next
                            ' Only the first region returned gets the layer and is passed back. If
                            ' no region can be made, the segments go again and the polyline stays,
                            ' as an open one does.
                            Dim arrFlächen As Array
                            Try
                                arrFlächen = Definitionen.BCadObj.ActiveDocument.ModelSpace.AddRegion(objArr)
                            Catch ex As Exception
                                For i As Short = 0 To objExl.Length - 1
                                    objArr(i).Delete()
                                Next
                                ' The rethrow hands the failure to the outer Catch after the
                                ' segments have been removed, so no loose segments stay in model
                                ' space.
                                Throw
                            End Try
                            ' The polyline is deleted only after AddRegion succeeded. Up to that
                            ' point, a failure still leaves it in the drawing.
                            obj.delete()
                            arrFlächen(0).Layer = LayRegion
                            arrFlächen(0).Update()
                            Umwandeln2Din3D = arrFlächen(0)

                            Umwandeln2Din3D.Layer = LayRegion
                            For i As Short = 0 To objExl.Length - 1
                                objArr(i).Delete()
                            Next
                        End If


                    Case "AcDbCircle"
                        ' A circle is a closed curve by itself, so it is passed to AddRegion on
                        ' its own and deleted after the region exists.
                        Dim objArr(0) As BricscadDb.AcadObject
                        objArr(0) = obj
                        Dim arrFlächen As Array = Definitionen.BCadObj.ActiveDocument.ModelSpace.AddRegion(objArr)
                        arrFlächen(0).Layer = LayRegion

                        arrFlächen(0).Update()
                        obj.delete()
                        Umwandeln2Din3D = arrFlächen(0)

                    Case "AcDbRegion"
                        ' An existing region is replaced by its copy, so the caller always
                        ' receives a new object and the original is removed.
                        Umwandeln2Din3D = obj.copy()
                        obj.delete()
                End Select
            End If

        Catch ex As Exception
        End Try

    End Function
    Public Sub BuSinVordergrund()
        ' The form is made visible before the Try, so it ends up visible even if activation later
        ' fails.
        Visible = True
        Try
            ' A minimized window is restored first. The pause via BsFu.Anhalten(0.5) comes before
            ' AppActivate, which looks the window up by the title set in SprachUpdate. Errors from
            ' these steps are ignored.
            If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
            Me.Refresh()
            BsFu.Anhalten(0.5)
            AppActivate(Text)
            Me.Refresh()
            Me.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub WSmin()
        ' The state before minimizing is kept in FensterVorBib so WSvor can restore it. Calling
        ' WSvor without WSmin first applies whatever FensterVorBib last held.
        FensterVorBib = Me.WindowState
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Public Sub WSvor()
        Me.WindowState = FensterVorBib
    End Sub

    Private Sub DIA_ListeAk()
        ' The occupied colour (HFB) and free colour (HFF) are read as stored ARGB integers. A
        ' value that CInt cannot convert throws before the grid is touched.
        Dim BFarbe As Color = Color.FromArgb(CInt(Reg.Lesen("Einstellungen", "HFB")))
        Dim FFarbe As Color = Color.FromArgb(CInt(Reg.Lesen("Einstellungen", "HFF")))

        Dim Spalte, Zeile As Short




        ' SP5 gives the number of visible columns and SP6 the number of rows. The loop below
        ' handles eight slots in each direction.
        Dim SpaltenZahl As Short = Convert.ToInt16(SP5.Value)
        Dim ZeilenZahl As Short = Convert.ToInt16(SP6.Value)

        ' The grid is hidden while its sizes and pictures change, so it is not redrawn cell by
        ' cell, and it is shown again at the end.
        SLD.Visible = False
        BsFu.Anhalten(0.05)
        SC1.Panel1.BackColor = BFarbe
        Dim i As Short = 0

        ' Slots below the requested count get 12.5, which is 100 divided by eight, and the rest
        ' get 0. For example, 3 rows leaves rows 3 to 7 at height 0. The loop expects exactly
        ' eight row and column styles.
        Do
            If ZeilenZahl <= i Then
                SLD.RowStyles(i).Height = 0
            Else
                SLD.RowStyles(i).Height = 12.5
            End If
            If SpaltenZahl <= i Then
                SLD.ColumnStyles(i).Width = 0
            Else
                SLD.ColumnStyles(i).Width = 12.5
            End If
            i = i + 1
        Loop Until i = 8
        i = 0

        Dim Pfad As String

        Dim Img(3) As String
        Img(0) = ".WMF"
        Img(1) = ".DWG"
        Img(2) = ".ASK"
        Img(3) = ".INFO"

        ' The file prefix is built from the selected SVL row: its path, DateiKennung, the chosen
        ' entry in SVL_SNgewählt, and a trailing "_". This needs one selected row, or
        ' SelectedRows(0) throws.
        Pfad = (SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString + DateiKennung) + SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value.ToString + "_"
        Dim ImgName As String
        Dim boWMF, boDWG, boASK, boINFO As Boolean

        ' The counter i keeps rising across rows, so each cell's number is row times column count
        ' plus column. With 3 columns, row 1, column 2 gets number 5.
        For Zeile = 0 To ZeilenZahl - 1
            For Spalte = 0 To SpaltenZahl - 1
                If SLD.RowStyles(Zeile).Height = 12.5 Then
                    ' The number is padded to five digits, so cell 5 looks for files named like
                    ' "…_00005" with the extensions listed in Img.
                    ImgName = Pfad + i.ToString.PadLeft(5, "0"c)
                    Dim p As PictureBox = CType(SLD.GetControlFromPosition(Spalte, Zeile), PictureBox)

                    ' The base name goes into Tag so the picture box can later be tied back to its
                    ' files.
                    p.Tag = ImgName
                    ' The cell's previous picture is released before it gets the new one.
                    If p.Image IsNot Nothing Then p.Image.Dispose()
                    ' Four file checks decide what the cell shows. An occupied cell is one where
                    ' at least one of the four files exists.
                    boWMF = File.Exists(ImgName + Img(0))
                    boDWG = File.Exists(ImgName + Img(1))
                    boASK = File.Exists(ImgName + Img(2))
                    boINFO = File.Exists(ImgName + Img(3))

                    ' If none of the files exist, the cell is free: it gets the free colour and no
                    ' picture.
                    If (Not boWMF) And (Not boDWG) And (Not boASK) And (Not boINFO) Then
                        p.BackColor = FFarbe
                        p.Image = Nothing
                        p.Refresh()
                    ElseIf boWMF And boDWG Then
                        p.BackColor = BFarbe
                        p.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(ImgName + Img(0))))
                    ElseIf boWMF And boASK Then
                        p.BackColor = BFarbe
                        p.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(ImgName + Img(0))))
                    ElseIf Not boWMF Then
                        p.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Reg.Lesen("Pfad", "App") & "ErrorWMF.wmf")))
                    ElseIf Not boDWG Or Not boASK Then
                        p.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Reg.Lesen("Pfad", "App") & "ErrorDWG.wmf")))
                    Else
                        p.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Reg.Lesen("Pfad", "App") & "Error.wmf")))
                    End If
                End If
                i = i + 1
            Next Spalte
        Next Zeile

        ' After the fill, PB1 is marked by DiaMarkieren, so the first cell always starts out
        ' marked.
        BsFu.Anhalten(0.05)
        DiaMarkieren(PB1)
        SLD.Visible = True
    End Sub


End Class
