''' <summary>The CAD jobs (insert, create, open, measure, CAD tab) through the BricsCAD stand-in.</summary>
Public Class CadTest
    ''' <summary>
    ''' Page prefix of the block files below BlockPfad(); Block appends the five-digit cell number,
    ''' so the grid's second cell PB2 is block 1 (_00001) and PB1 is block 0.
    ''' </summary>
    Private Const Seite As String = "ASK-Eldabex-Registrierung\AskPbl_4 Drehen-3D-Länge-Festkörper_"

    ''' <summary>The program started afresh, then a test block (DWG, preview) put in cell 2 of the start page.</summary>
    Private Function StartenMitBlock() As BusManger18.BuS
        Neu()
        AcadApplication.Running = Nothing
        Dim B = Starten()
        ' Start-up messages are dropped here because several tests compare the whole list, such as
        ' exactly {Sp.CAD(7)} after starting CAD.
        Meldungen.Clear()
        ' Three arbitrary bytes are enough for the DWG, as the tests check only which files exist
        ' and which paths reach the command line.
        File.WriteAllBytes(Block(1) & ".DWG", {1, 2, 3})
        File.Copy(Reg.Lesen("Pfad", "App") & "ErrorWMF.wmf", Block(1) & ".WMF")
        Return B
    End Function

    ''' <summary>
    ''' Path without extension; for example Block(1) is BlockPfad() &amp; Seite &amp; "00001", and
    ''' callers append .DWG, .WMF or .ASK.
    ''' </summary>
    Private Function Block(Nr As Integer) As String
        Return BlockPfad() & Seite & Nr.ToString("00000")
    End Function

    ''' <summary>Clicks a cell of the grid as the user does (Click, then DoubleClick if asked).</summary>
    Private Sub Klicken(Bild As PictureBox, Optional Doppelt As Boolean = False)
        ' Calls the protected OnClick or OnDoubleClick on Control by reflection, which runs the
        ' handlers attached to those events as a real click would.
        Dim Auslösen = Sub(Name As String) GetType(Control).GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bild, {EventArgs.Empty})
        Auslösen("OnClick")
        If Doppelt Then Auslösen("OnDoubleClick")
    End Sub

    ''' <summary>Registered full version, BricsCAD started from the CAD tab.</summary>
    Private Function BricsCAD(B As BusManger18.BuS) As AcadApplication
        ' Without VersionsNr = 2 every CAD job ends in the message Sp.BuS(15), as the first test
        ' shows.
        Definitionen.VersionsNr = 2
        B.tabOp.SelectedTab = B.tabOp_CAD
        B.CAD_Start.PerformClick()
        Assert.True(Warten(Function() AcadApplication.Running IsNot Nothing AndAlso AcadApplication.Running.Visible, 5))
        Return AcadApplication.Running
    End Function

    Private Function Befehle(App As AcadApplication) As String
        ' The command line is never cleared here, so the result holds every command sent so far;
        ' tests clear it when they look at a later job alone.
        Return String.Join(vbLf, App.CommandLine)
    End Function

    <Fact>
    Public Sub Unregistriert_enden_die_CAD_Aufträge_in_der_Meldung()
        Dim B = StartenMitBlock()
        Klicken(B.PB2) : B.mDIA_Einfügen.PerformClick()
        B.mDIA_Öffnen.PerformClick()
        Klicken(B.PB1, True)
        B.tabOp.SelectedTab = B.tabOp_CAD
        B.CAD_Menü.PerformClick()
        B.InsUnitsAK.PerformClick()
        ' Five jobs were tried (insert, open, double-click on an empty cell, CAD menu, insertion
        ' units), and each gave only Sp.BuS(15); none started a CAD instance.
        Assert.Equal(Enumerable.Repeat(Sp.BuS(15), 5), Meldungen)
        Assert.Null(AcadApplication.Running)
    End Sub

    <Fact>
    Public Sub CAD_Start_startet_BricsCAD_sichtbar_nach_der_Meldung()
        Dim B = StartenMitBlock()
        Dim App = BricsCAD(B)
        Assert.Equal({Sp.CAD(7)}, Meldungen)
        Assert.Equal(1, App.Documents.Count)
    End Sub

    <Fact>
    Public Sub Einfügen_sendet_LISP_mit_Pfad_Maßstab_Winkel_Optionen_und_stellt_ATTREQ_und_BKS_zurück()
        Dim B = StartenMitBlock()
        Dim App = BricsCAD(B)
        ' Insertion units 0, scale 2.5 and angle 45 show up in the insert call as "2.5 2.5 45";
        ' the checked options add the _rotate and _explode calls asserted below.
        B.InsUnits.SelectedIndex = 0 : B.ScaleW.Value = 2.5D : B.SP8.Value = 45
        B.SP2.Checked = True : B.SP7.Checked = True : B.SP9_0.Checked = True
        ' The UCS origin set here is asserted to be (5,5,0) again after the insert, so whatever
        ' the job does to the UCS is undone.
        App.ActiveDocument.SetVariable("UCSORG", New Double() {5, 5, 0})
        Klicken(B.PB2) : B.mDIA_Einfügen.PerformClick()
        Dim Lisp = Befehle(App)
        ' Backslashes become slashes and the doubled quotes are VB escapes, so the LISP text is
        ' (command"_insert""<path>.DWG""\\" 2.5 2.5 45).
        Assert.Contains("(command""_insert""""" & Block(1).Replace("\", "/") & ".DWG""""\\"" 2.5 2.5 45)", Lisp)
        Assert.Contains("(command""_rotate""", Lisp)
        Assert.Contains("(command""_explode""(entlast))", Lisp)
        Assert.Equal(1S, App.ActiveDocument.GetVariable("ATTREQ"))
        Assert.Equal({5.0, 5.0, 0.0}, App.ActiveDocument.GetVariable("UCSORG"))
        Assert.True(CAD.Layer0Setzen())
        ' SP9_2 switches the insert to _BMINSERT followed by _bmlocalize, and SP9_3 switches it to
        ' _BIMINSERT; Contains works because the command line still holds the earlier inserts.
        B.SP9_2.Checked = True : B.mDIA_Einfügen.PerformClick()
        Assert.Contains("_BMINSERT", Befehle(App))
        Assert.Contains("(command""_bmlocalize""(entlast)"""") ", Befehle(App))
        B.SP9_3.Checked = True : B.mDIA_Einfügen.PerformClick()
        Assert.Contains("_BIMINSERT", Befehle(App))
        ' The first message is the start message; none of the three inserts may add another.
        Assert.Empty(Meldungen.Skip(1))
    End Sub

    <Fact>
    Public Sub Einfügen_ohne_DWG_wandelt_die_ASK_Datei_und_ohne_Zeichnung_kommt_die_Meldung()
        Dim B = StartenMitBlock()
        Dim App = BricsCAD(B)
        ' With only an ASK file, insert writes a DWG for the call, sends its path and removes it
        ' again, leaving the ASK bytes unchanged.
        File.Move(Block(1) & ".DWG", Block(1) & ".ASK")
        File.WriteAllBytes(Block(1) & ".ASK", {9, 9, 9, 7, 9, 9, 9, 9, 9, 0, 17, 9})
        Klicken(B.PB2) : B.mDIA_Einfügen.PerformClick()
        Assert.Contains("""" & Block(1).Replace("\", "/") & ".DWG""", Befehle(App))
        Assert.False(File.Exists(Block(1) & ".DWG"))
        Assert.Equal({9, 9, 9, 7, 9, 9, 9, 9, 9, 0, 17, 9}, File.ReadAllBytes(Block(1) & ".ASK"))
        ' A file of a newer format is refused, and ATTREQ is set back all the same.
        File.WriteAllBytes(Block(1) & ".ASK", {9, 9, 9, 7, 9, 9, 9, 9, 9, 0, 18, 9})
        B.mDIA_Einfügen.PerformClick()
        Assert.Equal(Sp.CAD(38), Meldungen.Last)
        Assert.Equal(1S, App.ActiveDocument.GetVariable("ATTREQ"))
        ' An empty document list means no drawing is open, which gives the German message checked
        ' next.
        App.Documents.Items.Clear()
        B.mDIA_Einfügen.PerformClick()
        Assert.Contains("es ist keine Zeichnung geöffnet", Meldungen.Last)
    End Sub

    <Fact>
    Public Sub Anlegen_sendet_BS_MakeBlock_löscht_alte_Dateien_und_schaltet_Layer_zurück()
        Dim B = StartenMitBlock()
        Dim App = BricsCAD(B)
        Dim Layer = App.ActiveDocument.Layers.Add("CONSTRUCTION")
        ' Creating on a cell that already holds a block deletes its DWG and WMF and sends the new
        ' DWG path.
        Klicken(B.PB2) : B.mDIA_Erstellen.PerformClick()
        Assert.False(File.Exists(Block(1) & ".DWG") OrElse File.Exists(Block(1) & ".WMF"))
        Assert.Contains(Block(1).Replace("\", "/") & ".DWG", Befehle(App))
        App.CommandLine.Clear()
        ' A double-click on the empty cell PB1 creates block 0: BS_MakeBlock is defined with
        ' _wblock and _WMFOUT to _00000, then called, and Sp.BuS(5) closes the text.
        Klicken(B.PB1, True)
        Dim Lisp = Befehle(App)
        Assert.Contains("(defun BS_MakeBlock", Lisp)
        Assert.Contains("(command""_wblock"" """ & Block(0).Replace("\", "/") & ".DWG""", Lisp)
        Assert.Contains("(COMMAND""_WMFOUT""""" & Block(0).Replace("\", "/") & ".Wmf"")", Lisp)
        Assert.Contains(vbLf & "(BS_MakeBlock) " & vbLf, Lisp)
        Assert.EndsWith(Sp.BuS(5), Lisp)
        ' The layer added above must be off after the job.
        Assert.False(Layer.LayerOn)
    End Sub

    <Fact>
    Public Sub Öffnen_öffnet_die_DWG_und_meldet_eine_fehlende()
        Dim B = StartenMitBlock()
        Dim App = BricsCAD(B)
        Klicken(B.PB2) : B.mDIA_Öffnen.PerformClick()
        ' After the file is deleted, open reports Sp.Fe(8) with the path, and the count stays at
        ' 2: the start document plus the one opened here.
        Assert.Equal(Block(1) & ".DWG", App.ActiveDocument.Name)
        File.Delete(Block(1) & ".DWG")
        B.mDIA_Öffnen.PerformClick()
        Assert.Equal(Sp.Fe(8) & vbNewLine & Block(1) & ".DWG", Meldungen.Last)
        Assert.Equal(2, App.Documents.Count)
    End Sub

    <Fact>
    Public Sub Messen_schreibt_die_Länge_begrenzt_in_LG_Wert()
        Dim B = StartenMitBlock()
        BricsCAD(B)
        B.tabOp.SelectedTab = B.tabOp_Listen
        ' Two queued points (0,0,0) and (3,4,0) are 5 apart; the later distance of 200000 is
        ' clamped to LG_Wert.Maximum.
        AcadUtility.PickedPoints.Enqueue({0, 0, 0}) : AcadUtility.PickedPoints.Enqueue({3, 4, 0})
        B.LG_Messen.PerformClick()
        Assert.Equal(5D, B.LG_Wert.Value)
        AcadUtility.PickedPoints.Enqueue({0, 0, 0}) : AcadUtility.PickedPoints.Enqueue({200000, 0, 0})
        B.LG_Messen.PerformClick()
        Assert.Equal(B.LG_Wert.Maximum, B.LG_Wert.Value)
        ' The queue is empty now; the window stays visible and the value keeps the maximum.
        B.LG_Messen.PerformClick()
        Assert.True(B.Visible)
        Assert.Equal(B.LG_Wert.Maximum, B.LG_Wert.Value)
    End Sub

    <Fact>
    Public Sub CAD_Menü_schreibt_die_mns_Datei_und_lädt_sie_Einfügeeinheit_wird_gemeldet()
        Dim B = StartenMitBlock()
        Dim App = BricsCAD(B)
        B.CAD_Menü.PerformClick()
        ' The menu file goes to AppDataPfad and is loaded through _MENULOAD with a slash path,
        ' after which the pop-up is inserted with menucmd.
        Dim Mns = Reg.Lesen("Pfad", "AppDataPfad") & "BusManger18.mns"
        Dim Inhalt = File.ReadAllText(Mns)
        Assert.Contains("***MENUGROUP=BuS_Manger", Inhalt)
        Assert.Contains("***TOOLBARS", Inhalt)
        Assert.Contains("***HELPSTRINGS" & vbCrLf & "ID_TE_START [" & Sp.CAD(10) & "]", Inhalt)
        Assert.Contains("(command""_MENULOAD""""" & Mns.Replace("\", "/") & """) ", Befehle(App))
        Assert.Contains("(menucmd""P1=+BuS_Manger.pop1"") ", Befehle(App))
        Assert.Equal(Sp.CAD(44), Meldungen.Last)
        B.InsUnitsAK.PerformClick()
        ' The units message ends with a tab, the text of InsUnits item 4 and "(4)".
        Assert.EndsWith(vbTab & B.InsUnits.Items(4).ToString & " (4)", Meldungen.Last)
    End Sub

    <Fact>
    Public Sub CAD_Tab_speichert_Einstellungen_und_meldet_nicht_registrierte_Version()
        Neu()
        Dim B = Starten()
        Meldungen.Clear()
        B.tabOp.SelectedTab = B.tabOp_CAD
        ' The index is cleared while aktuall is False, so that only the following choice of index
        ' 0 leaves a message, the single Sp.CAD(41).
        B.aktuall = False : B.CAD_VL2.SelectedIndex = -1 : B.aktuall = True
        B.CAD_VL2.SelectedIndex = 0
        Assert.Equal({Sp.CAD(41)}, Meldungen)
        ' Each change is checked in the registry straight away, with no save step in between.
        B.InsUnits.SelectedIndex = 2 : B.ScaleW.Value = 3D
        B.CAD_Layer0Ein.Checked = False : B.CAD_AttEditAnzeigen.Checked = False : B.CAD_AttinVor.Checked = True
        Assert.Equal(2, CInt(Reg.Lesen("CAD", "InsUnits")))
        Assert.Equal(3D, CDec(Reg.Lesen("CAD", "Scale")))
        Assert.False(CBool(Reg.Lesen("Einstellungen", "Layer0")))
        Assert.False(CBool(Reg.Lesen("Einstellungen", "AttEditAnzeigen")))
        Assert.True(CBool(Reg.Lesen("Einstellungen", "AttinVor")))
    End Sub
End Class
