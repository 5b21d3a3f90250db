' Form that lists a remote library of folders and WMF drawings in a tree, previews a selected
' drawing and copies the checked folders into the local block directory. On show it checks the
' internet connection and then either closes or fills the tree from BsFu's directory and file
' lists, with each node's Tag holding its download URL. The shared aktuall flag gates the event
' handlers: it stays False during loading and while code changes check states, so those changes
' neither cascade nor get saved. Copy behaviour follows the mode stored under DC, which is picked
' with the options W1 to W4 and read again in KopierenDaten.
Imports System.ComponentModel
Imports System.Net

Public Class OnlineBibliothek
    ''' <summary>
    ''' Stays False until Shown has confirmed the connection and filled the tree; while it is False
    ''' the check handlers return at once, so setting W1 to W4 and inAnzeige in Load does not write
    ''' those values back.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Registry section for all of this form's own settings.
    ''' </summary>
    Private Key As String = "OB"

    Sub New()
        InitializeComponent()
    End Sub
    Private Sub OnlineBibliothek_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Seeds the settings read later in this method: T and L for the window position, DC for
        ' the copy mode and inAnzeige for the checkbox.
        Reg.Vorgabe(Key, "T", 5)
        Reg.Vorgabe(Key, "L", 5)
        Reg.Vorgabe(Key, "DC", 1)
        Reg.Vorgabe(Key, "inAnzeige", True)

        Dim VT As String = " - "
        ' The title and all labels and tooltips below come from the Sp.OB text table, indexes 0 to
        ' 26 in this method.
        Text = BuS.Text & VT & Sp.OB(0)

        WT.Text = Sp.OB(1)
        W1.Text = Sp.OB(2)
        ToolTipWarnung.SetToolTip(W1, VT & Sp.OB(3) & ControlChars.NewLine & VT & Sp.OB(4) & ControlChars.NewLine & VT & Sp.OB(5))
        W2.Text = Sp.OB(6)
        ToolTipWarnung.SetToolTip(W2, VT & Sp.OB(7) & ControlChars.NewLine & VT & Sp.OB(8) & ControlChars.NewLine & VT & Sp.OB(9))
        W3.Text = Sp.OB(10)
        ToolTipInfo.SetToolTip(W3, VT & Sp.OB(11) & ControlChars.NewLine & VT & Sp.OB(12) & ControlChars.NewLine & VT & Sp.OB(13))
        W4.Text = Sp.OB(14)
        ToolTipInfo.SetToolTip(W4, VT & Sp.OB(15) & ControlChars.NewLine & VT & Sp.OB(16) & ControlChars.NewLine & VT & Sp.OB(17) & ControlChars.NewLine & VT & Sp.OB(18))

        inAnzeige.Text = Sp.OB(19)
        ToolTipInfo.SetToolTip(inAnzeige, Sp.OB(20))

        mnuTsOK1.Text = Sp.OB(21)
        AW.Text = Sp.OB(22)
        AL.Text = Sp.OB(23)
        ToolTipInfo.SetToolTip(L, Sp.OB(24) & ControlChars.NewLine & VT & Sp.OB(25) & ControlChars.NewLine & VT & Sp.OB(26))

        ' DC holds 1 to 4 and checks the matching option; any other value leaves all four
        ' unchecked.
        Select Case CInt(Reg.Lesen(Key, "DC"))
            Case 1 : W1.Checked = True
            Case 2 : W2.Checked = True
            Case 3 : W3.Checked = True
            Case 4 : W4.Checked = True
        End Select
        inAnzeige.Checked = CBool(Reg.Lesen(Key, "inAnzeige"))

        BuS.WSmin()
        ' The tree stays empty until Shown has checked the connection.
        L.Nodes.Clear()

        mnuTS.Cursor = Cursors.Hand
        mnuTsHilf.ToolTipText = Sp.Ts(6)
        mnuTsAus.ToolTipText = Sp.Ts(9)

        Top = CInt(Reg.Lesen(Key, "T"))
        Left = CInt(Reg.Lesen(Key, "L"))

    End Sub

    Private Sub OnlineBibliothek_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        ' When FensterVorne is off the window is not top-most, so AppActivate and Focus bring it
        ' to the front by its title instead.
        If CBool(Reg.Lesen("Einstellungen", "FensterVorne")) Then
            TopMost = True
            Refresh()
        Else
            TopMost = False
            AppActivate(Text)
            Focus()
            Refresh()
        End If

        ' Without a connection the form closes at once and aktuall stays False; otherwise the tree
        ' is built first and aktuall is set afterwards, so the handlers become active only once
        ' the nodes exist.
        If Not BsFu.InternetOk Then
            MsgBox(Sp.Fe(10), MsgBoxStyle.Information, Text)
            aktuall = False
            Close()
        Else
            BrowserAnzeige()
            aktuall = True
        End If
    End Sub
    Private Sub OnlineBibliothek_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        BsFu.HilfeDateiStart("online_bibliothek.html")
    End Sub
    Private Sub OnlineBibliothek_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stores the size; BuS.WSvor pairs with the BuS.WSmin call made in Load.
        Reg.Schreiben(Key, "W", Width)
        Reg.Schreiben(Key, "H", Height)

        BuS.WSvor()
    End Sub
    Private Sub OnlineBibliothek_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' Keeps the progress bar and the copy button 75 pixels narrower than the tool strip.
        mnuPB.Width = mnuTS.Width - 75
        mnuTsOK1.Width = mnuTS.Width - 75
    End Sub
    Private Sub OnlineBibliothek_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Move
        BsFu.FormMove(Me)
    End Sub

    Private Sub W1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles W1.CheckedChanged
        ' Ignored while aktuall is False, so only choices made after loading change the stored
        ' copy mode.
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "DC", 1)
    End Sub
    Private Sub W2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles W2.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "DC", 2)
    End Sub
    Private Sub W3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles W3.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "DC", 3)
    End Sub
    Private Sub W4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles W4.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "DC", 4)
    End Sub
    Private Sub inAnzeige_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles inAnzeige.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "inAnzeige", inAnzeige.Checked)
    End Sub
    Private Sub AW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AW.Click
        ListeWählen(True)
    End Sub
    Private Sub AL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AL.Click
        ListeWählen(False)
    End Sub
    Private Sub L_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles L.AfterCheck
        ' aktuall is cleared while this runs because setting Checked below raises AfterCheck
        ' again; without it every change would re-enter this handler.
        If Not aktuall Then Exit Sub
        aktuall = False
        Dim aktuallCheck As Boolean = e.Node.Checked
        ' Checking a folder node gives all its files the same state; a change on a file node is
        ' turned back, so files only follow their folder.
        If e.Node.Level = 0 Then
            Dim TN As TreeNodeCollection = L.Nodes(e.Node.Index).Nodes
            Dim j As Short
            For j = 0 To TN.Count - 1
                TN(j).Checked = aktuallCheck
            Next
        Else
            If e.Node.Checked Then
                e.Node.Checked = False
            Else
                e.Node.Checked = True
            End If
        End If
        aktuall = True
    End Sub
    Private Sub L_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles L.AfterSelect
        Try
            If BsFu.InternetOk Then
                ' The Tag is the URL built in BrowserAnzeige; folder tags end with '/', so the
                ' part after the last slash is empty, IstDateiname fails and the preview is
                ' cleared.
                Dim Quelle As String = BsFu.URLEncode(CStr(e.Node.Tag))
                Dim Ziel As String
                ' InStrRev returns the 1-based position of the last '/', which as a 0-based
                ' Substring start begins just after it: for '.../Tische/T1.WMF' the result is
                ' 'T1.WMF'; with no slash it returns 0 and the whole string is kept.
                If Not IstDateiname(Quelle.Substring(InStrRev(Quelle, "/"))) Then
                    Bild.Image = Nothing
                    Exit Sub
                End If
                ' The file is saved in the temp folder under its own name and read back as bytes
                ' through a MemoryStream, so the Image does not keep the file open.
                Ziel = Reg.Lesen("Pfad", "Temp").ToString & Quelle.Substring(InStrRev(Quelle, "/"))

                Using webClient As New System.Net.WebClient
                    webClient.DownloadFile(Quelle, Ziel)

                    Bild.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Ziel)))
                End Using
            Else
                MsgBox(Sp.Fe(10), MsgBoxStyle.Information, Text)
            End If
        Catch ex As Exception
            Bild.Image = Nothing
        End Try
    End Sub
    Private Sub mnuTsOK1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsOK1.Click
        ' Versions 0, 1 and 11 only get a notice; every other number copies, with the button
        ' hidden and SC1 disabled so a second run cannot start meanwhile.
        Select Case Definitionen.VersionsNr
            Case 0
                MsgBox(Sp.BuS(15), MsgBoxStyle.Information, Sp.BuS(0))
            Case 1, 11
                MsgBox(Sp.BuS(6), MsgBoxStyle.Information, Sp.BuS(0))
            Case Else
                mnuTsOK1.Visible = False
                SC1.Enabled = False
                KopierenDaten()
                SC1.Enabled = True
                mnuTsOK1.Visible = True
        End Select
    End Sub
    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsHilf.Click
        BsFu.HilfeDateiStart("online_bibliothek.html")
    End Sub
    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Private Sub BrowserAnzeige()
        Try
            Dim Verzeichnisse As Array = BsFu.UpdateDatenVerzeichnisLesen()
            Dim j As Short
            Dim Ordner As String
            Dim OrdnerKnoten As TreeNode
            Dim DateiKnoten As TreeNode
            Dim Name As String
            L.Nodes.Clear()

            Verzeichnisse = BsFu.UpdateDatenVerzeichnisLesen()
            ' Index 0 of the list is skipped, here for folders and below for files, as
            ' KopierenDaten also does with its file list.
            For j = 1 To Verzeichnisse.Length - 1
                Ordner = Verzeichnisse(j).ToString
                ' Folder keys end in '_0' and file keys are folder, '_' and name; the folder Tag
                ' is its URL ending in '/', so file URLs here and in KopierenDaten just append a
                ' file name.
                OrdnerKnoten = L.Nodes.Add(Ordner & "_0", Ordner)
                OrdnerKnoten.Tag = Definitionen.UrlDatenPfad1 & BsFu.URLEncode(CStr(Verzeichnisse(j))) & "/"
                Dim aDateien As Array = BsFu.UpdateDatenDateienLesen(CStr(Verzeichnisse(j)))

                Dim k As Short
                For k = 1 To aDateien.Length - 1
                    ' Only names ending in upper-case '.WMF' become entries; the shown name drops
                    ' that extension and DateiKennung in both its given and upper-case spelling.
                    If aDateien(k).ToString.EndsWith(".WMF") Then
                        Name = aDateien(k).ToString.Replace(".WMF", "").Replace(BuS.DateiKennung, "")
                        Name = Name.Replace(BuS.DateiKennung.ToUpper, "")
                        DateiKnoten = OrdnerKnoten.Nodes.Add(Ordner & "_" & Name, Name)
                        DateiKnoten.Tag = Definitionen.UrlDatenPfad1 & BsFu.URLEncode(CStr(Verzeichnisse(j))) & "/" & aDateien(k).ToString
                    End If
                Next k
            Next j
        Catch ex As Exception
            MsgBox("ERROR# BrowserAnzeige")
        End Try
    End Sub
    Private Sub ListeWählen(ByVal ListePosWählen As Boolean)
        ' Sets folders and their files directly with aktuall False, so AfterCheck neither
        ' propagates nor turns back each change.
        If Not aktuall Then Exit Sub
        With L.Nodes
            aktuall = False
            Dim j As Short
            Dim k As Short
            For j = 0 To .Count - 1
                .Item(j).Checked = ListePosWählen
                With .Item(j).Nodes
                    For k = 0 To .Count - 1
                        .Item(k).Checked = ListePosWählen
                    Next
                End With
            Next
        End With
        aktuall = True
    End Sub

    Private Sub KopierenDaten()
        mnuPB.Visible = True
        Me.Cursor = Cursors.WaitCursor

        ' Collapsing leaves only folder rows visible while each is highlighted in turn.
        L.CollapseAll()

        Dim c1 As Short
        Dim c2 As Short
        With L.Nodes
            Dim VZPfad As String = CStr(Reg.Lesen("Pfad", "Block"))
            Dim DownloadVZ As String
            Dim Kopieren As String
            Dim aDateien As Array
            Dim Datei As String
            ' Modus is read once, so the mode in effect when the run starts applies to every
            ' folder.
            Dim Modus As Short = CShort(Reg.Lesen(Key, "DC"))

            Refresh()
            Dim Erfolgreich As Boolean = True
            ' aktuall stays False for the whole copy, so unchecking finished folders does not
            ' touch their file nodes.
            aktuall = False
            Try
                For c1 = 0 To .Count - 1
                    If .Item(c1).Checked Then
                        If BsFu.InternetOk Then
                            ' The folder text is joined to the local block path, so a name that is
                            ' not a plain file name ends the run as a failure.
                            If Not IstDateiname(.Item(c1).Text) Then
                                .Item(c1).BackColor = Color.White
                                Erfolgreich = False
                                Exit For
                            End If
                            .Item(c1).BackColor = Color.FromName("Highlight")
                            L.Refresh()
                            DownloadVZ = VZPfad & .Item(c1).Text
                            ' Mode 1 replaces the folder: one that holds any top-level file goes
                            ' to the recycle bin as a whole and is created again empty just below.
                            If Modus = 1 Then
                                If IO.Directory.Exists(DownloadVZ) Then
                                    If 0 <> My.Computer.FileSystem.GetFiles(DownloadVZ, FileIO.SearchOption.SearchTopLevelOnly, "*.*").Count Then
                                        My.Computer.FileSystem.DeleteDirectory(DownloadVZ, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                                    End If
                                End If
                            End If
                            If Not IO.Directory.Exists(DownloadVZ) Then IO.Directory.CreateDirectory(DownloadVZ)

                            aDateien = BsFu.UpdateDatenDateienLesen(.Item(c1).Text)

                            mnuPB.Value = 0
                            ' Maximum is Length - 1 because entry 0 is skipped, so the value
                            ' reaches it on the last file: 6 entries give maximum 5 and five
                            ' steps.
                            mnuPB.Maximum = aDateien.Length - 1

                            For c2 = 1 To aDateien.Length - 1
                                mnuPB.Value += 1
                                If Not IstDateiname(CStr(aDateien(c2))) Then Continue For
                                ' The URL is the folder Tag plus the encoded file name, while the
                                ' local path uses the name unencoded.
                                Kopieren = CStr(.Item(c1).Tag & BsFu.URLEncode(CStr(aDateien(c2))))
                                Datei = CStr(VZPfad & .Item(c1).Text & "\" & aDateien(c2))
                                Select Case Modus
                                    Case 1  'VZ-STruktur
                                        Erfolgreich = Download(Kopieren, Datei)
                                    Case 2  'Immer mit Überschreiben
                                        If IO.File.Exists(Datei) Then My.Computer.FileSystem.DeleteFile(Datei, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
                                        Erfolgreich = Download(Kopieren, Datei)
                                    Case 3  ' NACHFRAGEN
                                        If IO.File.Exists(Datei) Then
                                            ' OkCancel (1) Or AbortRetryIgnore (2) gives 3, the
                                            ' YesNoCancel style, which is why the result is tested
                                            ' for Yes, No and Cancel.
                                            Select Case MsgBox(Sp.OB(27) & ControlChars.NewLine & ControlChars.NewLine & "(" & aDateien(c2).ToString & ")", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, Text)
                                                Case MsgBoxResult.Yes
                                                    My.Computer.FileSystem.DeleteFile(Datei, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
                                                    Erfolgreich = Download(Kopieren, Datei)
                                                Case MsgBoxResult.No
                                                    'übergehen
                                                Case MsgBoxResult.Cancel
                                                    ' Cancel leaves through Exit Sub, past the shared
                                                    ' clean-up at the end, so cursor, progress bar,
                                                    ' highlight and aktuall are reset here and no
                                                    ' failure message appears.
                                                    Me.Cursor = Cursors.Default
                                                    mnuPB.Visible = False
                                                    mnuPB.Value = 0
                                                    .Item(c1).BackColor = Color.White
                                                    L.Refresh()
                                                    aktuall = True
                                                    Exit Sub
                                            End Select
                                        Else
                                            Erfolgreich = Download(Kopieren, Datei)
                                        End If
                                    Case 4  'Sicher nicht mit Überschreiben
                                        ' Mode 4 skips existing files and leaves Erfolgreich as it
                                        ' was.
                                        If Not IO.File.Exists(Datei) Then
                                            Erfolgreich = Download(Kopieren, Datei)
                                        End If
                                End Select
                                ' The first failed download ends this folder and, through the
                                ' check below, all later folders.
                                If Not Erfolgreich Then Exit For
                            Next
                        Else
                            MsgBox(Sp.Fe(10), MsgBoxStyle.Information, Text)
                            Erfolgreich = False
                            Exit For
                        End If
                        ' Only a fully copied folder is passed to BuS.SVL_Hinzu, and only when
                        ' inAnzeige is checked.
                        If inAnzeige.Checked And Erfolgreich Then BuS.SVL_Hinzu(DownloadVZ)
                        .Item(c1).BackColor = Color.White
                        L.Refresh()
                    End If
                    If Not Erfolgreich Then Exit For
                    ' A finished folder is unchecked, so after a failure a new run starts with
                    ' only the folders not yet done still checked.
                    .Item(c1).Checked = False
                Next
            Catch ex As Exception
                ' Any exception, for example from deleting or creating folders, counts as a
                ' failure and gets the same message as a failed download.
                Erfolgreich = False
            End Try
            If Not Erfolgreich Then MsgBox(Sp.OB(28), MsgBoxStyle.Information, Text)
        End With
        Me.Cursor = Cursors.Default
        mnuPB.Visible = False
        mnuPB.Value = 0
        aktuall = True
    End Sub
    Private Function Download(ByVal von As String, ByVal nach As String) As Boolean
        Dim WebCli As New WebClient
        Dim k As Short

        ' Only a missing connection is retried, up to 10 times with BsFu.Anhalten(5) between
        ' checks; once online a single attempt is made and its outcome ends the loop.
        Do Until k = 10
            If BsFu.InternetOk Then
                Try
                    WebCli.DownloadFile(von, nach)
                    DownLoadBildanzeige(nach)
                    Download = True
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.Information Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, Text)
                    Download = False
                End Try
                Exit Do
            Else
                BsFu.Anhalten(5)
            End If
            k += 1
        Loop

        ' k reaches 10 only when every check found no connection, and the function then returns
        ' its default of False.
        If k = 10 Then
            MsgBox(Sp.Fe(10), MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, Text)
        End If
        WebCli.Dispose()
    End Function
    Private Shared Function IstDateiname(ByVal Name As String) As Boolean
        ' Rejects null, empty and names made only of dots and spaces such as '..', and any name
        ' with a character invalid in file names, which includes the path separators, before it is
        ' joined to a local path.
        If String.IsNullOrEmpty(Name) OrElse Name.Trim("."c, " "c).Length = 0 Then Return False
        Return Name.IndexOfAny(IO.Path.GetInvalidFileNameChars()) < 0
    End Function
    Private Sub DownLoadBildanzeige(ByVal nach As String)
        ' The extension is the text after the last '.', compared in upper case so 'a.wmf' also
        ' shows; the bytes are read first so the file is not held open, and BsFu.Anhalten(1)
        ' pauses after each preview.
        If "WMF" = nach.Substring(InStrRev(nach, ".")).ToUpper Then
            Bild.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(nach)))
            Bild.Refresh()
            BsFu.Anhalten(1)
        End If
    End Sub
End Class
