''' <summary>
''' Issue 3: the main toolbar STm, the compact view's choosers, the update buttons and Esc in the
''' e-mail window, each used as a user does.
''' </summary>
Public Class WerkzeugleisteTest
    <Fact>
    Public Sub Ansicht_Fenster_und_Tabtexte_schalten_um()
        Neu()
        Dim B = Starten()
        ' mnuTsErw switches between the compact toolbar choosers and the full tab view, storing
        ' BuS/TsErw each time.
        B.mnuTsErw.PerformClick()
        Assert.False(CBool(Reg.Lesen("BuS", "TsErw")))
        Assert.True(B.mnuTsSVL.Visible AndAlso Not B.tabOp.Visible)
        B.mnuTsErw.PerformClick()
        Assert.True(CBool(Reg.Lesen("BuS", "TsErw")))
        Assert.True(B.tabOp.Visible AndAlso Not B.mnuTsSVL.Visible)
        ' TsFix stores True and removes the window's border.
        B.mnuTsFix.PerformClick()
        Assert.True(CBool(Reg.Lesen("BuS", "TsFix")))
        Assert.Equal(FormBorderStyle.None, B.FormBorderStyle)
        ' Options blanks every tab text; a second click brings them back, checked on the update
        ' tab's text.
        B.mnuTsOptionen.PerformClick()
        Assert.All(B.tabOp.TabPages.Cast(Of TabPage), Sub(S) Assert.Equal("", S.Text))
        B.mnuTsOptionen.PerformClick()
        Assert.Equal(Sp.Ein(4), B.tabOp_Update.Text)
        ' Without a window manager X11 keeps every window normal, so only the clicks run here.
        B.mnuTsMax.PerformClick()
        B.mnuTsMin.PerformClick()
    End Sub

    <Fact>
    Public Sub Hilfe_Bibliothek_und_Schließen()
        Neu()
        Dim B = Starten()
        ' Kept before closing, so the check at the end can see that the start window has closed as
        ' well.
        Dim S = Fenster._start
        B.mnuTsHilf.PerformClick()
        Dim Offen As Boolean
        ' The library button returns only once its window closes, so a timer closes any visible
        ' library window and records that one opened.
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               For Each F In Application.OpenForms.OfType(Of OnlineBibliothek).Where(Function(x) x.Visible).ToList()
                                   Offen = True : F.Close()
                               Next
                           End Sub
        T.Start()
        B.mnuTsOnlineBil.PerformClick()
        T.Dispose()
        Assert.True(Offen)
        ' Aus closes the main window and the start window; Warten lets the message loop run until
        ' both are gone.
        B.mnuTsAus.PerformClick()
        Assert.True(Warten(Function() B.IsDisposed AndAlso Not Application.OpenForms.Cast(Of Form).Contains(S)))
    End Sub

    <Fact>
    Public Sub Auswahllisten_laden_Ordner_und_Seite()
        Neu()
        Dim B = Starten()
        Dim Ordner = BlockPfad() & "Zweiter"
        Directory.CreateDirectory(Ordner)
        Dim Seite = File.ReadAllText(BlockPfad() & "ASK-Eldabex-Registrierung\AskPbl_4 Drehen-3D-Länge-Festkörper_.TXT")
        File.WriteAllText(Ordner & "\AskPbl_Z1_.TXT", Seite)
        B.SVL_Hinzu(Ordner)
        ' Z2 and Z3 are written after the folder was added. Choosing the folder in the compact
        ' chooser therefore reads it from disk again and lists all three pages.
        File.WriteAllText(Ordner & "\AskPbl_Z2_.TXT", Seite)
        File.WriteAllText(Ordner & "\AskPbl_Z3_.TXT", Seite)
        B.mnuTsErw.PerformClick()
        B.mnuTsSVL.SelectedItem = "Zweiter"
        Assert.Equal("Zweiter", B.SVL.SelectedRows(0).Cells("SVL_Bezeichnung").Value)
        Assert.Equal({"Z1", "Z2", "Z3"}, B.mnuTsSNL.Items.Cast(Of String))
        ' Choosing Z2 in the page chooser selects that single row and remembers it in the folder's
        ' SVL_SNgewählt.
        B.mnuTsSNL.SelectedItem = "Z2"
        Assert.Equal("Z2", B.SNL.SelectedRows.Cast(Of DataGridViewRow).Single().Cells(0).Value)
        Assert.Equal("Z2", B.SVL.SelectedRows(0).Cells("SVL_SNgewählt").Value)
    End Sub

    <Fact>
    Public Sub Update_Option_gespeichert_und_Prüfung_meldet()
        Neu()
        Dim B = Starten()
        B.tabOp.SelectedTab = B.tabOp_Update
        ' Flipping the check box writes Update/Prüfen at once. The one-off check then shows
        ' exactly one message, whatever its result.
        B.UpdatePrüfen.Checked = Not B.UpdatePrüfen.Checked
        Assert.Equal(B.UpdatePrüfen.Checked, CBool(Reg.Lesen("Update", "Prüfen")))
        Meldungen.Clear()
        B.UpdateDatenEinmalPrüfen.PerformClick()
        Assert.Single(Meldungen)
    End Sub

    <Fact>
    Public Sub CAD_Knöpfe_ohne_Lizenz_melden_Registrierung()
        Neu()
        Dim B = Starten()
        Meldungen.Clear()
        ' With version 0, each of the four CAD buttons shows Sp.BuS(15).
        For Each Knopf In {B.mnuTsOK, B.mnuTsNeu, B.mnuTsBereinig, B.mnuTsAttListe}
            Knopf.PerformClick()
        Next
        Assert.Equal(Enumerable.Repeat(Sp.BuS(15), 4), Meldungen)
    End Sub

    <Fact>
    Public Sub CAD_Knöpfe_mit_Lizenz_erreichen_BricsCAD()
        Neu()
        Dim B = Starten()
        ' Version 2 lets the buttons act on the AcadApplication created here. The chosen cell's
        ' empty .DWG is the file the insert names.
        Definitionen.VersionsNr = 2
        Dim App As New BricscadApp.AcadApplication
        File.WriteAllBytes(B.DiaSelectObj.Tag & ".DWG", {})
        B.mnuTsOK.PerformClick()
        B.mnuTsNeu.PerformClick()
        B.mnuTsBereinig.PerformClick()
        B.mnuTsAttListe.PerformClick()
        ' Running is a shared field, cleared after the four clicks.
        BricscadApp.AcadApplication.Running = Nothing
        ' The commands the program sent are read from App.CommandLine: an insert of a .DWG, a
        ' purge, and an attribute export. New leaves two documents.
        Assert.Contains(App.CommandLine, Function(c) c.Contains("_insert") AndAlso c.Contains(".DWG"))
        Assert.Equal(2, App.Documents.Count)
        Assert.Contains("_-PURGE _All * _No ", App.CommandLine)
        Assert.Contains("_ATTEXT ", App.CommandLine)
    End Sub

    <Fact>
    Public Sub Esc_schließt_eMail_Fenster()
        Neu()
        Dim F As New eMailAnzeige
        F.Show()
        ' The key reaches the focused control first (no window manager here gives the focus).
        Dim Taste = Message.Create(F.ToolStrip.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
        GetType(Control).GetMethod("ProcessKeyMessage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.ToolStrip, {Taste})
        Assert.True(F.IsDisposed)
    End Sub
End Class
