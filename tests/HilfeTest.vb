''' <summary>
''' Clicks the help button on the first options tab, then checks that the help window is shown with
''' a title starting with the first help text, and that every listed page exists in the help folder.
''' </summary>
Public Class HilfeTest
    <Fact>
    Public Sub Hilfeknopf_öffnet_Hilfefenster_und_jede_Seite_ist_vorhanden()
        Neu()
        Dim B = Starten()
        B.tabOp.SelectedIndex = 0
        B.OpTabHilfe.PerformClick()
        Assert.True(Fenster.Hilfe.Visible)
        Assert.StartsWith(Sp.Hilfe(0), Fenster.Hilfe.Text)
        For Each Seite In {"beschreibung.htm", "listen.html", "text.html", "info.htm", "einstellungen.htm", "registrierung.htm",
                           "cad.html", "update.html", "bildliste.html", "verzeichnissliste.html", "seitennamenliste.html",
                           "online_bibliothek.html", "zoomfenster.htm", "angebotsformular.html", "registrierungsformular.htm", "anforderungformular.html"}
            ' The stored help path is joined straight to the page name, with no separator added in
            ' between.
            Assert.True(File.Exists(CStr(Reg.Lesen("Pfad", "Hilfe")) & Seite), Seite)
        Next
    End Sub
End Class
