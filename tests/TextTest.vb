''' <summary>Text tab of the main window: notes, part number and size of the selected block in its .INFO.</summary>
Public Class TextTest
    ''' <summary>Starts with a page "A" of 3 x 2 cells whose cells 0, 2 and 5 hold blocks; returns those cells.</summary>
    Private Function Blöcke(B As BusManger18.BuS) As PictureBox()
        Dim Pfad = BlockPfad().Replace("\"c, "/"c) & "Texte"
        Directory.CreateDirectory(Pfad)
        ' The page file has only seven lines: the name, an empty line, three flags, then 3 columns
        ' and 2 rows.
        File.WriteAllLines(Pfad & "/AskPbl_A_.TXT", {"A", "", "False", "False", "False", "3", "2"})
        B.SVL_Hinzu(Pfad)
        B.SVL.CurrentCell = B.SVL.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "Texte").Cells(0)
        ' The grid's own picture loading is another job's; the cells get their picture here.
        Dim Zellen = {B.SLD.GetControlFromPosition(0, 0), B.SLD.GetControlFromPosition(2, 0), B.SLD.GetControlFromPosition(2, 1)}.Cast(Of PictureBox).ToArray()
        For Each Z In Zellen
            ' An empty .DWG and an image make the cell a block; the next and back commands step
            ' through these cells only.
            File.WriteAllText(Z.Tag & ".DWG", "")
            Z.Image = New Drawing.Bitmap(2, 2)
        Next
        Return Zellen
    End Function

    <Fact>
    Public Sub Text_sichern_verwerfen_kopieren_einfügen_löschen()
        Neu()
        Dim B = Starten()
        Dim Z = Blöcke(B)
        Assert.Same(Z(0), B.DiaSelectObj)
        B.InfoEditTeileText.Text = "Notiz"
        B.InfoEditTeileNr.Text = "N1"
        B.InfoEditTeileMaß.Text = "M8"
        ' Sichern asks first. Yes writes the three fields to <Tag>.INFO, joined by '|'; No drops
        ' the edit and shows the saved text again.
        Antworte(DialogResult.Yes)
        B.mnuTeSichern.PerformClick()
        Assert.Equal("Notiz|N1|M8", File.ReadAllText(Z(0).Tag & ".INFO"))
        B.InfoEditTeileText.Text = "weg"
        Antworte(DialogResult.No)
        B.mnuTeSichern.PerformClick()
        Assert.Equal("Notiz", B.InfoEditTeileText.Text)
        Assert.Equal("Notiz|N1|M8", File.ReadAllText(Z(0).Tag & ".INFO"))
        ' Copying on block 0, moving to block 2 (whose fields are empty), pasting and saving gives
        ' it the same line.
        B.mnuTeKopieren.PerformClick()
        B.mnuTeNext.PerformClick()
        Assert.Equal("", B.InfoEditTeileNr.Text)
        B.mnuTeEinfügen.PerformClick()
        Antworte(DialogResult.Yes)
        B.mnuTeSichern.PerformClick()
        Assert.Equal("Notiz|N1|M8", File.ReadAllText(Z(1).Tag & ".INFO"))
        Antworte(DialogResult.Yes)
        ' After Yes, Löschen removes the .INFO and clears all three fields.
        B.mnuTeLöschen.PerformClick()
        Assert.False(File.Exists(Z(1).Tag & ".INFO"))
        Assert.Equal({"", "", ""}, {B.InfoEditTeileText.Text, B.InfoEditTeileNr.Text, B.InfoEditTeileMaß.Text})
    End Sub

    <Fact>
    Public Sub Vor_und_zurück_mit_Umlauf()
        Neu()
        Dim B = Starten()
        Dim Z = Blöcke(B)
        ' Next walks the block cells in order and wraps from the last back to the first; Back
        ' wraps the other way.
        B.mnuTeNext.PerformClick()
        Assert.Same(Z(1), B.DiaSelectObj)
        B.mnuTeNext.PerformClick()
        Assert.Same(Z(2), B.DiaSelectObj)
        B.mnuTeNext.PerformClick()
        Assert.Same(Z(0), B.DiaSelectObj)
        B.mnuTeBack.PerformClick()
        Assert.Same(Z(2), B.DiaSelectObj)
        ' Unsaved text is asked about before the block changes.
        B.InfoEditTeileText.Text = "vorher"
        ' Changed text raises the save question before the move. Yes saves it to the block being
        ' left, and then the move goes ahead.
        Antworte(DialogResult.Yes)
        B.mnuTeBack.PerformClick()
        Assert.Equal("vorher", File.ReadAllText(Z(2).Tag & ".INFO").Split("|"c)(0))
        Assert.Same(Z(1), B.DiaSelectObj)
    End Sub

    <Fact>
    Public Sub Referenzliste_startet_PowerMenu_sonst_Meldung()
        Neu()
        Dim B = Starten()
        Dim PM = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "B&S Manager 18 - 32Bit", "PM") & "/"
        Directory.CreateDirectory(PM)
        ' The program finds the tool's folder through this value under the current user's
        ' registry.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ASK_PowerMenu\18\Pfad", "App", PM)
        B.mnuTeRefListe.PerformClick()
        Assert.Equal(Sp.BuS(2), Meldungen.Last())
        ' The script writes its arguments to 'gestartet'. Until chmod makes it executable, the
        ' command still shows Sp.BuS(2), as when no file exists.
        File.WriteAllText(PM & "PMmechanical18.exe", "#!/bin/sh" & vbLf & "echo ""$@"" > """ & PM & "gestartet""" & vbLf)
        B.mnuTeRefListe.PerformClick()
        Assert.Equal(2, Meldungen.Where(Function(m) m = Sp.BuS(2)).Count)
        Process.Start("chmod", "+x """ & PM & "PMmechanical18.exe""").WaitForExit()
        B.mnuTeRefListe.PerformClick()
        ' Warten allows 5 seconds, as the started process writes its file on its own.
        Assert.True(Warten(Function() File.Exists(PM & "gestartet"), 5))
        Assert.Equal(2, Meldungen.Where(Function(m) m = Sp.BuS(2)).Count)
        Assert.Equal("O_RE", File.ReadAllText(PM & "gestartet").Trim())
    End Sub
End Class
