''' <summary>Folder list SVL and page list SNL of the main window, on folders and pages the tests make.</summary>
Public Class ListenTest
    ''' <summary>Makes a folder under the block folder with the given pages (columns 3, rows 2) and
    ''' returns it as the folder dialog hands it (no trailing separator).</summary>
    Private Function Ordner(Name As String, ParamArray Seiten As String()) As String
        ' The folder name is appended straight to BlockPfad, so that path ends in a separator. Any
        ' backslashes become '/', so the folder and its files are made on this file system.
        Dim Pfad = BlockPfad().Replace("\"c, "/"c) & Name
        Directory.CreateDirectory(Pfad)
        For Each S In Seiten
            File.WriteAllLines(Pfad & "/AskPbl_" & S & "_.TXT", {S, "", "False", "False", "False", "3", "2", "True", "0", "True", "False", "False", "False"})
        Next
        ' No separator is added here. The list adds a backslash when it stores the path, as the
        ' SVL_Pfad check shows.
        Return Pfad
    End Function

    Private Sub Wähle(Liste As DataGridView, Zeile As Integer)
        ' Moves the current cell to the row's first column, as a click would, so the program's own
        ' reaction to the change runs.
        Liste.CurrentCell = Liste.Rows(Zeile).Cells(0)
    End Sub

    Private Function Zeile(B As BusManger18.BuS, Bezeichnung As String) As Integer
        ' Finds a folder entry by the label in its first column. First throws if no entry has that
        ' label, which fails the test.
        Return B.SVL.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = Bezeichnung).Index
    End Function

    <Fact>
    Public Sub Ordner_hinzufügen_wählen_Pfadspalte_sortieren()
        Neu()
        Dim B = Starten()
        Dim Pfad = Ordner("Zweiter", "A", "B")
        B.SVL_Hinzu(Pfad)
        ' The added folder becomes the chosen one.
        Assert.Equal({"A", "B"}, B.SNL.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        ' Adding the same path again adds no row: the list keeps the default folder and this one,
        ' hence 2.
        B.SVL_Hinzu(Pfad)
        Assert.Equal(2, B.SVL.Rows.Count)
        Dim Z = Zeile(B, "Zweiter")
        ' The path column holds the given '/'-form path with a backslash appended.
        Assert.Equal(Pfad & "\", B.SVL.Rows(Z).Cells("SVL_Pfad").Value)
        ' Adding a folder already listed chooses its entry.
        Assert.Equal({Z}, B.SVL.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index))
        Assert.Equal({"A", "B"}, B.SNL.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        ' The compact toolbar's folder chooser shows the chosen entry's label.
        Assert.Equal("Zweiter", B.mnuTsSVL.Text)
        Dim Seite = CStr(B.SNL.SelectedRows(0).Cells(0).Value)
        ' PB1's Tag is the chosen page's file stem followed by a five-digit cell number, here
        ' 00000.
        Assert.EndsWith("AskPbl_" & Seite & "_00000", CStr(B.PB1.Tag))
        Assert.False(B.SVL_Pfad.Visible)
        ' The menu item toggles the path column, so the second click hides it again.
        B.mSVL_PfadZeigen.PerformClick()
        Assert.True(B.SVL_Pfad.Visible)
        B.mSVL_PfadZeigen.PerformClick()
        Assert.False(B.SVL_Pfad.Visible)
        ' Simulates a header click by invoking the grid's protected OnColumnHeaderMouseClick for
        ' column 0; row -1 is the header. The program sorts the list and stores the order under
        ' BuS/SVL_Sort.
        GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(B.SVL, {New DataGridViewCellMouseEventArgs(0, -1, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))})
        Assert.Equal("Descending", Reg.Lesen("BuS", "SVL_Sort"))
        ' In descending order by label, 'Zweiter' comes before the default folder, whose label
        ' starts with 'A'. The toolbar chooser is rebuilt in the same order.
        Assert.Equal("Zweiter", B.SVL.Rows(0).Cells(0).Value)
        Assert.Equal("Zweiter", B.mnuTsSVL.Items(0))
    End Sub

    <Fact>
    Public Sub Ordner_entfernen_Standard_Aufräumen_fehlender_Ordner()
        Neu()
        Dim B = Starten()
        ' Three folders join the default one, giving four rows.
        For Each N In {"Eins", "Zwei", "Drei"}
            B.SVL_Hinzu(Ordner(N, "A"))
        Next
        Wähle(B.SVL, Zeile(B, "Eins"))
        ' The first removal is answered No, so all four rows stay. The Yes that follows removes
        ' the chosen entry.
        Antworte(DialogResult.No)
        B.mSVL_Löschen.PerformClick()
        Assert.Equal(4, B.SVL.Rows.Count)
        Antworte(DialogResult.Yes)
        B.mSVL_Löschen.PerformClick()
        Assert.Equal(3, B.SVL.Rows.Count)
        ' The toolbar chooser loses the entry as well.
        Assert.DoesNotContain("Eins", B.mnuTsSVL.Items.Cast(Of String))
        ' A folder that is gone offers to drop its entry when it is chosen.
        Directory.Delete(BlockPfad() & "Zwei", True)
        ' Declining keeps the entry of the missing folder, so 3 rows remain.
        Antworte(DialogResult.No)
        Wähle(B.SVL, Zeile(B, "Zwei"))
        Assert.Equal(3, B.SVL.Rows.Count)
        ' This Yes waits in the queue: choosing 'Drei' asks nothing while its folder exists. The
        ' answer is used only when 'Zwei' is chosen again after 'Drei' is deleted.
        Antworte(DialogResult.Yes)
        Wähle(B.SVL, Zeile(B, "Drei"))
        Directory.Delete(BlockPfad() & "Drei", True)
        ' Clearing here makes Assert.Single count only the questions raised by the next choice.
        Meldungen.Clear()
        Wähle(B.SVL, Zeile(B, "Zwei"))
        ' Only the chosen entry is asked about, not the one chosen in its place.
        Assert.Single(Meldungen)
        Assert.Equal(2, B.SVL.Rows.Count)
        ' Dropping the entry also rewrites the list stored under BuS/VerzeichnisListe.
        Assert.DoesNotContain("Zwei", CStr(Reg.Lesen("BuS", "VerzeichnisListe")))
        ' Clean up drops the entries whose folder is gone.
        Antworte(DialogResult.Yes)
        ' Answered Yes, clean-up removes 'Drei', whose folder is gone, leaving only the default
        ' folder.
        B.mSVL_Aktuell.PerformClick()
        Assert.Equal({"ASK-Eldabex-Registrierung"}, B.SVL.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        B.SVL_Hinzu(Ordner("Vier", "A"))
        Antworte(DialogResult.Yes)
        ' Reset to default drops the added 'Vier', stores the standard list from Definitionen, and
        ' chooses the default folder's page again.
        B.mSVL_Standard.PerformClick()
        Assert.Equal(Definitionen.StandardVerzeichnisListe, Reg.Lesen("BuS", "VerzeichnisListe"))
        Assert.Equal(1, B.SVL.Rows.Count)
        Assert.Equal("4 Drehen-3D-Länge-Festkörper", B.SNL.SelectedRows(0).Cells(0).Value)
    End Sub

    <Fact>
    Public Sub Liste_und_Seite_je_Ordner_überstehen_Neustart()
        Neu()
        Dim B = Starten()
        B.SVL_Hinzu(Ordner("Zweiter", "A", "B"))
        Wähle(B.SVL, Zeile(B, "Zweiter"))
        ' Choosing row 1 ('B') is remembered for this folder in its SVL_SNgewählt cell, which the
        ' restart must restore.
        Wähle(B.SNL, 1)
        B.Close()
        ' Closing disposes the main window, so Starten shows the splash again and returns a fresh
        ' main window built from the registry.
        B = Starten()
        Dim Z = Zeile(B, "Zweiter")
        Assert.True(B.SVL.Rows(Z).Selected)
        Assert.Equal("B", B.SVL.Rows(Z).Cells("SVL_SNgewählt").Value)
        Assert.Equal("B", B.SNL.SelectedRows(0).Cells(0).Value)
        ' Exactly one row is selected in each list after the restore, not the restored row in
        ' addition to a default one.
        Assert.Equal({1, 1}, {B.SVL.SelectedRows.Count, B.SNL.SelectedRows.Count})
    End Sub

    <Fact>
    Public Sub Im_Explorer_öffnen_meldet_Fehler()
        Neu()
        Dim B = Starten()
        B.mSVL_Öffnen.PerformClick()
        B.mSNL_PfadZeigen.PerformClick()
        ' Both items, opening the folder and showing the page's path, end in the same error text.
        ' Skip compares only the last two texts shown.
        Assert.Equal({"Fehler beim Öffnen des Verezeichnisses", "Fehler beim Öffnen des Verezeichnisses"}, Meldungen.Skip(Meldungen.Count - 2))
    End Sub

    <Fact>
    Public Sub Seite_neu_umbenennen_löschen()
        Neu()
        Dim B = Starten()
        Dim Pfad = Ordner("Zweiter", "Seite0", "X")
        B.SVL_Hinzu(Pfad)
        Wähle(B.SVL, Zeile(B, "Zweiter"))
        ' An empty drawing file for page X lets the rename check that numbered files follow the
        ' new name too.
        File.WriteAllText(Pfad & "/AskPbl_X_00099.DWG", "")
        B.mSNL_NeueSeite.PerformClick()
        ' With Seite0 already present, the new page is named Seite1 and becomes the chosen one.
        Assert.True(File.Exists(Pfad & "/AskPbl_Seite1_.TXT"))
        Assert.Equal("Seite1", B.SNL.SelectedRows(0).Cells(0).Value)
        ' Rename: a name in use is refused; path characters and "_" become spaces; the files follow.
        Dim Umbenennen = Sub(Zeile As Integer, Name As String)
                             Wähle(B.SNL, Zeile)
                             B.mSNL_Umbenennen.PerformClick()
                             B.SNL.EditingControl.Text = Name
                             B.SNL.EndEdit()
                         End Sub
        Dim X = B.SNL.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "X").Index
        Umbenennen(X, "Seite0")
        Umbenennen(X, "seite0")
        ' Both 'Seite0' and 'seite0' are refused with Sp.Ln(14), so the name check ignores case,
        ' and the files keep the name X.
        Assert.Equal(2, Meldungen.Where(Function(m) m = Sp.Ln(14)).Count())
        Assert.True(File.Exists(Pfad & "/AskPbl_X_00099.DWG"))
        Umbenennen(X, "Y:a_b")
        ' 'Y:a_b' becomes 'Y a b': ':' and '_' turn into spaces. Both the .TXT and the numbered
        ' .DWG are renamed.
        Assert.True(File.Exists(Pfad & "/AskPbl_Y a b_00099.DWG"))
        Assert.True(File.Exists(Pfad & "/AskPbl_Y a b_.TXT"))
        Assert.False(File.Exists(Pfad & "/AskPbl_X_.TXT"))
        ' An empty name is ignored, and the page keeps its files.
        Umbenennen(X, "")
        Assert.True(File.Exists(Pfad & "/AskPbl_Y a b_.TXT"))
        ' Delete after the question: No keeps, Yes removes the page's files.
        Antworte(DialogResult.No)
        B.mSNL_Löschen.PerformClick()
        ' After No, the page and its files stay, and the window is still ready (aktuall).
        Assert.True(B.aktuall)
        Assert.True(File.Exists(Pfad & "/AskPbl_Y a b_00099.DWG"))
        Antworte(DialogResult.Yes)
        B.mSNL_Löschen.PerformClick()
        ' Yes removes every file of the page, leaving Seite0 and Seite1.
        Assert.Empty(Directory.GetFiles(Pfad, "AskPbl_Y a b_*"))
        Assert.Equal(2, B.SNL.Rows.Count)
        ' The folder entry's third column names the page chosen after the deletion.
        Assert.Equal({"Zweiter", CStr(B.SNL.SelectedRows(0).Cells(0).Value)}, {B.SVL.SelectedRows(0).Cells(0).Value, B.SVL.SelectedRows(0).Cells(2).Value})
    End Sub

    <Fact>
    Public Sub Löschen_und_Umbenennen_nehmen_die_gezeigte_Seite()
        Neu()
        Dim B = Starten()
        ' The default folder is reached here with a backslash after BlockPfad.
        Dim Standard = BlockPfad() & "ASK-Eldabex-Registrierung\"
        B.mSNL_NeueSeite.PerformClick()
        Antworte(DialogResult.No)
        B.mSNL_Löschen.PerformClick()
        ' The new page's name is Sp.Ln(15) followed by 0, and the delete question names it in
        ' brackets.
        Assert.EndsWith("(" & Sp.Ln(15) & "0)", Meldungen.Last())
        B.mSNL_Umbenennen.PerformClick()
        B.SNL.EditingControl.Text = "Neu"
        B.SNL.EndEdit()
        ' Renaming the still chosen new page to 'Neu' writes AskPbl_Neu_.TXT, while the folder's
        ' original page keeps its file.
        Assert.True(File.Exists(Standard & "AskPbl_Neu_.TXT"))
        Assert.True(File.Exists(Standard & "AskPbl_4 Drehen-3D-Länge-Festkörper_.TXT"))
        ' Another folder and back: the stored page is the one shown and the one deleted.
        B.SVL_Hinzu(Ordner("Zweiter", "Muttern", "Schrauben"))
        Wähle(B.SVL, Zeile(B, "Zweiter"))
        ' Row 1 is 'Schrauben', so that is the page the folder must bring back after the round
        ' trip.
        Wähle(B.SNL, 1)
        Wähle(B.SVL, Zeile(B, "ASK-Eldabex-Registrierung"))
        Wähle(B.SVL, Zeile(B, "Zweiter"))
        Antworte(DialogResult.No)
        B.mSNL_Löschen.PerformClick()
        Assert.EndsWith("(Schrauben)", Meldungen.Last())
    End Sub

    <Fact>
    Public Sub Seiteneinstellungen_gespeichert_gelesen_Gittergröße()
        Neu()
        Dim B = Starten()
        Dim Pfad = Ordner("Zweiter", "A", "B")
        B.SVL_Hinzu(Pfad)
        Wähle(B.SVL, Zeile(B, "Zweiter"))
        Wähle(B.SNL, 0)
        B.SP2.Checked = True
        B.SP5.Value = 5
        B.SP9_2.Checked = True
        Dim Zeilen = File.ReadAllLines(Pfad & "/AskPbl_A_.TXT")
        Assert.Equal({"True", "5", "2", "True"}, {Zeilen(2), Zeilen(5), Zeilen(6), Zeilen(11)})
        ' The block grid SLD follows the settings: column style 4 has width 12.5, while column
        ' style 5 and row style 2 drop to 0.
        Assert.Equal(12.5F, B.SLD.ColumnStyles(4).Width)
        Assert.Equal(0F, B.SLD.ColumnStyles(5).Width)
        Assert.Equal(0F, B.SLD.RowStyles(2).Height)
        Wähle(B.SNL, 1)
        ' Page B, left unchanged, shows its file's values (SP2 off, SP9_0, SP5 at 3). Back on A
        ' the changed values return, so the settings are read per page.
        Assert.Equal({False, True}, {B.SP2.Checked, B.SP9_0.Checked})
        Assert.Equal(3D, B.SP5.Value)
        Wähle(B.SNL, 0)
        Assert.Equal({True, True}, {B.SP2.Checked, B.SP9_2.Checked})
        Assert.Equal(5D, B.SP5.Value)
        ' The settings panel on and off.
        B.tabOp.SelectedIndex = 0
        Dim Ein = B.SNL_Eingabe.Visible
        B.mSNL_Eingabe.PerformClick()
        Assert.NotEqual(Ein, B.SNL_Eingabe.Visible)
        B.mSNL_Eingabe.PerformClick()
        Assert.Equal(Ein, B.SNL_Eingabe.Visible)
    End Sub
End Class
