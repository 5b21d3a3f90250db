' These are the event handlers of the main form. The first group runs a grid of 64 picture tiles:
' hovering shows a timed info label read from a .INFO file, and dragging moves a tile's picture
' and its four companion files to an empty tile. Menu commands for tiles, the directory list (SVL)
' and the page list (SNL) act on this state. Registration fields are written to settings as they
' are typed. The flag aktuall is shared by all handlers: while it is False, settings are not
' written and selection handlers do nothing. DiaMoveObj holds the drag source from the start of a
' drag until the drop. After a selection change the lists are refreshed in a fixed order:
' SVL_ListeAK, then SNL_ListeAK, then DIA_ListeAk, stopping at the first False.
Imports Microsoft.Win32
Imports System.IO
Imports System.Net.Mail
Imports System.Windows.Forms.Cursors
Imports System.Management
Imports System.Threading

Partial Class BuS
    Inherits System.Windows.Forms.Form

#Region "Diaschau"

    ''' <summary>
    ''' One handler serves all 64 tiles. With the left button held and moving turned on, it starts a
    ''' drag. With no button held, it positions and fills the info label. Any other button does
    ''' nothing.
    ''' </summary>
    Private Sub PB_MouseMove(ByVal sender As Object, _
                             ByVal e As System.Windows.Forms.MouseEventArgs) Handles PB1.MouseMove, PB2.MouseMove, PB3.MouseMove, PB4.MouseMove, PB5.MouseMove, PB6.MouseMove, PB7.MouseMove, PB8.MouseMove, PB9.MouseMove, PB10.MouseMove, PB11.MouseMove, PB12.MouseMove, PB13.MouseMove, PB14.MouseMove, PB15.MouseMove, PB16.MouseMove, PB17.MouseMove, PB18.MouseMove, PB19.MouseMove, PB20.MouseMove, PB21.MouseMove, PB22.MouseMove, PB23.MouseMove, PB24.MouseMove, PB25.MouseMove, PB26.MouseMove, PB27.MouseMove, PB28.MouseMove, PB29.MouseMove, PB30.MouseMove, PB31.MouseMove, PB32.MouseMove, PB33.MouseMove, PB34.MouseMove, PB35.MouseMove, PB36.MouseMove, PB37.MouseMove, PB38.MouseMove, PB39.MouseMove, PB40.MouseMove, PB41.MouseMove, PB42.MouseMove, PB43.MouseMove, PB44.MouseMove, PB45.MouseMove, PB46.MouseMove, PB47.MouseMove, PB48.MouseMove, PB49.MouseMove, PB50.MouseMove, PB51.MouseMove, PB52.MouseMove, PB53.MouseMove, PB54.MouseMove, PB55.MouseMove, PB56.MouseMove, PB57.MouseMove, PB58.MouseMove, PB59.MouseMove, PB60.MouseMove, PB61.MouseMove, PB62.MouseMove, PB63.MouseMove, PB64.MouseMove

        ' Each tile's Tag holds a path without extension, and its companion files are that path
        ' plus an extension.
        Dim ASKdatei As String

        ' Inside this block, .Left, .Top, .Visible and .Text refer to the info label, not to the
        ' tile.
        With SLD_InfoText

            If e.Button = Windows.Forms.MouseButtons.Left Then

                ' BilderVerschieben is set by mDIA_VerschiebenEin_Click. While it is False,
                ' holding the left button starts nothing.
                If BilderVerschieben = False Then
                    ' keine MoveAktion zulassen
                Else

                    ' The label is hidden first so that it does not stay over the grid during the
                    ' drag.
                    SLD_InfoText.Visible = False

                    ' An empty tile has nothing to move, so no drag starts from it.
                    If sender.Image Is Nothing Then
                    Else

                        ' The source must be stored before DoDragDrop, because PB_DragOver and
                        ' PB_DragDrop read it to tell a drag from this grid apart from any other
                        ' drag.
                        DiaMoveObj = sender

                        ' DragVorgang starten =======================================================================
                        ' DragImage = eine Kopie im Moment, der kann aber geändert werden                           
                        ' Vorsicht: andere Dragquellen zulassen

                        sender.DoDragDrop(sender.Image, _
                                         (DragDropEffects.Move))
                        ' DoDragDrop returns only after the drag ends, so the source is cleared
                        ' here whether the drop happened or was cancelled.
                        DiaMoveObj = Nothing

                    End If
                End If

            ElseIf e.Button = Windows.Forms.MouseButtons.None Then          '  kein Button gedrückt

                ' Hovering an empty tile hides the label.
                If sender.Image Is Nothing Then '  Position nicht akltuell
                    DIA_tooltippAus()
                Else

                    SLD_InfoText.Visible = True

                    ' Infotext anzeigen (wenn Datei vorhanden
                    '----------------------------------------------------------------
                    ASKdatei = sender.Tag.ToString & ".INFO"    '   Pannenschutz

                    ' The stored setting is used as a Boolean. It is written by
                    ' mDIA_TooltipsEin_Click.
                    If Reg.Lesen("Einstellungen", "InfoEin") Then

                        ' Tiles without a .INFO file get no label.
                        If File.Exists(ASKdatei) Then

                            ' The label sits 12 pixels right of and below the cursor, in the
                            ' coordinates of the tile's parent. For example, a tile at (100, 40)
                            ' with the mouse at (5, 8) inside it puts the label at (117, 60).
                            .Left = sender.Location.X + e.X + 12
                            .Top = sender.Location.Y + e.Y + 12
                            .Visible = True
                            ' TimerTooltipDia_Tick hides the label again when the timer fires.
                            TimerTooltipDia.Start()
                            ' The .INFO text is split at "|" and only the first part is shown. A
                            ' file without "|" is shown whole.
                            Dim InfoTeile As Array = File.ReadAllText(ASKdatei).Split("|")
                            .Text = InfoTeile(0)
                        Else
                            DIA_tooltippAus()
                        End If
                    Else
                        DIA_tooltippAus()
                    End If



                End If
            End If
        End With
    End Sub


    ''' <summary>
    ''' Runs on the tile that receives the drop. It moves the picture and up to four companion files
    ''' from the source tile to this tile's name, then clears the drag source.
    ''' </summary>
    Private Sub PB_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB1.DragDrop, PB2.DragDrop, PB3.DragDrop, PB4.DragDrop, PB5.DragDrop, PB6.DragDrop, PB7.DragDrop, PB8.DragDrop, PB9.DragDrop, PB10.DragDrop, PB11.DragDrop, PB12.DragDrop, PB13.DragDrop, PB14.DragDrop, PB15.DragDrop, PB16.DragDrop, PB17.DragDrop, PB18.DragDrop, PB19.DragDrop, PB20.DragDrop, PB21.DragDrop, PB22.DragDrop, PB23.DragDrop, PB24.DragDrop, PB25.DragDrop, PB26.DragDrop, PB27.DragDrop, PB28.DragDrop, PB29.DragDrop, PB30.DragDrop, PB31.DragDrop, PB32.DragDrop, PB33.DragDrop, PB34.DragDrop, PB35.DragDrop, PB36.DragDrop, PB37.DragDrop, PB38.DragDrop, PB39.DragDrop, PB40.DragDrop, PB41.DragDrop, PB42.DragDrop, PB43.DragDrop, PB44.DragDrop, PB45.DragDrop, PB46.DragDrop, PB47.DragDrop, PB48.DragDrop, PB49.DragDrop, PB50.DragDrop, PB51.DragDrop, PB52.DragDrop, PB53.DragDrop, PB54.DragDrop, PB55.DragDrop, PB56.DragDrop, PB57.DragDrop, PB58.DragDrop, PB59.DragDrop, PB60.DragDrop, PB61.DragDrop, PB62.DragDrop, PB63.DragDrop, PB64.DragDrop


        Dim sourceName As String
        Dim targetName As String
        Dim k As Short
        ' Every file with one of these extensions moves together with the tile.
        Dim ext() As String = {".DWG", ".ASK", ".INFO", ".WMF"}

        '   nur beim Ziel auslösen

        If sender.Image Is Nothing And DiaMoveObj IsNot Nothing Then
        Else
            ' Only an empty tile accepts a drop, and only from a tile of this grid. PB_DragOver
            ' already refuses the others, and this repeats the rule here.
            Exit Sub
        End If

        ' The target takes the picture and the HFB background colour, and the source is emptied
        ' and given the HFF colour. Both colours are ARGB integers read from settings.
        sender.Image = DiaMoveObj.Image
        sender.backcolor = System.Drawing.Color.FromArgb(Reg.Lesen("Einstellungen", "HFB"))

        DiaMoveObj.Image = Nothing
        DiaMoveObj.BackColor = System.Drawing.Color.FromArgb(Reg.Lesen("Einstellungen", "HFF"))

        '  Dateinamen umtauschen

        For k = 0 To 3

            ' The source name is built from the source tile's Tag, which is still unchanged at
            ' this point.
            sourceName = DiaMoveObj.Tag.ToString & ext(k)
            targetName = sender.Tag.ToString & ext(k)

            ' The target file is deleted before the source is checked. So a target file whose
            ' extension the source lacks is removed too.
            If File.Exists(targetName) Then
                File.Delete(targetName)
            End If

            ' RenameFile takes a bare file name, not a path, so only the part after the last "\"
            ' of the target Tag is kept. InStrRev returns a 1-based position, and Substring uses
            ' it as a 0-based start, which lands just after the backslash. For example,
            ' "C:\Bl\A07" gives position 6, then "A07", then "A07.DWG". The renamed file stays in
            ' the source tile's folder.
            targetName = sender.Tag.ToString.Substring(InStrRev(sender.Tag.ToString, "\")) & ext(k)

            If File.Exists(sourceName) Then
                My.Computer.FileSystem.RenameFile(sourceName, targetName)
            End If
        Next


        ' The target tile is passed to DiaMarkieren. The source is cleared here, before DoDragDrop
        ' returns in PB_MouseMove.
        DiaMarkieren(sender)
        DiaMoveObj = Nothing


    End Sub

    Private Sub PB_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB1.DragOver, PB2.DragOver, PB3.DragOver, PB4.DragOver, PB5.DragOver, PB6.DragOver, PB7.DragOver, PB8.DragOver, PB9.DragOver, PB10.DragOver, PB11.DragOver, PB12.DragOver, PB13.DragOver, PB14.DragOver, PB15.DragOver, PB16.DragOver, PB17.DragOver, PB18.DragOver, PB19.DragOver, PB20.DragOver, PB21.DragOver, PB22.DragOver, PB23.DragOver, PB24.DragOver, PB25.DragOver, PB26.DragOver, PB27.DragOver, PB28.DragOver, PB29.DragOver, PB30.DragOver, PB31.DragOver, PB32.DragOver, PB33.DragOver, PB34.DragOver, PB35.DragOver, PB36.DragOver, PB37.DragOver, PB38.DragOver, PB39.DragOver, PB40.DragOver, PB41.DragOver, PB42.DragOver, PB43.DragOver, PB44.DragOver, PB45.DragOver, PB46.DragOver, PB47.DragOver, PB48.DragOver, PB49.DragOver, PB50.DragOver, PB51.DragOver, PB52.DragOver, PB53.DragOver, PB54.DragOver, PB55.DragOver, PB56.DragOver, PB57.DragOver, PB58.DragOver, PB59.DragOver, PB60.DragOver, PB61.DragOver, PB62.DragOver, PB63.DragOver, PB64.DragOver

        '   nur beim Ziel auslösen

        If sender.Image Is Nothing = False Or DiaMoveObj Is Nothing Then
            ' Occupied tiles, and drags that did not start on a tile, show the no-drop cursor;
            ' empty tiles allow a move.
            e.Effect = DragDropEffects.None
        Else
            ' Move is the only effect that PB_MouseMove offers to DoDragDrop, so it is the only
            ' one that lets the drop through.
            e.Effect = DragDropEffects.Move
        End If

    End Sub

    ''' <summary>
    ''' The timer fires once: it stops itself and hides the label.
    ''' </summary>
    Private Sub TimerTooltipDia_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTooltipDia.Tick
        TimerTooltipDia.Stop()
        SLD_InfoText.Visible = False
    End Sub

    Private Sub SC1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SC1.SplitterMoved, SC2.SplitterMoved

    End Sub


    Private Sub mDIA_Einfügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Einfügen.Click
        ' The tile menu commands all act on DiaSelectObj, the tile chosen before the menu opened,
        ' not on the sender.
        DiaEinfügen(DiaSelectObj)
    End Sub

    Private Sub mDIA_Erstellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Erstellen.Click
        DiaAnlegen(DiaSelectObj)
        ' After creating a tile, the grid is reloaded so that the new tile shows.
        DIA_ListeAk()
    End Sub

    Private Sub mDIA_Öffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Öffnen.Click
        DiaÖffnen(DiaSelectObj)
    End Sub

    Private Sub mDIA_Löschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Löschen.Click
        DiaLöschen(DiaSelectObj)
    End Sub

    Private Sub mDIA_Zoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Zoom.Click
        ZoomWmf.Show()
        ' Loading the picture throws if the tile has no .WMF file. The zoom window is already shown at
        ' that point.
        ZoomWmf.Bild.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(DiaSelectObj.Tag & ".WMF")))
        ' Uses the same HFB background as a filled tile in the grid.
        ZoomWmf.Bild.BackColor = System.Drawing.Color.FromArgb(Reg.Lesen("Einstellungen", "HFB"))
    End Sub

    Private Sub mDIA_Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mDIA_Hilfe.Click
        BsFu.HilfeDateiStart("bildliste.html")
    End Sub

    Private Sub mDIA_TooltipsEin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mDIA_TooltipsEin.Click
        ' The check state is written only while aktuall is True. Changes made with aktuall off, as
        ' around the row removals below, are not stored.
        If aktuall Then
            Reg.Schreiben("Einstellungen", "InfoEin", mDIA_TooltipsEin.Checked)
        End If
    End Sub

    Private Sub mDIA_VerschiebenEin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mDIA_VerschiebenEin.Click
        If aktuall Then
            ' The field is updated at once for PB_MouseMove, and the setting is stored for later
            ' sessions.
            BilderVerschieben = mDIA_VerschiebenEin.Checked
            Reg.Schreiben("Einstellungen", "BilderVerschieben", BilderVerschieben)
        End If
    End Sub


    ' ----------------------------------------------------------------------------------------------------------

    Private Sub tabOp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabOp.SelectedIndexChanged
        If aktuall Then
            ' Stores the tab index under Key, where OpTabHilfe_Click reads it.
            Reg.Schreiben(Key, "OpWahl", tabOp.SelectedIndex)
        End If
    End Sub

    Private Sub OpTabHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpTabHilfe.Click

        ' The help page follows the tab index stored by tabOp_SelectedIndexChanged, not the
        ' current tab. Indices outside 0 to 6 open nothing.
        Select Case Reg.Lesen(Key, "OpWahl")
            Case 0 : BsFu.HilfeDateiStart("listen.html")
            Case 1 : BsFu.HilfeDateiStart("text.html")
            Case 2 : BsFu.HilfeDateiStart("info.htm")
            Case 3 : BsFu.HilfeDateiStart("einstellungen.htm")
            Case 4 : BsFu.HilfeDateiStart("registrierung.htm")
            Case 5 : BsFu.HilfeDateiStart("cad.html")
            Case 6 : BsFu.HilfeDateiStart("update.html")
        End Select
    End Sub

    ' ==============================================================================
    '  Regestrierung   #########################################################################
    ' ==============================================================================

    Private Sub regFirmaW_KeyPress(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                Handles regFirmaW.KeyPress

        ' Enter moves focus along the form: Firma, Anrede, Vornamen, Namen, Strasse, PLZ, Ort,
        ' Land, eMail, Haendler, then Bem. The other KeyPress handlers below follow the same
        ' pattern.
        If e.KeyChar = vbCr Then
            Call regAnredeW.Focus()
        End If

    End Sub

    Private Sub regFirmaW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regFirmaW.TextChanged

        If aktuall Then
            ' Each registration field is written to the "REG" section through AskSchreiben on
            ' every change, not only when the field is left.
            Reg.AskSchreiben("REG", "Firma", regFirmaW.Text)
        End If

    End Sub

    Private Sub regAnredeW_KeyPress(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                Handles regAnredeW.KeyPress

        If e.KeyChar = vbCr Then
            Call regVornamenW.Focus()
        End If

    End Sub

    Private Sub regAnredeW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regAnredeW.TextChanged

        If aktuall Then
            Reg.AskSchreiben("REG", "Anrede", regAnredeW.Text)
        End If

    End Sub

    Private Sub regVornamenW_KeyPress(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                Handles regVornamenW.KeyPress

        If e.KeyChar = vbCr Then
            Call regNamenW.Focus()
        End If

    End Sub

    Private Sub regVornamenW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regVornamenW.TextChanged

        If aktuall Then
            Reg.AskSchreiben("REG", "Vornamen", regVornamenW.Text)
        End If

    End Sub

    Private Sub regNamenW_KeyPress(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                Handles regNamenW.KeyPress

        If e.KeyChar = vbCr Then
            Call regStrasseW.Focus()
        End If

    End Sub

    Private Sub regNamenW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regNamenW.TextChanged

        If aktuall Then
            Reg.AskSchreiben("REG", "Namen", regNamenW.Text)
        End If

    End Sub

    Private Sub regStrasseW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles regStrasseW.KeyPress
        If e.KeyChar = vbCr Then Call regPzlW.Focus()
    End Sub

    Private Sub regStrasseW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regStrasseW.TextChanged
        If aktuall Then Reg.AskSchreiben("REG", "Strasse", regStrasseW.Text)
    End Sub

    Private Sub regPzlW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles regPzlW.KeyPress
        If e.KeyChar = vbCr Then Call regOrtW.Focus()
    End Sub

    Private Sub regPzlW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regPzlW.TextChanged
        If aktuall Then Reg.AskSchreiben("REG", "PLZ", regPzlW.Text)
    End Sub

    Private Sub regOrtW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles regOrtW.KeyPress
        If e.KeyChar = vbCr Then Call regLandW.Focus()
    End Sub

    Private Sub regOrtW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regOrtW.TextChanged
        If aktuall Then Reg.AskSchreiben("REG", "Ort", regOrtW.Text)
    End Sub

    Private Sub regLandW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles regLandW.KeyPress
        If e.KeyChar = vbCr Then Call regEmailW.Focus()
    End Sub

    Private Sub regLandW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regLandW.TextChanged
        If aktuall Then Reg.AskSchreiben("REG", "Land", regLandW.Text)
    End Sub

    Private Sub regEmailW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles regEmailW.KeyPress
        If e.KeyChar = vbCr Then Call regHaendlerW.Focus()
    End Sub

    Private Sub regEmailW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regEmailW.TextChanged
        If aktuall Then Reg.AskSchreiben("REG", "eMail", regEmailW.Text)
    End Sub

    Private Sub regHaendlerW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles regHaendlerW.KeyPress
        ' Unlike the other fields, Enter in Haendler moves on only while aktuall is True.
        If aktuall Then If e.KeyChar = vbCr Then Call regBemW.Focus()
    End Sub

    Private Sub regHaendlerW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regHaendlerW.TextChanged
        If aktuall Then Reg.AskSchreiben("REG", "Haendler", regHaendlerW.Text)
    End Sub

    Private Sub regBemW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regBemW.TextChanged
        If aktuall Then Reg.AskSchreiben("REG", "Bem", regBemW.Text)
    End Sub


    ''' <summary>
    ''' The prefix of the code decides where it is stored: "AKBS" goes to AKCODE and "REBS" goes to
    ''' RECODE. Any other text clears both. Storing one key leaves the other as it was.
    ''' </summary>
    Private Sub regCodeW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles regCodeW.TextChanged

        If aktuall Then

            Dim VersionsNr As Short = Definitionen.VersionsNr

            ' Select Case True runs the first Case whose condition is True.
            Select Case True

                Case regCodeW.Text.StartsWith("AKBS")
                    Reg.Schreiben(Key, "AKCODE", regCodeW.Text)

                Case regCodeW.Text.StartsWith("REBS")
                    Reg.Schreiben(Key, "RECODE", regCodeW.Text)

                Case Else
                    Reg.Schreiben(Key, "AKCODE", "")
                    Reg.Schreiben(Key, "RECODE", "")
            End Select
        End If

        ' registriert ja nein alle alles ausgeben ===============================================

        Call Sicherheit.VersionsArt()          ' Ausgabe Bezeichnung
        ' Unlike the writes above, VersionsArt and SprachUpdate run on every change, even while
        ' aktuall is False.
        Call SprachUpdate()

    End Sub

    Private Sub regAngB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles regAngB.Click
        ' The three buttons differ only in the mode stored in Anzeige. Each then closes
        ' eMailAnzeige and reopens it as a modal dialog.
        Reg.Schreiben(Key, "Anzeige", "ANG")
        eMailAnzeige.Close()
        eMailAnzeige.ShowDialog()
    End Sub

    Private Sub regRegB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles regRegB.Click
        Reg.Schreiben(Key, "Anzeige", "REG")
        eMailAnzeige.Close()
        eMailAnzeige.ShowDialog()
    End Sub

    Private Sub regAkaB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles regAkaB.Click
        Reg.Schreiben(Key, "Anzeige", "AKA")
        eMailAnzeige.Close()
        eMailAnzeige.ShowDialog()
    End Sub

    ' #######################################################################################################

    Private Sub SVL_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles SVL.ColumnHeaderMouseClick
        ' SortOrder is stored by its enum name, such as "Ascending", before the list is read in
        ' again.
        Reg.Schreiben(Key, "SVL_Sort", SVL.SortOrder.ToString)
        SVL_Einlesen()
    End Sub


    Private Sub SVL_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SVL.SelectionChanged

        Dim Verzeichnis As String

        ' Selection changes made by code with aktuall off are ignored.
        If aktuall = False Then Exit Sub
        If SVL.SelectedRows.Count = 0 Then Exit Sub

        ' The SVL_Pfad column holds the directory of the row.
        Verzeichnis = SVL.SelectedRows(0).Cells("SVL_Pfad").Value.ToString

        If Directory.Exists(Verzeichnis) Then

            ' The current text is saved before the stored index and the lists change.
            TextSichern()

            If SVL.SelectedRows.Count > 0 Then
                ' Stores the selected row index so that the selection can be remembered.
                Reg.Schreiben(Key, "VerzeichnisListeIndex", SVL.SelectedRows(0).Index)

                ' If the directory list fails to load, neither the page list nor the grid is
                ' refreshed.
                If SVL_ListeAK() = False Then Exit Sub
                If SNL_ListeAK() = False Then Exit Sub

                DIA_ListeAk()
            End If

        Else

            ' If the directory is missing or cannot be reached, the user chooses whether to remove
            ' the entry. Both answers end with the same three refreshes.
            If MsgBox("Fehler: Falsches Verzeichnis!" & vbCrLf & _
                      vbTab & "1. Das Verzeichnis wurde gelöscht" & vbCrLf & _
                      vbTab & "2. Sie haben keinen Zugriffsrechte (Netzwerk)!" & _
                       vbCrLf & vbCrLf & "Möchten Sie den Eintrag aus der Liste löschen?", _
                        vbSystemModal + vbMsgBoxSetForeground + vbExclamation + vbYesNo, Text) = vbYes Then

                ' The removal selects another row; aktuall is off meanwhile, so this handler does
                ' not run again for it before the list is saved.
                aktuall = False
                SVL.Rows.Remove(SVL.SelectedRows(0))
                aktuall = True
                ' Only the removal path writes the changed list back to settings.
                SVL_EinträgeSichern()

                If SVL_ListeAK() = False Then Exit Sub
                If SNL_ListeAK() = False Then Exit Sub

                DIA_ListeAk()
            Else

                ' On No the entry stays in the list, and the lists are refreshed anyway.
                If SVL_ListeAK() = False Then Exit Sub
                If SNL_ListeAK() = False Then Exit Sub

                DIA_ListeAk()
            End If

            ' ============================================================================================
        End If

    End Sub

#Region "Verzeichnisliste"


    Private Sub mSVL_BibLad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_BibLad.Click
        OnlineBibliothek.ShowDialog()
    End Sub


    ''' <summary>
    ''' Picks a folder, starting at the last stored SVLhinzuPfad, and passes it to SVL_Hinzu unless
    ''' the dialog was cancelled.
    ''' </summary>
    Private Sub mSVL_Hinzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_Hinzu.Click

        Dim Ordner As FolderBrowserDialog

        Try

            ' aktuall is off while the dialog and SVL_Hinzu run. It is switched back on in both
            ' the normal path and the Catch path.
            aktuall = False
            Ordner = New FolderBrowserDialog
            Ordner.SelectedPath = Reg.Lesen(Key, "SVLhinzuPfad")
            Ordner.Description = (Sp.BuS(0) & " - " & Sp.Lv(7))

            If Ordner.ShowDialog <> Windows.Forms.DialogResult.Cancel Then SVL_Hinzu(Ordner.SelectedPath)

            aktuall = True

        Catch ex As Exception
            ' The message comes from Err.Description, which Visual Basic fills from the caught
            ' exception.
            MsgBox(Err.Description)
            aktuall = True
        End Try

    End Sub

    Private Sub mSVL_Löschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_Löschen.Click

        Dim text As String
        Dim Zeile As DataGridViewRow

        Try

            ' With no row selected, SelectedRows(0) throws and the empty Catch ends the handler
            ' without a message.
            text = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Bezeichnung").Value.ToString

            If MsgBox(Sp.Lv(4) & vbCrLf & vbCrLf & vbTab & "(" & text & ")", _
                    vbDefaultButton1 + vbSystemModal + vbMsgBoxSetForeground + vbQuestion + vbYesNo, Sp.BuS(0)) = vbYes Then

                Zeile = SVL.SelectedRows(0)

                ' The row is removed with aktuall off, so SVL_SelectionChanged ignores the
                ' selection change that the removal causes.
                aktuall = False
                SVL.Rows.Remove(Zeile)
                SVL.Refresh()
                aktuall = True

                If SVL_ListeAK() = False Then Exit Sub
                If SNL_ListeAK() = False Then Exit Sub

                DIA_ListeAk()                '   gleichen Zustand herstellen ohne löschen
                SVL_Einlesen()               '   neuaufseten

            End If

        Catch ex As Exception

        End Try

    End Sub


    Private Sub mSVL_Öffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_Öffnen.Click

        Try

            Dim verz As String
            ' Opens Windows Explorer on the block folder stored under "Pfad"/"Block".
            Dim BlockPfad As String = Reg.Lesen("Pfad", "Block")
            Dim SystemDir As New System.IO.DirectoryInfo(Environment.SystemDirectory)
            ' The parent of the system directory is the Windows folder, which holds explorer.exe.
            verz = SystemDir.Parent.FullName
            ' The path is wrapped in quotes so that a path with spaces stays one argument after
            ' /e.
            Process.Start(verz & "\explorer.exe", "/e,""" & BlockPfad & """")


        Catch ex As Exception
            MsgBox("Fehler beim Öffnen des Verezeichnisses", _
                    vbInformation + vbSystemModal + vbMsgBoxSetForeground, Sp.BuS(0))
        End Try

    End Sub


    Private Sub mSVL_Standard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_Standard.Click
        If MsgBox(Sp.Lv(9) & "?", vbDefaultButton1 + vbSystemModal + vbMsgBoxSetForeground + vbQuestion + vbYesNo, Text) = vbYes Then
            ' Replaces the stored list with the default from Definitionen. Passing True to
            ' SVL_ListeAK starts the list from its first row.
            Reg.Schreiben(Key, "VerzeichnisListe", Definitionen.StandardVerzeichnisListe)
            If SVL_ListeAK(True) = False Then Exit Sub          ' ganz zum Anfang
            If SNL_ListeAK() = False Then Exit Sub              ' Blöcke vorhanden

            DIA_ListeAk()
        End If

    End Sub

    ''' <summary>
    ''' Keeps only the rows whose directory still exists and stores the result as the new list.
    ''' </summary>
    Private Sub mSVL_Aktuell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_Aktuell.Click
        Dim z As Short
        Dim SVLzeichnungen As String                  ' Fenster
        Dim verzeichnis As String
        ' =================================================================
        SVLzeichnungen = ""
        If MsgBox(Sp.Lv(10) & "?", vbDefaultButton1 + vbSystemModal + vbMsgBoxSetForeground + vbQuestion + vbYesNo, Text) = vbYes Then

            For z = 0 To SVL.Rows.Count - 1

                verzeichnis = SVL.Rows(z).Cells("SVL_Pfad").Value.ToString
                If Directory.Exists(verzeichnis) Then       ' wird aufgenommen
                    ' Each kept entry is "Bezeichnung|Pfad|SNgewählt" followed by "♪". For
                    ' example, two rows give "A|C:\x|1♪B|C:\y|2♪".
                    SVLzeichnungen = SVLzeichnungen & SVL.Rows(z).Cells("SVL_Bezeichnung").Value.ToString & _
                                     "|" & verzeichnis & "|" & SVL.Rows(z).Cells("SVL_SNgewählt").Value.ToString & "♪"
                End If
            Next

            ' Trim removes the "♪" after the last entry. If no directory exists, an empty list is
            ' stored.
            Reg.Schreiben(Key, "VerzeichnisListe", SVLzeichnungen.Trim("♪"c))       ' von hinten

            If SVL_ListeAK(True) = False Then Exit Sub          ' ganz zum Anfang
            If SNL_ListeAK() = False Then Exit Sub              ' Blöcke vorhanden
            DIA_ListeAk()

        End If

    End Sub

    Private Sub mSVL_Hilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_Hilfe.Click
        BsFu.HilfeDateiStart("verzeichnissliste.html")
    End Sub

    Private Sub mSVL_PfadZeigen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSVL_PfadZeigen.Click
        ' The setting is stored as the text "True" or "False" and read back as a Boolean. Each
        ' click flips it.
        If Reg.Lesen("Einstellungen", "PfadSpalteEin") Then
            Reg.Schreiben("Einstellungen", "PfadSpalteEin", "False")
        Else
            Reg.Schreiben("Einstellungen", "PfadSpalteEin", "True")
        End If
        ' Shows or hides the path column to match the new setting.
        SVL_ListePfadSpalteEinAus()
    End Sub


#End Region


    Private Sub SNL_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles SNL.ColumnHeaderMouseClick
        ' Same as the SVL header click, but the page list is rebuilt with SNL_Erstellen.
        Reg.Schreiben(Key, "SNL_Sort", SNL.SortOrder.ToString)
        SNL_Erstellen()
    End Sub

    ''' <summary>
    ''' The chosen page is stored per directory in that row's SVL_SNgewählt cell, which
    ''' mSVL_Aktuell_Click also writes into the saved list. The grid is reloaded only when the
    ''' chosen page changes.
    ''' </summary>
    Private Sub SNL_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SNL.SelectionChanged

        Dim Seite As Short
        Dim SeitenTextNeu As String
        Dim SeitenTextAlt As String

        Try

            ' The aktuall check comes first, so nothing is saved while lists are filled by code.
            If aktuall = False Then Exit Sub

            TextSichern()

            ' The page is taken from the row of the first selected cell. If there is no cell or no
            ' selected directory row, the code throws and the empty Catch ends the handler.
            Seite = SNL.SelectedCells(0).RowIndex
            SeitenTextNeu = SNL.Rows(Seite).Cells("SNL_SP1").Value.ToString
            SeitenTextAlt = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value

            ' Clicking the page that is already stored does nothing beyond the text save.
            If SeitenTextNeu = SeitenTextAlt Then Exit Sub

            SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value = SeitenTextNeu
            ' The new page name is written to the directory row before the input is read and the
            ' grid is reloaded.
            SNL_EingabeLesen()              '   Textfeld und Check

            DIA_ListeAk()

            ' LG follows SP3 as it stands after SNL_EingabeLesen.
            LG.Visible = SP3.Checked
            SNL_Erstellen()

            ' A DiaSelectObj that is 1 pixel wide disables mnuTsOK, and any other width enables
            ' it.
            If DiaSelectObj.Width = 1 Then
                mnuTsOK.Enabled = False
            Else
                mnuTsOK.Enabled = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub SNL_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles SNL.CellBeginEdit
        ' The cell being edited is highlighted, and its value from before the edit is kept in
        ' SeitennamenVor.
        SNL.Rows(e.RowIndex).Cells("SNL_SP1").Style.BackColor = Color.LightSteelBlue
        SeitennamenVor = SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value
    End Sub


#End Region


End Class
