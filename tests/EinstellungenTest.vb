''' <summary>Info, program and registration tabs and the main window's placement.</summary>
Public Class EinstellungenTest
    ''' <summary>Closes the main window (its FormClosing saves) and starts the program again.</summary>
    Private Function Neustart(B As BusManger18.BuS, ParamArray Antworten As DialogResult()) As BusManger18.BuS
        ' Under the test host the start may show the program's message about its parameters first.
        If Meldungen.Any(Function(m) m.Contains("VersionsArt")) Then Antworte(DialogResult.OK)
        ' The answers are queued for the dialogs of the coming start; for example Neustart(B, Yes)
        ' answers the question about the standard blocks.
        Antworte(Antworten)
        ' Closing runs FormClosing, which saves the settings that the next Starten reads.
        B.Close()
        Return Starten()
    End Function

    <Fact>
    Public Sub Info_zeigt_Produkt_Version_Lizenz_und_Pfade()
        Neu()
        Dim B = Starten()
        ' Every part must appear somewhere in the info text: product name, assembly version,
        ' version text, help and program paths, and the block path.
        For Each Teil In {"B&S Manager 18 - 32Bit", GetType(BusManger18.BuS).Assembly.GetName().Version.ToString, Sicherheit.Versionstext(0),
                          CStr(Reg.Lesen("Pfad", "App")), CStr(Reg.Lesen("Pfad", "Hilfe")), BlockPfad()}
            Assert.Contains(Teil, B.InfoBeschreibung.Text)
        Next
    End Sub

    <Fact>
    Public Sub Sprache_wechselt_alle_Fenster_und_bleibt()
        Neu()
        Dim B = Starten()
        Dim Deutsch = B.tabOp_Demo.Text
        B.Sprache_E.Checked = True
        Assert.Equal(1, CInt(Reg.Lesen("Einstellungen", "SpracheNr")))
        ' Choice 1 writes SpracheNr = 1, and the new tab text must be a line of SP1.TXT in the
        ' program path.
        Assert.Equal(File.ReadAllLines(CStr(Reg.Lesen("Pfad", "App")) & "SP1.TXT").Contains(B.tabOp_Demo.Text), True)
        Assert.NotEqual(Deutsch, B.tabOp_Demo.Text)
        ' The help and zoom windows change their titles along with the main window.
        Assert.Equal(Sp.Hilfe(0) & " - " & B.Text, Fenster.Hilfe.Text)
        Assert.Equal(Sp.Zoom(0) & "  -  " & B.Text, Fenster.ZoomWmf.Text)
        B = Neustart(B)
        Assert.True(B.Sprache_E.Checked)
        Assert.Equal(Sp.Ts(0), B.tabOp_Demo.Text)
        B.Sprache_D.Checked = True
        Assert.Equal(Deutsch, B.tabOp_Demo.Text)
    End Sub

    <Fact>
    Public Sub Fenster_vorne_und_Standardblöcke_beim_nächsten_Start()
        Neu()
        Dim B = Starten()
        Dim Seite = BlockPfad() & "ASK-Eldabex-Registrierung\AskPbl_4 Drehen-3D-Länge-Festkörper_.TXT"
        ' The default copy under the Vorgaben path is what the check at start puts back.
        Dim Vorgabe = File.ReadAllText(CStr(Reg.Lesen("Pfad", "Vorgaben")) & "ASK-Eldabex-Registrierung\AskPbl_4 Drehen-3D-Länge-Festkörper_.TXT")
        B.PgFensterVordergrund.Checked = True
        Assert.True(B.TopMost)
        ' Replace (Yes) copies over the changed file; Ignore (No) keeps it.
        File.WriteAllText(Seite, "geändert")
        ' After the restart with Yes the page equals the default again and the check box is
        ' cleared, while TopMost is kept; with No the changed text stays.
        B.PgBeimStartPrüfen.Checked = True
        B = Neustart(B, DialogResult.Yes)
        Assert.Contains(Sp.Info(15) & vbNewLine, String.Join("|", Meldungen))
        Assert.Equal(Vorgabe, File.ReadAllText(Seite))
        Assert.True(B.TopMost)
        Assert.False(B.PgBeimStartPrüfen.Checked)
        File.WriteAllText(Seite, "geändert")
        B.PgBeimStartPrüfen.Checked = True
        B = Neustart(B, DialogResult.No)
        Assert.Equal("geändert", File.ReadAllText(Seite))
    End Sub

    <Fact>
    Public Sub Registrierung_Felder_und_Code()
        Neu()
        Dim B = Starten()
        Dim Felder As New List(Of Tuple(Of Control, String)) From {
            Tuple.Create(Of Control, String)(B.regFirmaW, "Firma"), Tuple.Create(Of Control, String)(B.regAnredeW, "Anrede"),
            Tuple.Create(Of Control, String)(B.regVornamenW, "Vornamen"), Tuple.Create(Of Control, String)(B.regNamenW, "Namen"),
            Tuple.Create(Of Control, String)(B.regStrasseW, "Strasse"), Tuple.Create(Of Control, String)(B.regPzlW, "PLZ"),
            Tuple.Create(Of Control, String)(B.regOrtW, "Ort"), Tuple.Create(Of Control, String)(B.regLandW, "Land"),
            Tuple.Create(Of Control, String)(B.regEmailW, "eMail"), Tuple.Create(Of Control, String)(B.regHaendlerW, "Haendler"),
            Tuple.Create(Of Control, String)(B.regBemW, "Bem")}
        ' Enter is sent through OnKeyPress and must move focus to the next field in the list; the
        ' last field has no next one, so it is skipped.
        Dim Taste = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For i = 0 To Felder.Count - 1
            Felder(i).Item1.Text = "Wert " & Felder(i).Item2
            Assert.Equal("Wert " & Felder(i).Item2, Reg.AskLesen("REG", Felder(i).Item2))
            If i < Felder.Count - 1 Then
                Taste.Invoke(Felder(i).Item1, {New KeyPressEventArgs(ChrW(13))})
                Dim Aktiv As Control = B
                ' The focused control is found by following ActiveControl down through the nested
                ' containers until a control is no ContainerControl.
                Do While TypeOf Aktiv Is ContainerControl
                    Aktiv = CType(Aktiv, ContainerControl).ActiveControl
                Loop
                Assert.Same(Felder(i + 1).Item1, Aktiv)
            End If
        Next
        ' The code's prefix picks the key, AKBS for AKCODE and REBS for RECODE; neither code makes
        ' the version registered, and "xyz" empties both keys.
        B.regCodeW.Text = "AKBS-1234"
        Assert.Equal("AKBS-1234", Reg.Lesen("BuS", "AKCODE"))
        B.regCodeW.Text = "REBS-5678"
        Assert.Equal("REBS-5678", Reg.Lesen("BuS", "RECODE"))
        Assert.Equal(0, Definitionen.VersionsNr)
        Assert.EndsWith(Sicherheit.Versionstext(0), B.Text)
        B.regCodeW.Text = "xyz"
        Assert.Equal({"", ""}, {Reg.Lesen("BuS", "AKCODE"), Reg.Lesen("BuS", "RECODE")})
        ' The defaults of the next start leave a stored field as it is, a zero too.
        Reg.AskSchreiben("REG", "PLZ", 0)
        BsFu.Init()
        Assert.Equal(0, Reg.AskLesen("REG", "PLZ"))
    End Sub

    <Fact>
    Public Sub Fensterlage_übersteht_Neustart()
        Neu()
        Dim B = Starten()
        B.SetBounds(150, 120, 900, 600)
        ' Window bounds and both splitter positions must come back unchanged after the restart,
        ' and the window must be in the Normal state.
        CType(B.Controls.Find("SC1", True)(0), SplitContainer).SplitterDistance = 600
        B.SC2.SplitterDistance = 150
        B = Neustart(B)
        Assert.Equal(New Drawing.Rectangle(150, 120, 900, 600), B.Bounds)
        Assert.Equal({600, 150}, {CType(B.Controls.Find("SC1", True)(0), SplitContainer).SplitterDistance, B.SC2.SplitterDistance})
        Assert.Equal(FormWindowState.Normal, B.WindowState)
    End Sub
End Class
