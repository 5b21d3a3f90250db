''' <summary>
''' Online library, update check and news check against the download server stand-in (stubs/Server).
''' </summary>
Public Class OnlineBibliothekTest
    ''' <summary>Opens the library from the folder list's button, runs Aktion once it is filled, then closes it.</summary>
    Private Sub Bibliothek(Aktion As Action(Of OnlineBibliothek))
        Dim Fehler As Exception = Nothing
        ' The button's click returns only after the library closes again, so the checks run from a
        ' timer tick inside the window's message loop. T.Stop keeps the tick from running twice.
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               T.Stop()
                               Dim OB = Fenster.OnlineBibliothek
                               Try
                                   Assert.True(Warten(Function() OB.aktuall), "Die Bibliothek öffnet sich nicht: " & String.Join("/", Meldungen))
                                   Aktion(OB)
                               Catch ex As Exception
                                   Fehler = ex
                               End Try
                               OB.Close()
                           End Sub
        T.Start()
        ' Clearing the default instance makes the button open a fresh library window.
        Fenster.OnlineBibliothek = Nothing
        Fenster.BuS.mSVL_BibLad.PerformClick()
        If Fehler IsNot Nothing Then Throw Fehler
    End Sub

    <Fact>
    Public Sub Bibliothek_listet_Ordner_und_zeigt_Vorschau()
        Neu()
        Starten()
        Bibliothek(Sub(OB)
                       ' The tree lists the top folders and, under each, its pages. Choosing a
                       ' page of the second folder loads its preview into Bild.
                       Assert.Equal({"Normteile", "Schrauben M8"}, OB.L.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                       Assert.Equal({"Normteile_00001", "Normteile_00002"}, OB.L.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                       OB.L.SelectedNode = OB.L.Nodes(1).Nodes(0)
                       Assert.NotNull(OB.Bild.Image)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Bibliothek_Auswahl_und_Einstellungen()
        Neu()
        Starten()
        Bibliothek(Sub(OB)
                       Dim Alle = Function() OB.L.Nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(n.Nodes.Cast(Of TreeNode))).Select(Function(n) n.Checked).ToList()
                       ' AW checks every node and AL unchecks every node, top nodes and children
                       ' alike.
                       OB.AW.PerformClick()
                       Assert.All(Alle(), Sub(c) Assert.True(c))
                       OB.AL.PerformClick()
                       Assert.All(Alle(), Sub(c) Assert.False(c))
                       ' Checking a top node checks its own children only; the other folder's page
                       ' stays unchecked.
                       OB.L.Nodes(0).Checked = True
                       Assert.All(OB.L.Nodes(0).Nodes.Cast(Of TreeNode), Sub(n) Assert.True(n.Checked))
                       Assert.False(OB.L.Nodes(1).Nodes(0).Checked)
                       Assert.EndsWith(Sp.OB(17) & vbNewLine & " - " & Sp.OB(18), OB.ToolTipInfo.GetToolTip(OB.W4))
                       Assert.EndsWith(Sp.OB(25) & vbNewLine & " - " & Sp.OB(26), OB.ToolTipInfo.GetToolTip(OB.L))
                       ' The copy mode W3 and the display option are found in the registry after
                       ' the window closes, as OB/DC = 3 and OB/inAnzeige = False.
                       OB.W3.Checked = True
                       OB.inAnzeige.Checked = False
                   End Sub)
        Assert.Equal(3, CInt(Reg.Lesen("OB", "DC")))
        Assert.False(CBool(Reg.Lesen("OB", "inAnzeige")))
    End Sub

    <Fact>
    Public Sub Bibliothek_ohne_Verbindung_meldet_und_schließt()
        Neu()
        Starten()
        Meldungen.Clear()
        ' InternetOk pings www.w3.org, which the stand-in's /etc/hosts line points at this machine;
        ' pointed at an address that never answers, the ping fails as without a connection.
        Dim Hosts = File.ReadAllText("/etc/hosts")
        ' The hosts file is written back in Finally, even if the click throws.
        Try
            File.WriteAllText("/etc/hosts", Hosts.Replace("127.0.0.1 www.w3.org", "198.51.100.1 www.w3.org"))
            Fenster.OnlineBibliothek = Nothing
            Fenster.BuS.mSVL_BibLad.PerformClick()
        Finally
            File.WriteAllText("/etc/hosts", Hosts)
        End Try
        ' The library reports Sp.Fe(10) exactly once, and its window exists with an empty tree.
        Assert.Equal({Sp.Fe(10)}, Meldungen)
        Assert.Empty(Fenster.OnlineBibliothek.L.Nodes)
    End Sub

    <Fact>
    Public Sub Kopieren_unregistriert_meldet()
        Neu()
        Starten()
        Meldungen.Clear()
        Bibliothek(Sub(OB)
                       ' With version 0, left by Neu, copying a checked folder is refused with
                       ' Sp.BuS(15), and nothing reaches the block folder.
                       OB.L.Nodes(1).Checked = True
                       OB.mnuTsOK1.PerformClick()
                   End Sub)
        Assert.Equal({Sp.BuS(15)}, Meldungen)
        Assert.False(Directory.Exists(BlockPfad() & "Schrauben M8"))
    End Sub

    <Fact>
    Public Sub Kopieren_nach_Modus_und_in_Liste()
        Neu()
        Starten()
        Meldungen.Clear()
        ' Version 2 lets the copy go ahead.
        Definitionen.VersionsNr = 2
        Dim Ordner = BlockPfad() & "Schrauben M8\"
        Dim Info = Ordner & "AskPbl_Schrauben M8_00001.INFO"
        Dim Server = "Sechskantschraube ISO 4017|4017-M8x20|M8x20"
        Dim Liste = Function() Fenster.BuS.SVL.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("SVL_Pfad").Value)).ToList()
        Bibliothek(Sub(OB)
                       ' Each round starts from a folder holding an .INFO with the text 'alt' and
                       ' an extra Rest.TXT. It picks the mode and copies, then checks the .INFO
                       ' text, the downloaded .WMF, and that the tick is cleared.
                       Dim Kopieren = Sub(Modus As RadioButton, Alt As String)
                                          If Directory.Exists(Ordner) Then Directory.Delete(Ordner, True)
                                          Directory.CreateDirectory(Ordner)
                                          File.WriteAllText(Info, "alt")
                                          File.WriteAllText(Ordner & "Rest.TXT", "")
                                          Modus.Checked = True
                                          OB.L.Nodes(1).Checked = True
                                          OB.mnuTsOK1.PerformClick()
                                          Assert.Equal(Alt, File.ReadAllText(Info))
                                          Assert.True(File.Exists(Ordner & "AskPbl_Schrauben M8_00001.WMF"))
                                          Assert.False(OB.L.Nodes(1).Checked)
                                      End Sub
                       OB.inAnzeige.Checked = False
                       ' With inAnzeige off, W1 replaces the whole folder (Rest.TXT goes) and does
                       ' not add it to the list.
                       Kopieren(OB.W1, Server)
                       Assert.False(File.Exists(Ordner & "Rest.TXT"))
                       Assert.DoesNotContain(Ordner, Liste())
                       ' W2 overwrites the server's files but keeps the others, while W4 leaves
                       ' the existing .INFO as 'alt'.
                       Kopieren(OB.W2, Server)
                       Assert.True(File.Exists(Ordner & "Rest.TXT"))
                       Kopieren(OB.W4, "alt")
                       OB.inAnzeige.Checked = True
                       Antworte(DialogResult.Yes)
                       ' W3 asks before overwriting an existing .INFO, and Yes overwrites it. With
                       ' inAnzeige on, the folder joins the list.
                       Kopieren(OB.W3, Server)
                       ' vbCr is removed so that the question text compares the same whatever line
                       ' breaks the box used.
                       Assert.Equal(Sp.OB(27) & vbLf & vbLf & "(AskPbl_Schrauben M8_00001.INFO)", Meldungen.Single().Replace(vbCr, ""))
                       Assert.Contains(Ordner, Liste())
                   End Sub)
    End Sub

    <Fact>
    Public Sub PrüfenUpdate_meldet_neue_Version_und_keine_Verbindung()
        Neu()
        ' An empty date lets the check run; a successful check writes a new date.
        Reg.Schreiben("Update", "Datum", "")
        Assert.True(Fenster.BuS.PrüfenUpdate(True))
        Assert.NotEqual("", CStr(Reg.Lesen("Update", "Datum")))
        Dim Pfad = Definitionen.UrlDatenPfad2
        Try
            ' A folder that does not exist on the server makes the check fail with Sp.Fe(10).
            ' Finally restores the path for the later tests.
            Definitionen.UrlDatenPfad2 = Pfad & "Fehlt/"
            Assert.False(Fenster.BuS.PrüfenUpdate(True))
        Finally
            Definitionen.UrlDatenPfad2 = Pfad
        End Try
        Assert.Equal({Sp.BuS(16), Sp.Fe(10)}, Meldungen)
    End Sub

    <Fact>
    Public Sub Start_prüft_Update_beim_21_Start()
        Neu()
        ' A counter of 20 makes this start the 21st; the start shows Sp.BuS(12) and sets the
        ' counter back to 0.
        Reg.Schreiben("Update", "Z", 20)
        Starten()
        Assert.Contains(Sp.BuS(12), Meldungen)
        Assert.Equal(0, CInt(Reg.Lesen("Update", "Z")))
    End Sub

    <Fact>
    Public Sub Schließen_zeigt_geänderte_Neuigkeiten()
        Neu()
        Starten()
        Dim Gezeigt = 0
        ' The count goes up each time Informationen loads, and the handler is added again after
        ' the window is shown anew.
        AddHandler Fenster.Informationen.Load, Sub() Gezeigt += 1
        Fenster.BuS.Close()
        Dim Datum = CStr(Reg.Lesen("BuS", "InfoDate"))
        Assert.EndsWith(" GMT", Datum)
        Fenster.BuS.Show()
        Assert.True(Warten(Function() Fenster.BuS.aktuall))
        AddHandler Fenster.Informationen.Load, Sub() Gezeigt += 1
        Fenster.BuS.Close()
        ' The first close shows the news and stores InfoDate as a GMT date. The second close, with
        ' the date unchanged, shows nothing, so the count stays 1.
        Assert.Equal(1, Gezeigt)
        Assert.Equal(Datum, CStr(Reg.Lesen("BuS", "InfoDate")))
    End Sub
End Class
