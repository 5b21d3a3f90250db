' Handles the page list, the per-page display settings, the part-text editor menus, the colour and
' language options and the CAD tab of the BuS form. Each page is stored in the selected project
' folder as a small text file named DateiKennung & page name & "_.TXT", and every other file whose
' name holds "_" & page name & "_" belongs to that page, so renaming and deleting act on that
' whole group of files. The shared flag aktuall is cleared while code changes the grids and set
' again afterwards, so that handlers guarded by it neither write settings nor react to
' programmatic changes. Most options go straight to the registry through Reg.Schreiben and are
' read back with Reg.Lesen.
Option Compare Binary
Option Explicit On
Imports System.IO
Imports System.Environment
Partial Class BuS
    Inherits System.Windows.Forms.Form

#Region "Formelauswahl"
    ''' <summary>
    ''' Finishes an inline rename started by mSNL_Umbenennen_Click, which disabled SLD; every exit
    ''' path sets aktuall and SLD.Enabled again. SeitennamenVor holds the name from before the edit,
    ''' and the new name is compared against it.
    ''' </summary>
    Private Sub SNL_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles SNL.CellEndEdit
        Dim DateiNr As Short, SeitenInh As Array
        Dim SeitenPfad, SeitenNeu, SeitenTemp, SeitenAltUmbenennen As String
        aktuall = False
        SeitenPfad = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString
        SeitenInh = IO.Directory.GetFiles(SeitenPfad, "*.*")
        SeitennamenNach = CStr(SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value)
        SNL.Rows(e.RowIndex).Cells("SNL_SP1").Style.BackColor = Color.White
        If SeitennamenVor <> SeitennamenNach Then  'Daten ungleich dann schreiben
            ' An empty name is not allowed, so the old name is put back into the cell.
            If SeitennamenNach = "" Then
                SeitennamenNach = SeitennamenVor
                SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value = SeitennamenVor
            Else
                ' Characters that are illegal in file names become spaces. The underscore is
                ' replaced as well, because it delimits the page name inside every file name of
                ' the page.
                SeitennamenNach = SeitennamenNach.Replace("\", " ")
                SeitennamenNach = SeitennamenNach.Replace("/", " ")
                SeitennamenNach = SeitennamenNach.Replace(":", " ")
                SeitennamenNach = SeitennamenNach.Replace("*", " ")
                SeitennamenNach = SeitennamenNach.Replace("?", " ")
                SeitennamenNach = SeitennamenNach.Replace("<", " ")
                SeitennamenNach = SeitennamenNach.Replace(">", " ")
                SeitennamenNach = SeitennamenNach.Replace("_", " ")
                SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value = SeitennamenNach
                For DateiNr = 0 To SeitenInh.Length - 1
                    ' Any file that already carries the new name between underscores, in any
                    ' letter case, counts as a duplicate, unless the page only changes the case of
                    ' its own name. The edit is undone, and the flag and the grid are restored
                    ' before leaving.
                    If InStr(SeitenInh(DateiNr).ToString, "_" & SeitennamenNach & "_", CompareMethod.Text) <> 0 And SeitennamenNach.ToUpper <> SeitennamenVor.ToUpper Then
                        MsgBox(Sp.Ln(14), vbSystemModal + vbMsgBoxSetForeground + MsgBoxStyle.Information, Sp.BuS(0))
                        SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value = SeitennamenVor
                        aktuall = True
                        SLD.Enabled = True
                        Exit Sub
                    End If
                Next
                ' The project row in SVL records the renamed page as its selected page.
                SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value = SNL.Rows(e.RowIndex).Cells("SNL_SP1").Value
            End If
            ' Each file is renamed by copying it to temp.ASK in the registry temp folder, deleting
            ' the original and copying the temp file to the new name. An existing temp.ASK is
            ' removed first.
            SeitenAltUmbenennen = Reg.Lesen("Pfad", "Temp") & "temp.ASK"
            For DateiNr = 0 To SeitenInh.Length - 1
                ' This match ignores case, as the duplicate check above does.
                If InStr(SeitenInh(DateiNr).ToString.ToUpper, "_" & SeitennamenVor.ToUpper & "_") <> 0 Then
                    SeitenTemp = CStr(SeitenInh(DateiNr))
                    ' The new name keeps everything from the last underscore onward. InStrRev is
                    ' 1-based and Substring is 0-based, hence the -1. Example: renaming "Seite1"
                    ' turns DateiKennung & "Seite1_.TXT" into DateiKennung & "Deckel_.TXT".
                    SeitenNeu = SeitenPfad & DateiKennung & SeitennamenNach & SeitenInh(DateiNr).ToString.Substring(InStrRev(SeitenTemp, "_") - 1)
                    If System.IO.File.Exists(SeitenTemp) Then
                        If System.IO.File.Exists(SeitenAltUmbenennen) Then System.IO.File.Delete(SeitenAltUmbenennen)
                        System.IO.File.Copy(SeitenTemp, SeitenAltUmbenennen, True)
                        If System.IO.File.Exists(SeitenTemp) Then System.IO.File.Delete(SeitenTemp)
                        System.IO.File.Copy(SeitenAltUmbenennen, SeitenNeu, True)
                        If System.IO.File.Exists(SeitenAltUmbenennen) Then System.IO.File.Delete(SeitenAltUmbenennen)
                    End If
                End If
            Next
            ' Rebuilds the page display so it shows the renamed files.
            DIA_ListeAk()
        End If
        aktuall = True
        SLD.Enabled = True
    End Sub

    ''' <summary>
    ''' Creates a page file with the first free default name and default settings, then refreshes
    ''' the page list and, if that succeeds, the display.
    ''' </summary>
    Private Sub mSNL_NeueSeite_Click(sender As Object, e As EventArgs) Handles mSNL_NeueSeite.Click
        Dim SeitenDatei As String, ProjektPfad As String
        Dim SeitenNameNeu As Array
        Dim SeitenInh As Array, AktivDateiname, DateiSph, NummerDateien As String, DateiInh As String = " "
        Dim NummerSeite As Short
        aktuall = False
        ProjektPfad = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString
        ' If the project folder is missing, nothing is created, and the flag is set again before
        ' leaving.
        If IO.Directory.Exists(ProjektPfad) = False Then aktuall = True : Exit Sub
        SeitenInh = IO.Directory.GetFiles(ProjektPfad, "*.*") ' Inhalt aktuelles Verzeichnis
        For NummerSeite = 0 To SeitenInh.Length - 1
            SeitenNameNeu = SeitenInh(NummerSeite).ToString.Split("\"c)
            ' All file names of the folder are joined into one string, so each candidate name
            ' below needs only one substring search.
            DateiInh = DateiInh & SeitenNameNeu(SeitenNameNeu.Length - 1).ToString
        Next
        NummerSeite = 0
        ' Counts up from 0 until DateiKennung & Sp.Ln(15) & number & "_.TXT" is not found,
        ' ignoring case. Example: if the files for numbers 0 and 1 exist, the new page gets number
        ' 2.
        Do
            DateiSph = DateiInh.ToUpper
            NummerDateien = DateiKennung & Sp.Ln(15) & NummerSeite.ToString & "_.TXT".ToUpper
            If InStr(DateiSph, NummerDateien, CompareMethod.Text) > 0 Then
                NummerSeite += 1
            Else
                AktivDateiname = Sp.Ln(15) & NummerSeite.ToString 'Dateiname OK
                Exit Do
            End If
        Loop
        Dim SNText(6) As String
        ' Leading and trailing underscores are stripped so the name cannot clash with the
        ' underscore delimiter.
        SNText(0) = AktivDateiname.Trim("_"c)
        SNText(1) = Date.Now.ToString
        SNText(2) = CStr(False)  'Ja/Nein
        SNText(3) = CStr(False)  ' Ja/Nein
        SNText(4) = CStr(False)  ' Ja/Nein
        SNText(5) = CStr(4)
        SNText(6) = CStr(4)
        SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_SNgewählt").Value = SNText(0)
        SeitenDatei = ProjektPfad & DateiKennung & SNText(0) & "_.TXT"
        If System.IO.File.Exists(SeitenDatei) Then System.IO.File.Delete(SeitenDatei)
        System.IO.File.WriteAllLines(SeitenDatei, SNText)
        If SNL_ListeAK() Then DIA_ListeAk()
        aktuall = True
    End Sub

    ''' <summary>
    ''' Puts the selected page cell into edit mode and locks SLD until SNL_CellEndEdit finishes the
    ''' rename.
    ''' </summary>
    Private Sub mSNL_Umbenennen_Click(sender As Object, e As EventArgs) Handles mSNL_Umbenennen.Click
        Dim NrSNL As Short
        NrSNL = CShort(SNL.SelectedCells(0).RowIndex)
        SNL.BeginEdit(False)
        SLD.Enabled = False
    End Sub

    ''' <summary>
    ''' After a Yes confirmation, sends every file of the selected page to the recycle bin and
    ''' removes its row. Cancelling a delete dialog raises an exception, because of
    ''' UICancelOption.ThrowException.
    ''' </summary>
    Private Sub mSNL_Löschen_Click(sender As Object, e As EventArgs) Handles mSNL_Löschen.Click
        Dim PfadGewählt As String, SeitenNameAkt As String
        Dim Inh As Array, ZahlDatei As Short
        Dim ZeileEntfernen As DataGridViewRow
        aktuall = False
        SeitenNameAkt = SNL.SelectedCells(0).Value.ToString
        PfadGewählt = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString
        If MsgBox(Sp.Ln(16) & vbNewLine & vbNewLine & vbTab & "(" & SeitenNameAkt & ")", vbSystemModal + vbMsgBoxSetForeground + MsgBoxStyle.Question + MsgBoxStyle.YesNo, Sp.BuS(0)) = MsgBoxResult.No Then aktuall = True : Exit Sub
        ' The pattern DateiKennung & name & "_*.*" catches the page text file and all other files
        ' carrying that page name.
        Inh = IO.Directory.GetFiles(PfadGewählt, DateiKennung & SeitenNameAkt & "_*.*")
        For ZahlDatei = 0 To Inh.Length - 1
            My.Computer.FileSystem.DeleteFile(CStr(Inh(ZahlDatei)), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
        Next
        ZeileEntfernen = SNL.Rows(SNL.SelectedCells(0).RowIndex)
        SNL.Rows.Remove(ZeileEntfernen)
        aktuall = True
        ' The project row falls back to the first remaining page, or to an empty name when no page
        ' is left.
        If SNL.Rows.Count > 0 Then
            SVL.SelectedCells(2).Value = SNL.Rows(0).Cells("SNL_SP1").Value
        Else
            SVL.SelectedCells(2).Value = ""
        End If
        If SNL_ListeAK() Then DIA_ListeAk()
    End Sub

    ''' <summary>
    ''' Flips the stored on/off value for the input panel, then SNL_EingabeEinAus applies it.
    ''' </summary>
    Private Sub mSNL_Eingabe_Click(sender As Object, e As EventArgs) Handles mSNL_Eingabe.Click
        If Reg.Lesen("Einstellungen", "LN_EigabeEin") Then
            Reg.Schreiben("Einstellungen", "LN_EigabeEin", "False")
        Else
            Reg.Schreiben("Einstellungen", "LN_EigabeEin", "True")
        End If
        SNL_EingabeEinAus()
    End Sub

    ''' <summary>
    ''' Opens Explorer on the project folder, built from the registry "Block" path and the project's
    ''' SVL_Bezeichnung. The Windows folder is taken as the parent of the system directory. Any
    ''' failure only shows a message.
    ''' </summary>
    Private Sub mSNL_PfadZeigen_Click(sender As Object, e As EventArgs) Handles mSNL_PfadZeigen.Click
        Try
            Dim DatePfad As String = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Bezeichnung").Value.ToString
            Dim PA As String = Reg.Lesen("Pfad", "Block") & DatePfad & "\"
            Dim DIRINF As System.IO.DirectoryInfo
            Dim DirPath As String
            DIRINF = New IO.DirectoryInfo(Environment.SystemDirectory)
            DirPath = DIRINF.Parent.FullName
            Shell(DirPath & "\explorer.exe /e," & PA, vbNormalFocus)
        Catch ex As Exception
            MsgBox("Fehler beim Öffnen des Verezeichnisses", vbSystemModal + vbMsgBoxSetForeground + MsgBoxStyle.Information, Sp.BuS(0))
        End Try
    End Sub

    Private Sub mSNL_Hilfe_Click(sender As Object, e As EventArgs) Handles mSNL_Hilfe.Click
        HilfeDateiStart("seitennamenliste.html")
    End Sub

    Private Sub SP_CheckedChanged(sender As Object, e As EventArgs) Handles _
        SP8.ValueChanged,
        SP6.ValueChanged,
        SP5.ValueChanged,
        SP9_2.CheckedChanged,
        SP9_0.CheckedChanged,
        SP9_1.CheckedChanged,
        SP4.CheckedChanged,
        SP3.CheckedChanged,
        SP2.CheckedChanged,
        SP7.CheckedChanged,
        SP9_3.CheckedChanged
        ' Stores all settings of the selected page whenever one of the listed controls changes.
        ' The file gets 13 lines, and their order is the file layout that the page settings are
        ' read in: name, time, SP2, SP3, SP4, SP5, SP6, SP7, SP8 and the four SP9 options.
        Dim SeitenDatei As String, ProjektPfad As String, AktSeite As String
        Dim SeitennameSchreiben(12) As String
        ' Ignored while code fills the controls, so that loading a page does not write its file
        ' back.
        If aktuall = False Then Exit Sub
        Try
            ProjektPfad = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString
            AktSeite = SNL.SelectedRows(0).Cells.Item(0).Value.ToString
            SeitenDatei = ProjektPfad & DateiKennung & AktSeite & "_.TXT"
            SeitennameSchreiben(0) = AktSeite
            SeitennameSchreiben(1) = Date.Now.ToString
            SeitennameSchreiben(2) = CStr(SP2.Checked)  'Ja/Nein
            SeitennameSchreiben(3) = CStr(SP3.Checked)  ' Ja/Nein
            SeitennameSchreiben(4) = CStr(SP4.Checked)  ' Ja/Nein
            SeitennameSchreiben(5) = CStr(SP5.Value)
            SeitennameSchreiben(6) = CStr(SP6.Value)
            SeitennameSchreiben(7) = CStr(SP7.Checked)  'Ja/Nein
            SeitennameSchreiben(8) = CStr(SP8.Value)
            SeitennameSchreiben(9) = CStr(SP9_0.Checked)  'Ja/Nein
            SeitennameSchreiben(10) = CStr(SP9_1.Checked)  'Ja/Nein
            SeitennameSchreiben(11) = CStr(SP9_2.Checked)  'Ja/Nein
            SeitennameSchreiben(12) = CStr(SP9_3.Checked)  'Ja/Nein

            If System.IO.File.Exists(SeitenDatei) Then System.IO.File.Delete(SeitenDatei)
            System.IO.File.WriteAllLines(SeitenDatei, SeitennameSchreiben)
        Catch ex As Exception
        End Try
        ' sender.name is resolved at run time. SP9_0 and SP9_1 show SP8 on a taller panel, while
        ' SP9_2 and SP9_3 hide it on a shorter one.
        Select Case sender.name
            Case "SP9_0", "SP9_1"
                SNL_Eingabe.Height = 209
                SP8.Visible = True
                SP8_T.Visible = True
            Case "SP9_2", "SP9_3"
                SNL_Eingabe.Height = 118
                SP8.Visible = False
                SP8_T.Visible = False
        End Select
        ' The panel is kept directly above the mSNL menu, whatever its new height is.
        SNL_Eingabe.Top = mSNL.Top - SNL_Eingabe.Height
        Select Case sender.name
            Case "SP3"
                LG.Visible = SP3.Checked
            ' A change in the column or row count means the page display has to be rebuilt.
            Case "SP5", "SP6"
                DIA_ListeAk()
        End Select
    End Sub

    ''' <summary>
    ''' The value is stored under the section in Key, and only for user changes.
    ''' </summary>
    Private Sub LG_Wert_ValueChanged(sender As Object, e As EventArgs) Handles LG_Wert.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "LG", LG_Wert.Value)
    End Sub

    Private Sub LG_Messen_Click(sender As Object, e As EventArgs) Handles LG_Messen.Click
        If aktuall = True Then Eingabe_Messen(Me, LG_Wert)
    End Sub

    ''' <summary>
    ''' These three handlers only mark the part text as changed and update the menu state. Loading
    ''' text while aktuall is False does not mark it.
    ''' </summary>
    Private Sub InfoEditTeileNr_TextChanged(sender As Object, e As EventArgs) Handles InfoEditTeileNr.TextChanged
        If aktuall = False Then Exit Sub
        TextGeändert = True
        TextMnuAnzeigen()
    End Sub

    Private Sub InfoEditTeileMaß_TextChanged(sender As Object, e As EventArgs) Handles InfoEditTeileMaß.TextChanged
        If aktuall = False Then Exit Sub
        TextGeändert = True
        TextMnuAnzeigen()
    End Sub

    Private Sub InfoEditTeileText_TextChanged(sender As Object, e As EventArgs) Handles InfoEditTeileText.TextChanged
        If aktuall = False Then Exit Sub
        TextGeändert = True
        TextMnuAnzeigen()
    End Sub

    Private Sub mnuTeBack_Click(sender As Object, e As EventArgs) Handles mnuTeBack.Click
        TextVorZurück(False)
    End Sub
    Private Sub mnuTeNext_Click(sender As Object, e As EventArgs) Handles mnuTeNext.Click
        TextVorZurück(True)
    End Sub

    Private Sub mnuTeSichern_Click(sender As Object, e As EventArgs) Handles mnuTeSichern.Click
        TextSichern()
        TextMnuAnzeigen()
    End Sub

    Private Sub mnuTeLöschen_Click(sender As Object, e As EventArgs) Handles mnuTeLöschen.Click
        Dim InfoD As String
        If MsgBox(Sp.Te(10), vbSystemModal + vbMsgBoxSetForeground + MsgBoxStyle.Question + MsgBoxStyle.YesNo, Sp.BuS(0)) = MsgBoxResult.No Then Exit Sub
        ' The info file belongs to the selected display object: its Tag path plus ".INFO". It goes
        ' to the recycle bin, and the editors are then reloaded from disk.
        InfoD = DiaSelectObj.Tag.ToString & ".INFO"
        If IO.File.Exists(InfoD) Then My.Computer.FileSystem.DeleteFile(InfoD, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
        TextLesen()
        TextGeändert = False
        TextMnuAnzeigen()
    End Sub

    ''' <summary>
    ''' Copies the three part-text fields into the registry as a private clipboard. When all three
    ''' are empty, nothing is written, so an earlier copy survives.
    ''' </summary>
    Private Sub mnuTeKopieren_Click(sender As Object, e As EventArgs) Handles mnuTeKopieren.Click
        If InfoEditTeileNr.Text = "" And InfoEditTeileMaß.Text = "" And InfoEditTeileText.Text = "" Then Exit Sub
        Reg.Schreiben(Key, "Nr", InfoEditTeileNr.Text)
        Reg.Schreiben(Key, "Maß", InfoEditTeileMaß.Text)
        Reg.Schreiben(Key, "Text", InfoEditTeileText.Text)
    End Sub
    Private Sub mnuTeEinfügen_Click(sender As Object, e As EventArgs) Handles mnuTeEinfügen.Click
        InfoEditTeileNr.Text = CStr(Reg.Lesen(Key, "Nr"))
        InfoEditTeileMaß.Text = CStr(Reg.Lesen(Key, "Maß"))
        InfoEditTeileText.Text = CStr(Reg.Lesen(Key, "Text"))
        ' Set explicitly, since the TextChanged handlers only mark changes while aktuall is True.
        TextGeändert = True
    End Sub

    ''' <summary>
    ''' Starts the external program from the path read with Reg.PmLesen, passing the argument O_RE,
    ''' without waiting for it. PMAktivOk stays True when the path is missing, the file does not
    ''' exist or Shell fails, and then a message is shown.
    ''' </summary>
    Private Sub mnuTeRefListe_Click(sender As Object, e As EventArgs) Handles mnuTeRefListe.Click
        Dim PMPath As String, PMAktivOk As Boolean, PMExeName As String
        PMPath = Reg.PmLesen("Pfad", "App")
        PMAktivOk = True
        Try
            If PMPath Is Nothing = False Then
                If System.IO.File.Exists(PMPath & "PMmechanical18.exe") Then
                    PMExeName = """" & PMPath & "PMmechanical18.exe" & """ " & """O_RE" & """"
                    Shell(PMExeName, 1, False)
                    PMAktivOk = False
                End If
            End If
        Catch ex As Exception
            PMAktivOk = True
        End Try
        If PMAktivOk = True Then MsgBox(Sp.BuS(2), vbSystemModal + vbMsgBoxSetForeground + MsgBoxStyle.Information, Sp.BuS(0))
    End Sub

    Private Sub DIA_HintergrundFarbeBelegt_Click(sender As Object, e As EventArgs) Handles DIA_HintergrundFarbeBelegt.Click
        Dim AbfrageHintergrundFarbe As New ColorDialog
        If AbfrageHintergrundFarbe.ShowDialog = DialogResult.Cancel Then Exit Sub
        ' The colour is stored as an ARGB integer and read back, so the sample shows the value
        ' actually stored. The occupied colour also becomes the Panel1 background of SC1.
        Reg.Schreiben("Einstellungen", "HFB", AbfrageHintergrundFarbe.Color.ToArgb)
        DIA_AnzeigeFarbeBelegt.BackColor = Color.FromArgb(Reg.Lesen("Einstellungen", "HFB"))
        SC1.Panel1.BackColor = DIA_AnzeigeFarbeBelegt.BackColor
        DiafarbeEinstellen()
    End Sub

    Private Sub DIA_HintergrundFarbeFrei_Click(sender As Object, e As EventArgs) Handles DIA_HintergrundFarbeFrei.Click
        Dim AbfrageHintergrundFarbe As New ColorDialog
        If AbfrageHintergrundFarbe.ShowDialog = DialogResult.Cancel Then Exit Sub
        Reg.Schreiben("Einstellungen", "HFF", AbfrageHintergrundFarbe.Color.ToArgb)
        DIA_AnzeigeFarbeFrei.BackColor = Color.FromArgb(Reg.Lesen("Einstellungen", "HFF"))
        DiafarbeEinstellen()
    End Sub

    ''' <summary>
    ''' Colours each cell of the SLD table, SP6 rows by SP5 columns, for example 16 cells for 4 by
    ''' 4. Cells with an image get the occupied colour and empty cells the free colour. Each visited
    ''' cell is expected to hold a PictureBox.
    ''' </summary>
    Private Sub DiafarbeEinstellen()
        Dim DiaPictureBox As PictureBox = Nothing
        Dim SpalteNr, ZeileNr As Short, SeiteNrAusGitter As Short, FarbeFrei, FarbeBelegt As Color
        Dim Spalte, Zeile As Short
        SeiteNrAusGitter = CShort(SNL.SelectedCells(0).RowIndex)
        FarbeBelegt = Color.FromArgb(Reg.Lesen("Einstellungen", "HFB"))
        FarbeFrei = Color.FromArgb(Reg.Lesen("Einstellungen", "HFF"))
        SpalteNr = CShort(SP5.Value)
        ZeileNr = CShort(SP6.Value)
        For Zeile = 0 To ZeileNr - 1
            For Spalte = 0 To SpalteNr - 1
                DiaPictureBox = CType(SLD.GetControlFromPosition(Spalte, Zeile), PictureBox)
                If DiaPictureBox.Image Is Nothing Then
                    DiaPictureBox.BackColor = FarbeFrei
                Else
                    DiaPictureBox.BackColor = FarbeBelegt
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Unchecking the other language button also raises CheckedChanged, so only the newly checked
    ''' button acts. SpracheNr 0 is stored, the texts are reloaded, and this form, Hilfe and ZoomWmf
    ''' are relabelled.
    ''' </summary>
    Private Sub Sprache_D_CheckedChanged(sender As Object, e As EventArgs) Handles Sprache_D.CheckedChanged
        If aktuall = True And Sprache_D.Checked = True Then
            SpracheNr = 0
            Reg.Schreiben("Einstellungen", "SpracheNr", SpracheNr)
            Sp.AktuelleSpracheEinlesen()
            SprachUpdate()
            Hilfe.SprachUpdate()
            ZoomWmf.SprachUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Same as Sprache_D_CheckedChanged, with SpracheNr 1.
    ''' </summary>
    Private Sub Sprache_E_CheckedChanged(sender As Object, e As EventArgs) Handles Sprache_E.CheckedChanged
        If aktuall = True And Sprache_E.Checked = True Then
            SpracheNr = 1
            Reg.Schreiben("Einstellungen", "SpracheNr", SpracheNr)
            Sp.AktuelleSpracheEinlesen()
            SprachUpdate()
            Hilfe.SprachUpdate()
            ZoomWmf.SprachUpdate()
        End If
    End Sub

    Private Sub PgFensterVordergrund_CheckedChanged(sender As Object, e As EventArgs) Handles PgFensterVordergrund.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("Einstellungen", "FensterVorne", PgFensterVordergrund.Checked)
        ' TopMost is taken from the stored value, not directly from the checkbox.
        TopMost = Reg.Lesen("Einstellungen", "FensterVorne")
    End Sub

    Private Sub PgBeimStartPrüfen_CheckedChanged(sender As Object, e As EventArgs) Handles PgBeimStartPrüfen.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("Einstellungen", "BeimStartPrüfen", PgBeimStartPrüfen.Checked)
    End Sub

#End Region

#Region "CAD Tab"

    ''' <summary>
    ''' Stores the chosen CAD entry by its list index. The matching BcadSchlüsselNamen entry is
    ''' split at "|", and its second part is looked up under HKEY_CLASSES_ROOT. An error is reported
    ''' when it has no CLSID, and another message is shown for any index other than 0.
    ''' </summary>
    Private Sub CAD_VL2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_VL2.SelectedIndexChanged
        Dim Cad As String, CadKey As Array
        If aktuall = False Then Exit Sub
        BCadVersion = CShort(CAD_VL2.SelectedIndex)
        Reg.Schreiben("CAD", "BcadVersion", BCadVersion)
        Cad = BcadSchlüsselNamen(BCadVersion)
        CadKey = Cad.Split("|"c)
        If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & CadKey(1) & "\CLSID", "", Nothing) Is Nothing Then
            Fehler(Sp.CAD(41), Sp.Fe(2))
        End If
        If BCadVersion <> 0 Then
            Fehler(Sp.CAD(42), Sp.Fe(3))
        End If
    End Sub

    Private Sub InsUnits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles InsUnits.SelectedIndexChanged
        If aktuall = False Then Exit Sub
        ' The scale controls are enabled only for the first unit entry.
        If InsUnits.SelectedIndex = 0 Then
            ScaleT.Enabled = True
            ScaleW.Enabled = True
        Else
            ScaleT.Enabled = False
            ScaleW.Enabled = False
        End If
        Reg.Schreiben("CAD", "InsUnits", InsUnits.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Only when ObjektSuchen returns 2 is the drawing's INSUNITS value read and used as an index
    ''' into the InsUnits list, so the list order has to follow the INSUNITS codes.
    ''' </summary>
    Private Sub InsUnitsAK_Click(sender As Object, e As EventArgs) Handles InsUnitsAK.Click
        Dim InsUn As String
        If ObjektSuchen() = 2 Then
            Dim Insert As Object, eInsertUnit As String
            Insert = ParameterGet("INSUNITS")
            eInsertUnit = InsUnits.Items(CInt(Insert)).ToString
            InsUn = "Aktuelle Einfügeeinheit der Zeichnung ist:" & vbNewLine & vbNewLine & vbTab & eInsertUnit & " (" & Insert.ToString & ")"
            MsgBox(InsUn, vbSystemModal + vbMsgBoxSetForeground + MsgBoxStyle.Information, Sp.BuS(0))
        Else
            MsgBox(Sp.BuS(15), vbSystemModal + vbMsgBoxSetForeground + MsgBoxStyle.Information, Sp.BuS(0))
        End If
    End Sub

    Private Sub ScaleW_ValueChanged(sender As Object, e As EventArgs) Handles ScaleW.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("CAD", "Scale", ScaleW.Value)
    End Sub

    Private Sub CAD_Layer0Ein_CheckedChanged(sender As Object, e As EventArgs) Handles CAD_Layer0Ein.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("Einstellungen", "Layer0", CAD_Layer0Ein.Checked)
    End Sub

    Private Sub CAD_AttEditAnzeigen_CheckedChanged(sender As Object, e As EventArgs) Handles CAD_AttEditAnzeigen.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("Einstellungen", "AttEditAnzeigen", CAD_AttEditAnzeigen.Checked)
    End Sub

    Private Sub CAD_AttinVor_CheckedChanged(sender As Object, e As EventArgs) Handles CAD_AttinVor.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("Einstellungen", "AttinVor", CAD_AttinVor.Checked)
    End Sub

    ''' <summary>
    ''' Builds the CAD menu only when ObjektSuchen returns 2. Otherwise the same message as in
    ''' InsUnitsAK_Click is shown.
    ''' </summary>
    Private Sub CAD_Menü_Click(sender As Object, e As EventArgs) Handles CAD_Menü.Click
        If ObjektSuchen() = 2 Then
            MenüErstellen()
        Else
            MsgBox(Sp.BuS(15), vbSystemModal + vbMsgBoxSetForeground + MsgBoxStyle.Information, Sp.BuS(0))
        End If
    End Sub

    Private Sub CAD_Start_Click(sender As Object, e As EventArgs) Handles CAD_Start.Click
        ' Shows an error message when Starten reports failure.
        If Starten() = False Then MsgBox(Sp.CAD(5), vbExclamation, Sp.BuS(0))
    End Sub

#End Region

End Class
