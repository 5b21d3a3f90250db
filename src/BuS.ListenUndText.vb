' Keeps the folder grid SVL, the page grid SNL and the toolbar drop-downs that mirror them in
' step, stores the folder list and view settings through Reg, and reads and writes the .INFO text
' that belongs to the selected picture. Selecting a folder calls SVL_ListeAK, then SNL_ListeAK,
' which lists that folder's DateiKennung*.TXT files and loads the remembered page's settings
' through SNL_EingabeLesen, then DIA_ListeAk. The shared flag aktuall is set to False while code
' fills grids, menus and text boxes, and handlers that check it return early, so these changes are
' not treated as user choices. Several routines save the old value of aktuall and restore it
' rather than setting it to True. Toolbar handlers for window state, border, extended view and the
' update check are here as well.
Imports System.IO

Partial Class BuS
    Inherits Form


    ''' <summary>
    ''' Fügt ein Projektverzeichnis der Verzeichnisliste hinzu.
    ''' </summary>
    Public Sub SVL_Hinzu(ByVal SelectedPath As String)
        ' Ends as True when the path is already listed, not when a row is added; in that case the
        ' existing row is only selected and refreshed.
        Dim NeuEintrag As Boolean = False
        Dim F_Liste As Array
        Dim SP_Array As Array = Nothing
        For i As Int16 = 0 To (SVL.Rows.Count - 1)
            ' Stored paths always end in a backslash, so the chosen path gets one added before the
            ' compare.
            If SelectedPath & "\" = SVL.Rows(i).Cells("SVL_Pfad").Value.ToString Then
                NeuEintrag = True
                SVL.ClearSelection()
                SVL.Rows(i).Selected = True
                ' A False result means the grid has no rows or no selection could be read, so the
                ' page list is not reloaded.
                If SVL_ListeAK(False) = False Then Exit For

                If SNL_ListeAK() Then DIA_ListeAk()
                Exit For
            End If
        Next
        If NeuEintrag = False Then

            ' Remembers the last folder that was added.
            Reg.Schreiben(Key, "SVLhinzuPfad", SelectedPath & "\")

            ' The last path segment becomes the display name, for example "C:\Proj\Haus" gives
            ' "Haus".
            F_Liste = SelectedPath.Split("\"c, "/"c)
            ' With aktuall False, handlers that react to the row insert ignore it.
            aktuall = False
            Dim NewE As Int16 = SVL.Rows.Add
            aktuall = True
            SVL.Rows(NewE).Cells("SVL_Bezeichnung").Value = F_Liste(F_Liste.Length - 1).ToString
            SVL.Rows(NewE).Cells("SVL_Pfad").Value = (SelectedPath & "\")
            Try
                ' Only the first matching file is used to preset the row's selected page.
                F_Liste = Directory.GetFiles(SelectedPath, DateiKennung & "*.TXT")
                If F_Liste.Length > 0 Then
                    ' Page files are named Pfad & DateiKennung & Nummer & "_.TXT", so the number
                    ' is the segment before the last "_"; for "X_12_.TXT" the split gives "X",
                    ' "12", ".TXT" and index Length-2 gives "12".
                    SP_Array = F_Liste(0).ToString.Split("_")
                    SVL.Rows(NewE).Cells("SVL_SNgewählt").Value = (SP_Array(SP_Array.Length - 2).ToString())
                Else
                    SVL.Rows(NewE).Cells("SVL_SNgewählt").Value = ""
                End If

                ' SP_Array stays Nothing when no file was found, so the check below throws and the
                ' catch leaves the row white. For a UNC folder the first segment of the file path
                ' starts with "\\".
                Try
                    ' Pfade die mit \\ beginnen einen Hintergrundfarbwechsel.
                    If SP_Array(0).ToString.StartsWith("\\") Then SVL.Rows(NewE).DefaultCellStyle.BackColor = Color.WhiteSmoke
                Catch ex As Exception
                    SVL.Rows(NewE).DefaultCellStyle.BackColor = Color.White
                End Try

                ' The new row becomes the selected one. With False the grid is not reloaded;
                ' only visibility and the menu are updated from the current rows.
                SVL.ClearSelection()
                SVL.Rows(NewE).Selected = True
                ' The page list is read only when the folder grid has a selected row, and the
                ' folder drop-down is rebuilt only when pages could be listed.
                If SVL_ListeAK(False) AndAlso SNL_ListeAK() Then
                    DIA_ListeAk()
                    SVL_Einlesen()
                    aktuall = True
                End If
            Catch ex As Exception
                ' Reached when the folder cannot be listed; the grid is rebuilt from the stored
                ' list, replacing the rows that are shown.
                If SVL_ListeAK(True) AndAlso SNL_ListeAK() Then
                    DIA_ListeAk()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Bestückt die Verzeichnisliste mit Einträgen aus der Registry. Returned "False" bei keinen Verzeichnis Einträgen.
    ''' </summary>
    Private Function SVL_ListeAK(Optional ByVal vonRegEinlesn As Boolean = False) As Boolean
        ' The previous flag value is put back at the end, so nested calls do not switch handlers
        ' back on too early.
        Dim old_aktuall As Boolean = aktuall
        aktuall = False
        Dim i As Int16
        Dim NewEnt As Int16 = 0
        Dim Id_Array As Array
        Dim Sp_Array As Array
        Try
            If vonRegEinlesn Then
                SVL.Rows.Clear()
                ' The stored list has entries split by "♪" and three fields split by "|": name,
                ' path and selected page, as written by SVL_EinträgeSichern.
                ' "Haus|C:\P\Haus\|12♪Netz|\\srv\D\|3" gives two rows, and the second is shaded.
                Id_Array = Reg.Lesen(Key, "VerzeichnisListe").ToString.Split("♪")
                ' Splitting an empty setting yields one empty element, so an empty list adds no
                ' rows.
                If Id_Array(0) <> "" Then
                    For i = 0 To (Id_Array.Length - 1)
                        Sp_Array = Id_Array(i).ToString.Split("|")
                        NewEnt = SVL.Rows.Add
                        SVL.Rows(NewEnt).Cells("SVL_Bezeichnung").Value = Sp_Array(0)
                        SVL.Rows(NewEnt).Cells("SVL_Pfad").Value = Sp_Array(1)
                        SVL.Rows(NewEnt).Cells("SVL_SNgewählt").Value = Sp_Array(2)
                        ' Pfade die mit \\ beginnen einen Hintergrundfarbwechsel.
                        If Sp_Array(1).ToString.StartsWith("\\") Then SVL.Rows(NewEnt).DefaultCellStyle.BackColor = Color.WhiteSmoke

                    Next
                    ' A stored index past the end selects the last row and writes that corrected
                    ' index back; with 3 rows and a stored 5, row 2 is selected and 2 is saved.
                    NewEnt = CShort(Reg.Lesen(Key, "VerzeichnisListeIndex"))
                    SVL.ClearSelection()
                    If NewEnt < SVL.Rows.Count Then
                        SVL.Rows(NewEnt).Selected = True
                    Else
                        SVL.Rows(SVL.Rows.Count - 1).Selected = True
                        Reg.Schreiben(Key, "VerzeichnisListeIndex", SVL.Rows.Count - 1)
                    End If
                    ' The sort runs after selecting, and the selection stays with the row as it
                    ' moves.
                    If Reg.Lesen(Key, "SVL_Sort") = "Descending" Then
                        SVL.Sort(SVL.Columns(0), System.ComponentModel.ListSortDirection.Descending)
                    Else
                        SVL.Sort(SVL.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
                    End If
                End If
            End If
            ' With no folders the page grid and picture area are hidden and the function reports
            ' False.
            If SVL.Rows.Count = 0 Then
                SNL.Visible = False
                SLD.Visible = False
                SVL_ListeAK = False
                LG.Visible = False
            Else
                SNL.Visible = True
                SLD.Visible = True
                SVL_ListeAK = True
            End If

            ' With no selected row the next line throws, so the catch returns False even if rows
            ' exist.
            SVL_Einlesen()
            mnuTsSVL.Text = CStr(SVL.SelectedRows(0).Cells("SVL_Bezeichnung").Value)
        Catch ex As Exception
            SVL_ListeAK = False
        End Try
        aktuall = old_aktuall
    End Function

    ''' <summary>
    ''' Liest die Einträge aus der Verzeichnisliste in die Registry ein.
    ''' </summary>
    Private Sub SVL_EinträgeSichern()
        ' Produces the "name|path|page" format, entries joined by "♪", that SVL_ListeAK(True)
        ' splits again.
        Dim SpeicherString As String = ""
        For i As Int16 = 0 To (SVL.Rows.Count - 1)
            SpeicherString = SpeicherString & SVL.Rows(i).Cells("SVL_Bezeichnung").Value & "|" & SVL.Rows(i).Cells("SVL_Pfad").Value & "|" & SVL.Rows(i).Cells("SVL_SNgewählt").Value & "♪"

        Next
        ' Trim drops the trailing separator; two rows give "A|C:\A\|1♪B|D:\B\|2".
        Reg.Schreiben(Key, "VerzeichnisListe", SpeicherString.Trim("♪"))

    End Sub

    ''' <summary>
    ''' Items are added in row order, so drop-down index i matches grid row i, which
    ''' mnuTsSVL_SelectedIndexChanged relies on.
    ''' </summary>
    Private Sub SVL_Einlesen()
        mnuTsSVL.Items.Clear()

        For i As Int16 = 0 To (SVL.Rows.Count - 1)
            mnuTsSVL.Items.Add(SVL.Rows(i).Cells("SVL_Bezeichnung").Value.ToString)
        Next
    End Sub

    Private Sub SNL_EingabeEinAus()
        ' Read from the "Einstellungen" section instead of Key; the arrow glyph shows which way
        ' the input panel will toggle.
        If CBool(Reg.Lesen("Einstellungen", "LN_EigabeEin")) Then
            mSNL_Eingabe.Text = "▼"
            SNL_Eingabe.Visible = True
        Else
            mSNL_Eingabe.Text = "▲"
            SNL_Eingabe.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Bestückt die Projektnummer Liste mit Einträgen aus den AskPbl Dateinen. Returned "False" bei keinen Einträgen.
    ''' </summary>
    Private Function SNL_ListeAK() As Boolean
        ' Rebuilds SNL from the page files of the selected folder and selects the page remembered
        ' in that folder's row.
        Dim old_aktuall As Boolean = aktuall
        Dim Id_Array As Array
        Dim Sp_Array As Array
        Try
            aktuall = False
            SNL.Rows.Clear()

            ' Throws when SVL has no selected row, and the catch then returns False.
            Dim Pfad As String = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value
            ' A row without a path offers to remove itself from the list; nothing is listed for
            ' it.
            If Pfad = "" Then
                Dim pfadSt As String = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString
                If MsgBox(Sp.Fe(7) & vbCr & vbCr & "( " & Pfad & " )" & vbCr & vbCr & Sp.Ln(21) & vbCrLf & vbCrLf & vbTab & "(" & pfadSt & ")", MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal + MsgBoxStyle.Question + MsgBoxStyle.YesNo, Sp.BuS(0)) = MsgBoxResult.Yes Then
                    SVL.Rows.Remove(SVL.SelectedRows(0))

                    SVL.ClearSelection()
                End If

            Else
                ' A folder that no longer exists leaves the page list empty with no message.
                If System.IO.Directory.Exists(Pfad) Then
                    Id_Array = Directory.GetFiles(Pfad, DateiKennung & "*.TXT")
                    For i As Int16 = 0 To (Id_Array.Length - 1)
                        Sp_Array = Id_Array(i).ToString.Split("_")
                        SNL.Rows.Add(Sp_Array(Sp_Array.Length - 2))
                    Next
                    If Reg.Lesen(Key, "SNL_Sort") = "Descending" Then
                        SNL.Sort(SNL.Columns("SNL_SP1"), System.ComponentModel.ListSortDirection.Descending)
                    Else
                        SNL.Sort(SNL.Columns("SNL_SP1"), System.ComponentModel.ListSortDirection.Ascending)
                    End If


                End If
            End If

            ' No pages: picture area hidden and the default False is returned.
            If SNL.Rows.Count = 0 Then
                SLD.Visible = False
                LG.Visible = False
            Else
                SLD.Visible = True
                ' When no page matches the remembered number, nothing is selected and no settings
                ' are loaded, yet the result is still True.
                Dim SeiteGewählt As String = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value.ToString
                For i As Int16 = 0 To (SNL.Rows.Count - 1)
                    If SNL.Rows(i).Cells("SNL_SP1").Value.ToString = SeiteGewählt Then
                        SNL.CurrentCell = SNL.Rows(i).Cells("SNL_SP1")
                        SNL.Rows(i).Selected = True
                        SNL.Rows(i).Cells("SNL_SP1").Selected = True
                        SNL_EingabeLesen()
                        ' Read after SNL_EingabeLesen, so it follows the SP3 value just loaded
                        ' from the page file.
                        LG.Visible = SP3.Checked
                        Exit For
                    End If

                Next

                SNL_ListeAK = True
            End If
            ' Runs for both empty and filled lists so the page drop-down never keeps entries of
            ' the last folder.
            SNL_Erstellen()

        Catch ex As Exception
            SNL_ListeAK = False
        End Try
        aktuall = old_aktuall
    End Function

    ''' <summary>
    ''' Fills the page drop-down in row order and sets its text to the page whose cell is selected,
    ''' or to an empty string when none is.
    ''' </summary>
    Private Sub SNL_Erstellen()

        Dim old_aktuall As Boolean
        Dim SmSL As String = ""

        mnuTsSNL.Items.Clear()
        For i As Int16 = 0 To (SNL.Rows.Count - 1)
            mnuTsSNL.Items.Add(SNL.Rows(i).Cells("SNL_SP1").Value.ToString)
            If SNL.Rows(i).Cells("SNL_SP1").Selected = True Then SmSL = SNL.Rows(i).Cells("SNL_SP1").Value.ToString

        Next
        old_aktuall = aktuall
        ' Setting Text can change the selection, so handlers are muted for that step.
        aktuall = False
        mnuTsSNL.Text = SmSL
        aktuall = old_aktuall
    End Sub

    Private Sub SNL_EingabeLesen()
        Dim Pfad As String
        Dim Nummer As String = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value.ToString
        Pfad = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value

        ' A missing file or fewer than seven lines throws here or below to the caller; SNL_ListeAK
        ' then returns False.
        Dim ReadFileArrayB As Array = File.ReadAllLines(Pfad & DateiKennung & Nummer & "_.TXT")

        SP2.Checked = CBool(ReadFileArrayB(2))
        SP3.Checked = CBool(ReadFileArrayB(3))
        SP4.Checked = CBool(ReadFileArrayB(4))
        SP5.Value = CDec(ReadFileArrayB(5))
        SP6.Value = CDec(ReadFileArrayB(6))
        Try
            SP7.Checked = CBool(ReadFileArrayB(7))
        Catch
            SP7.Checked = True
        End Try
        Try
            SP8.Value = CDec(ReadFileArrayB(8))
        Catch
            SP8.Value = 0
        End Try

        Try

            If (ReadFileArrayB(9) = "False") And (ReadFileArrayB.Length = 10) Then
                SP9_1.Checked = True
            Else

                SP9_0.Checked = CBool(ReadFileArrayB(9))
                SP9_1.Checked = CBool(ReadFileArrayB(10))
                SP9_2.Checked = CBool(ReadFileArrayB(11))
                SP9_3.Checked = CBool(ReadFileArrayB(12))
            End If
        Catch
            SP9_0.Checked = True
        End Try
    End Sub

    ''' <summary>
    ''' Only asks when TextGeändert is set; No reloads the file so the edits are discarded.
    ''' </summary>
    Private Sub TextSichern()

        Try

            If TextGeändert Then
                If MsgBox(Sp.Te(8), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Yes Then
                    Dim InfoDatei As String
                    Dim InfoInhalt As String
                    ' The .INFO file is the path held in the selected picture's Tag plus ".INFO".
                    InfoDatei = DiaSelectObj.Tag.ToString & ".INFO"
                    ' Field order is text, number, measure, the same order that TextLesen splits.
                    InfoInhalt = InfoEditTeileText.Text & "|" & InfoEditTeileNr.Text & "|" & InfoEditTeileMaß.Text

                    IO.File.WriteAllText(InfoDatei, InfoInhalt)
                Else
                    TextLesen()
                End If
                ' If the write throws, this is skipped, the text stays marked as changed and the
                ' error is shown.
                TextGeändert = False
            End If
        Catch ex As Exception
            ' Covers a missing selected picture as well as write errors.
            Call BsFu.FehlerMeldung("TextSichern")
        End Try

    End Sub

    Private Sub TextLesen()
        Dim old_aktuall As Boolean = aktuall
        Dim InfoDatei As String
        Dim ReadFileArray As Array
        Try
            InfoDatei = DiaSelectObj.Tag & ".INFO"
            ' Delete is offered only when a file exists for the picture.
            mnuTeLöschen.Enabled = File.Exists(InfoDatei)
            ' Keeps the text boxes being filled from being taken as user input by handlers that
            ' check aktuall.
            aktuall = False
            Select Case File.Exists(InfoDatei)
                Case False
                    InfoEditTeileNr.Text = ""
                    InfoEditTeileMaß.Text = ""
                    InfoEditTeileText.Text = ""
                    TT.SetToolTip(InfoEditTeileText, Sp.Te(9))

                Case True
                    Dim InfoString As String = File.ReadAllText(InfoDatei)
                    ' Missing fields are blanked, so a file holding only "Schraube" leaves number
                    ' and measure empty.
                    ReadFileArray = InfoString.Split("|")
                    InfoEditTeileText.Text = ReadFileArray(0)
                    ' A caret position past the end is clamped to the text length, which places
                    ' the caret after the last character.
                    InfoEditTeileText.SelectionStart = 1000

                    If ReadFileArray.Length > 1 Then InfoEditTeileNr.Text = ReadFileArray(1) Else InfoEditTeileNr.Text = ""
                    If ReadFileArray.Length > 2 Then InfoEditTeileMaß.Text = ReadFileArray(2) Else InfoEditTeileMaß.Text = ""
            End Select
            aktuall = old_aktuall
        Catch ex As Exception
            ' Restores the flag when the picture or its Tag is missing.
            aktuall = old_aktuall
        End Try

    End Sub

    Public Sub TextMnuAnzeigen()
        ' Save follows the changed flag; delete follows whether a file exists for the selected
        ' picture, and a failed check leaves it as it was.
        mnuTeSichern.Enabled = TextGeändert
        If DiaSelectObj Is Nothing Then
            mnuTeLöschen.Enabled = False

        Else
            Try
                Select Case File.Exists(DiaSelectObj.Tag & ".INFO")
                    Case True
                        mnuTeLöschen.Enabled = True

                    Case False
                        mnuTeLöschen.Enabled = False
                End Select
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub TextVorZurück(ByVal vor As Boolean)
        ' Pending text is saved or discarded before the selection moves.
        TextSichern()

        Dim Schritte As Integer
        Dim NeuesBild As PictureBox = Nothing
        Dim BildInhalt As Image = Nothing

        Dim Zeile As Int16 = SLD.GetRow(DiaSelectObj)
        Dim Spalte As Int16 = SLD.GetColumn(DiaSelectObj)
        Dim SeitenZeile As Int16 = SNL.SelectedCells(0).RowIndex
        Dim SpaltenZahl As Int16 = CShort(SP5.Value)
        Dim ZeilenZahl As Int16 = CShort(SP6.Value)

        ' Walks the picture grid row by row with wrap-around until a cell has an image. With 4
        ' columns and 3 rows, forward from (3,0) goes to (0,1), from (3,2) to (0,0); backward from
        ' (0,0) goes to (3,2).
        If vor Then
            Do Until (BildInhalt IsNot Nothing)

                If Spalte = SpaltenZahl - 1 Then
                    Spalte = 0
                    Zeile += 1
                Else
                    Spalte += 1
                End If

                If Zeile > ZeilenZahl - 1 Then
                    Spalte = 0
                    Zeile = 0

                End If

                NeuesBild = CType(SLD.GetControlFromPosition(Spalte, Zeile), PictureBox)
                BildInhalt = NeuesBild.Image
                Schritte += 1
                ' Stops after 100 steps so a grid without images does not loop forever.
                If Schritte > 100 Then Exit Sub
            Loop
        Else
            Do Until BildInhalt IsNot Nothing

                If Spalte > 0 Then
                    Spalte -= 1
                Else
                    Spalte = SpaltenZahl - 1
                    Zeile -= 1
                End If

                If Zeile < 0 Then
                    Spalte = SpaltenZahl - 1
                    Zeile = ZeilenZahl - 1
                End If

                NeuesBild = CType(SLD.GetControlFromPosition(Spalte, Zeile), PictureBox)
                BildInhalt = NeuesBild.Image
                Schritte += 1
                If Schritte > 100 Then Exit Sub
            Loop
        End If
        If NeuesBild IsNot Nothing Then DiaMarkieren(NeuesBild)

    End Sub

    ''' <summary>
    ''' Extended view opens the second panel and the options button; the toolbar drop-downs are
    ''' shown only when that panel is collapsed.
    ''' </summary>
    Public Sub mnuTsErwAk()
        If CBool(Reg.Lesen(Key, "TsErw")) Then
            mnuTsErw.Image = My.Resources.mnuTsErw1
            SC1.Panel2Collapsed = False

            mnuTsSVL.Visible = False
            mnuTsSNL.Visible = False
            mnuTsOptionen.Visible = True
        Else
            mnuTsErw.Image = My.Resources.mnuTsErw0
            SC1.Panel2Collapsed = True
            mnuTsSVL.Visible = True
            mnuTsSNL.Visible = True
            mnuTsOptionen.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Removing the border grows a normal window by 16 by 36 pixels and adding it back shrinks it
    ''' by the same amount. Restoring and re-maximizing makes a maximized window fit again with the
    ''' new border style.
    ''' </summary>
    Private Sub mnuTsFixAk()
        If CBool(Reg.Lesen(Key, "TsFix")) Then

            FormBorderStyle = FormBorderStyle.None
            If WindowState = FormWindowState.Normal Then
                Width += 16
                Height += 36
            End If
            If WindowState = FormWindowState.Maximized Then
                WindowState = FormWindowState.Normal
                WindowState = FormWindowState.Maximized

            End If
            mnuTsFix.Image = My.Resources.mnuTsFix1
        Else
            ' Only acts when the border is not already sizable, so repeated calls do not shrink
            ' the window twice.
            If FormBorderStyle <> FormBorderStyle.Sizable Then
                FormBorderStyle = FormBorderStyle.Sizable
                If WindowState = FormWindowState.Normal Then
                    Width -= 16
                    Height -= 36
                End If
            End If
            mnuTsFix.Image = My.Resources.mnuTsFix0

        End If
    End Sub

    Private Sub mnuTsMaxAk()
        Select Case WindowState
            Case FormWindowState.Normal
                mnuTsMax.Image = My.Resources.mnuTsMax0
            Case FormWindowState.Maximized
                mnuTsMax.Image = My.Resources.mnuTsMax1
        End Select
    End Sub

    Private Sub mnuTsErw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsErw.Click
        ' The setting is stored first because mnuTsErwAk reads it back from Reg.
        Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        mnuTsErwAk()
    End Sub

    Private Sub mnuTsFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        mnuTsFixAk()
    End Sub

    Private Sub mnuTsMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsMax.Click
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
        Else
            WindowState = FormWindowState.Maximized
        End If
        mnuTsMaxAk()
    End Sub

    Private Sub mnuTsMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub mnuTsAus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Private Sub mnuTsHilf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        BsFu.HilfeDateiStart("beschreibung.htm")
    End Sub

    Private Sub mnuTsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsOK.Click
        DiaEinfügen(DiaSelectObj)
    End Sub

    Private Sub mnuTsOnlineBil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsOnlineBil.Click
        OnlineBibliothek.ShowDialog()
    End Sub

    Private Sub mnuTsNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsNeu.Click
        If CAD.Start(True, False) Then CAD.DocNew("")
    End Sub

    Private Sub mnuTsBereinig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsBereinig.Click
        ' The command is sent only when CAD.Start reports success.
        If CAD.Start(True, True) Then CAD.CommandSend("_-PURGE _All * _No ", False)
    End Sub

    Private Sub mnuTsAttListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsAttListe.Click
        If CAD.Start(True, True) Then CAD.CommandSend("_ATTEXT ", False)
    End Sub

    Private Sub mnuTsOptionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsOptionen.Click
        ' Checked hides the tab captions; unchecked restores them through SprachUpdate.
        If mnuTsOptionen.Checked Then
            For Each Seite As TabPage In tabOp.TabPages
                Seite.Text = ""
            Next
        Else
            SprachUpdate()
        End If
    End Sub

    Private Sub mnuTsSVL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsSVL.SelectedIndexChanged
        ' Clearing the list (SVL_Einlesen, SNL_Erstellen) raises this with no entry; as a click on the
        ' grid does, the old selection is cleared first.
        If aktuall = False Or mnuTsSVL.SelectedIndex < 0 Then Exit Sub
        SVL.ClearSelection()
        SVL.Rows(mnuTsSVL.SelectedIndex).Selected = True
    End Sub

    Private Sub mnuTsSNL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsSNL.SelectedIndexChanged
        ' Clearing the list (SVL_Einlesen, SNL_Erstellen) raises this with no entry; as a click on the
        ' grid does, the old selection is cleared first.
        If aktuall = False Or mnuTsSNL.SelectedIndex < 0 Then Exit Sub
        SNL.ClearSelection()
        SNL.Rows(mnuTsSNL.SelectedIndex).Selected = True
    End Sub

    Private Sub STm_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STm.MouseHover, mnuTsSVL.MouseHover, mnuTsSNL.MouseHover
        ' Hovering activates the form and focuses the item, so it reacts without an extra click.
        Me.Activate()
        sender.Focus()
    End Sub

    Private Sub UpdateDatenEinmalPrüfen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateDatenEinmalPrüfen.Click
        PrüfenUpdate(True)
    End Sub

    Private Sub UpdatePrüfen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdatePrüfen.CheckedChanged
        ' Skips writing while the form sets the check box from stored settings.
        If aktuall = False Then Exit Sub
        Reg.Schreiben("Update", "Prüfen", UpdatePrüfen.Checked)
    End Sub

    Private Sub DIA_tooltippAus()
        With SLD_InfoText
            ' The timer is stopped first so it cannot show the text again after it is cleared.
            TimerTooltipDia.Stop()
            .Visible = False
            .Text = ""
            .Left = 0
            .Top = 0
            .Refresh()

        End With

    End Sub

    Private Sub SVL_ListePfadSpalteEinAus()

        ' Read from the "Einstellungen" section; the glyph points in the direction the column will
        ' toggle.
        If CBool(Reg.Lesen("Einstellungen", "PfadSpalteEin")) Then
            mSVL_PfadZeigen.Text = "◄"
            SVL_Pfad.Visible = True

        Else
            mSVL_PfadZeigen.Text = "►"
            SVL_Pfad.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Timer zur Anzeige der Popup Nachricht.
    ''' </summary>
    Public Sub TimerWerbung_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerWerbung.Tick
        Informationen.Show()
        ' Stopping and starting again restarts the interval count after the popup is shown.
        TimerWerbung.Stop()
        BsFu.Anhalten(0.1)
        TimerWerbung.Start()
    End Sub

    ''' <summary>
    ''' Menü InfoBox Anzeigen.
    ''' </summary>
    Private Sub mnuTsInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsInfo.Click
        ' The timer is stopped so it does not show the popup again on its own.
        TimerWerbung.Stop()
        Informationen.Show()
    End Sub

    ''' <summary>
    ''' Scrolls the folder list and the page list so that their selected rows are in view.
    ''' </summary>
    Public Sub ListenPosSichtbar()
        For Each Liste As DataGridView In {SVL, SNL}
            ' Grids without a selected row are skipped.
            If Liste.SelectedRows.Count > 0 Then Liste.FirstDisplayedScrollingRowIndex = Liste.SelectedRows(0).Index
        Next
    End Sub

    ''' <summary>
    ''' Reads the update file (first line the newest version, the rest its description) and returns
    ''' True when that version is newer; with Meldung the outcome is also shown in a message box.
    ''' </summary>
    Public Function PrüfenUpdate(ByVal Meldung As Boolean) As Boolean
        Dim Inhalt As String = UpdateDateiLesen()
        ' An empty result counts as a failed read and never as a newer version.
        If Inhalt = "" Then
            If Meldung Then MsgBox(Sp.Fe(10), MsgBoxStyle.Information, Sp.BuS(0))
            Return False
        End If
        ' Splits only at the first line feed, so the description keeps its own line breaks.
        Dim Zeilen As String() = Inhalt.Split(New Char() {vbLf}, 2)
        UpdateBeschreibung.DocumentText = If(Zeilen.Length > 1, Zeilen(1), "")
        ' The check time is saved only when the file could be read.
        Reg.Schreiben("Update", "Datum", Date.Now.ToShortDateString & " - " & Date.Now.ToShortTimeString)
        PrüfenUpdate = New Version(Zeilen(0).Trim) > My.Application.Info.Version
        If Meldung Then MsgBox(If(PrüfenUpdate, Sp.BuS(16), Sp.BuS(17)), MsgBoxStyle.Information, Sp.BuS(0))
    End Function
End Class
