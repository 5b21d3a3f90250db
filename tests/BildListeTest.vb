''' <summary>
''' The picture grid (SLD, PB1..PB64, toolbar mDIA) on the standard page, filled with blocks before the
''' program starts.
''' </summary>
Public Class BildListeTest
    ''' <summary>The standard page's file names up to the cell number.</summary>
    Private Shared Function Seite() As String
        Return BlockPfad() & "ASK-Eldabex-Registrierung\AskPbl_4 Drehen-3D-Länge-Festkörper_"
    End Function

    ''' <summary>
    ''' Writes the block files of a cell. The preview is a placeable WMF like the program's Error*.wmf
    ''' (SetWindowOrg, SetWindowExt, EOF), but 2000 + Nr units wide, so each preview can be told apart
    ''' from the 1000 x 1000 error pictures. The .INFO text is "Winkel Nr|A|Nr".
    ''' </summary>
    Private Shared Sub Block(Nr As Integer, ParamArray Endungen As String())
        Directory.CreateDirectory(BlockPfad() & "ASK-Eldabex-Registrierung")
        For Each E In Endungen
            Dim Datei = Seite() & Nr.ToString("00000") & E
            If E = ".WMF" Then
                Dim W As New List(Of Short) From {&HCDD7S, &H9AC6S, 0, 0, 0, CShort(2000 + Nr), 1000, 1440, 0, 0}
                W.Add(W.Aggregate(Function(a, b) a Xor b))
                W.AddRange({1, 9, &H300S, 22, 0, 0, 5, 0, 0, 5, 0, &H20BS, 0, 0, 5, 0, &H20CS, 1000, CShort(2000 + Nr), 3, 0, 0})
                File.WriteAllBytes(Datei, W.SelectMany(Function(x) BitConverter.GetBytes(x)).ToArray())
            Else
                File.WriteAllText(Datei, "Winkel " & Nr & "|A|" & Nr)
            End If
        Next
    End Sub

    ''' <summary>Raises a control's or form's event through its On... method, as Windows Forms does for user input.</summary>
    Private Shared Sub Auslösen(Ziel As Object, Ereignis As String, e As EventArgs)
        Ziel.GetType().GetMethod("On" & Ereignis, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(Ziel, {e})
    End Sub

    ''' <summary>A click on a cell: mouse button up, then Click.</summary>
    Private Shared Sub Klick(P As PictureBox)
        Auslösen(P, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Auslösen(P, "Click", EventArgs.Empty)
    End Sub

    ''' <summary>Answers the next colour dialog with the given colour and OK.</summary>
    Private Shared Sub Wähle(Farbe As Color)
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "DialogForm" AndAlso x.Visible).ToList()
                                   T.Stop()
                                   CType(F.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F), ColorDialog).Color = Farbe
                                   F.DialogResult = DialogResult.OK
                               Next
                           End Sub
        T.Start()
    End Sub

    <Fact>
    Public Sub Seite_zeigt_Vorschau_Fehlerbilder_und_freie_Zellen_in_SP5_mal_SP6()
        Neu()
        Block(0, ".WMF", ".DWG")
        Block(1, ".WMF")
        Block(2, ".DWG")
        Dim B = Starten()
        B.SP5.Value = 3
        B.SP6.Value = 2
        Assert.Equal({12.5F, 12.5F, 12.5F, 0F}, B.SLD.ColumnStyles.Cast(Of ColumnStyle).Take(4).Select(Function(c) c.Width))
        Assert.Equal({12.5F, 12.5F, 0F}, B.SLD.RowStyles.Cast(Of RowStyle).Take(3).Select(Function(r) r.Height))
        Assert.Equal(2000, B.PB1.Image.Width)
        Assert.Equal(1000, B.PB2.Image.Width)
        Assert.Equal(1000, B.PB3.Image.Width)
        Assert.EndsWith("_00003", CStr(B.PB9.Tag))
        Assert.Null(B.PB9.Image)
        Assert.Equal(Color.FromArgb(CInt(Reg.Lesen("Einstellungen", "HFF"))), B.PB9.BackColor)
        ' A new grid releases the pictures of the old one.
        Dim Alt = B.PB1.Image
        B.SP6.Value = 3
        Assert.Throws(Of ArgumentException)(Function() Alt.Width)
    End Sub

    <Fact>
    Public Sub Klick_markiert_Block_und_füllt_Texttab_aus_INFO()
        Neu()
        Block(0, ".WMF", ".DWG")
        Block(1, ".WMF", ".DWG", ".INFO")
        Dim B = Starten()
        Klick(B.PB2)
        Assert.Same(B.PB2, B.DiaSelectObj)
        Assert.Equal(5, B.PB2.Margin.All)
        Assert.Equal(1, B.PB1.Margin.All)
        Assert.Equal({"Winkel 1", "A", "1"}, {B.InfoEditTeileText.Text, B.InfoEditTeileNr.Text, B.InfoEditTeileMaß.Text})
    End Sub

    <Fact>
    Public Sub Hover_zeigt_INFO_Text_nur_mit_Tooltips_ein()
        Neu()
        Block(0, ".WMF", ".DWG", ".INFO")
        Dim B = Starten()
        Auslösen(B.PB1, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 30, 20, 0))
        Assert.True(B.SLD_InfoText.Visible)
        Assert.Equal("Winkel 0", B.SLD_InfoText.Text)
        B.mDIA_TooltipsEin.PerformClick()
        Assert.False(CBool(Reg.Lesen("Einstellungen", "InfoEin")))
        Auslösen(B.PB1, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 30, 20, 0))
        Assert.False(B.SLD_InfoText.Visible)
    End Sub

    <Fact>
    Public Sub Ziehen_auf_freie_Zelle_benennt_vier_Dateien_um_nur_mit_Verschieben_ein()
        Neu()
        Block(0, ".WMF", ".DWG", ".ASK", ".INFO")
        Block(1, ".WMF", ".DWG")
        Dim B = Starten()
        B.SP5.Value = 8
        B.SP6.Value = 8
        ' Moving off: pressing and moving starts no drag.
        Auslösen(B.PB1, "MouseMove", New MouseEventArgs(MouseButtons.Left, 0, 10, 10, 0))
        Assert.Null(B.DiaMoveObj)
        B.mDIA_VerschiebenEin.PerformClick()
        Dim Ziehen = Function(Ziel As PictureBox)
                         Dim e As New DragEventArgs(New DataObject(B.PB1.Image), 1, 0, 0, DragDropEffects.Move, DragDropEffects.None)
                         Auslösen(Ziel, "DragOver", e)
                         If e.Effect = DragDropEffects.Move Then Auslösen(Ziel, "DragDrop", e)
                         Return e.Effect
                     End Function
        ' A drag that did not start on a tile is refused.
        Assert.Equal(DragDropEffects.None, Ziehen(B.PB64))
        ' Moving on: PB_MouseMove sets DiaMoveObj and hands the picture to DoDragDrop, whose loop waits
        ' for a real mouse button under Mono; the drop on the target comes as the loop delivers it.
        B.DiaMoveObj = B.PB1
        Assert.Equal(DragDropEffects.None, Ziehen(B.PB2))
        Assert.True(File.Exists(Seite() & "00000.WMF"))
        Assert.True(B.PB64.AllowDrop)
        Assert.Equal(DragDropEffects.Move, Ziehen(B.PB64))
        For Each E In {".WMF", ".DWG", ".ASK", ".INFO"}
            Assert.False(File.Exists(Seite() & "00000" & E))
            Assert.True(File.Exists(Seite() & "00063" & E))
        Next
        Assert.True(File.Exists(Seite() & "00001.WMF"))
        Assert.Null(B.PB1.Image)
        Assert.Same(B.PB64, B.DiaSelectObj)
        Assert.Null(B.DiaMoveObj)
    End Sub

    <Fact>
    Public Sub Löschen_entfernt_vier_Dateien_nach_Ja_Nein_behält_sie()
        Neu()
        Block(0, ".WMF", ".DWG", ".ASK", ".INFO")
        Dim B = Starten()
        Antworte(DialogResult.No)
        B.mDIA_Löschen.PerformClick()
        Assert.Equal(Sp.Dia(4), Meldungen.Last())
        Assert.True(File.Exists(Seite() & "00000.DWG"))
        Antworte(DialogResult.Yes)
        B.mDIA_Löschen.PerformClick()
        Assert.Empty(Directory.GetFiles(BlockPfad() & "ASK-Eldabex-Registrierung", "*_00000.*"))
        Assert.Null(B.PB1.Image)
    End Sub

    <Fact>
    Public Sub Zoomfenster_folgt_Auswahl_wächst_mit_Mausrad_und_behält_Platz()
        Neu()
        Block(0, ".WMF", ".DWG")
        Block(1, ".WMF", ".DWG")
        Dim B = Starten()
        B.mDIA_Zoom.PerformClick()
        Dim Z = Fenster.ZoomWmf
        Assert.True(Z.Visible)
        Assert.Equal(2000, Z.Bild.Image.Width)
        Klick(B.PB2)
        Assert.Equal(2001, Z.Bild.Image.Width)
        ' An empty cell has no picture to show, but its buttons follow all the same.
        Klick(B.PB3)
        Assert.True(B.mDIA_Erstellen.Visible And Not B.mDIA_Zoom.Visible)
        Z.Bounds = New Rectangle(200, 100, 500, 400)
        Auslösen(Z, "MouseWheel", New MouseEventArgs(MouseButtons.None, 0, 10, 10, 120))
        Assert.Equal(New Rectangle(160, 60, 580, 480), Z.Bounds)
        Auslösen(Z, "MouseWheel", New MouseEventArgs(MouseButtons.None, 0, 10, 10, -120))
        Assert.Equal(New Rectangle(200, 100, 500, 400), Z.Bounds)
        Z.Close()
        Klick(B.PB1)
        B.mDIA_Zoom.PerformClick()
        Assert.Equal(New Rectangle(200, 100, 500, 400), Fenster.ZoomWmf.Bounds)
    End Sub

    <Fact>
    Public Sub Farben_belegter_und_freier_Zellen_werden_gespeichert_und_angewandt()
        Neu()
        Block(0, ".WMF", ".DWG")
        Dim B = Starten()
        B.tabOp.SelectedTab = B.tabOp_Programm
        Wähle(Color.Red)
        B.DIA_HintergrundFarbeBelegt.PerformClick()
        Wähle(Color.Blue)
        B.DIA_HintergrundFarbeFrei.PerformClick()
        Assert.Equal({Color.Red.ToArgb, Color.Blue.ToArgb}, {CInt(Reg.Lesen("Einstellungen", "HFB")), CInt(Reg.Lesen("Einstellungen", "HFF"))})
        Assert.Equal({Color.Red.ToArgb, Color.Blue.ToArgb}, {B.PB1.BackColor.ToArgb, B.PB2.BackColor.ToArgb})
        Assert.Equal(Color.Red.ToArgb, B.DIA_AnzeigeFarbeBelegt.BackColor.ToArgb)
    End Sub
End Class
