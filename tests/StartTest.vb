''' <summary>
''' Starts the program from the fresh state Neu sets up, then checks the standard page's list file,
''' the selected rows in SVL and SNL, the version and the tab.
''' </summary>
Public Class StartTest
    <Fact>
    Public Sub Start_kopiert_Standardblöcke_und_öffnet_Hauptfenster()
        Neu()
        Dim B = Starten()
        Assert.True(File.Exists(BlockPfad() & "ASK-Eldabex-Registrierung\AskPbl_4 Drehen-3D-Länge-Festkörper_.TXT"))
        Assert.Equal("ASK-Eldabex-Registrierung", B.SVL.SelectedRows(0).Cells(0).Value)
        Assert.Equal("4 Drehen-3D-Länge-Festkörper", B.SNL.SelectedRows(0).Cells(0).Value)
        ' Neu sets VersionsNr to 0, so the start must leave it unchanged, and the title must end
        ' with version 0's text.
        Assert.Equal(0, Definitionen.VersionsNr)
        Assert.EndsWith(Sicherheit.Versionstext(0), B.Text)
        Assert.Equal(4, B.tabOp.SelectedIndex)
    End Sub
End Class
