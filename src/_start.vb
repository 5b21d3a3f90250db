''' <summary>
''' Runs the startup window: on first display it clears the temp folder, shows version and language
''' text, and fades in at a speed chosen by VersionsNr. When the stored start-check flag is set, it
''' copies every file of each subfolder of the Vorgaben path into a same-named folder under the
''' Block path. One overwrite answer, asked at most once, governs all later copies. Afterwards
''' VersionsNr decides whether the window closes or hands over to BuS. EinAusBlenden does the fading
''' in both phases.
''' </summary>
Public Class _start

    Sub _start_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Compact size for the splash phase; the height is raised to 350 only when copying starts,
        ' making room for the progress display.
        Me.Height = 250
        Me.Width = 350
        PB1.Visible = False

    End Sub
    Private Sub _start_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        BsFu.Init()
        ' The copy pass below runs only when this stored flag is true, and the flag is written
        ' back as False once it has run, so it happens once until set again.
        Dim NeuPrüfen As Boolean = CBool(Reg.Lesen("Einstellungen", "BeimStartPrüfen"))
        Dim ErsteIteration As Boolean = True

        Dim PfadVorgaben As String
        Dim PfadBlockOrdner As String
        Dim PfadBlock As String
        Dim ZielDatei As String
        Dim DateiTeile As Array
        Dim OrdnerTeile As Array

        '####################################################################

        Sicherheit.VersionsArt()

        'Lösche ggf vorhandene Temp-Dateien
        Dim PfadTemp As String = Reg.Lesen("Pfad", "Temp")
        Dim TempDatei As System.Array
        ' Leftover files are deleted one by one, and failures, such as a file still in use, are
        ' swallowed so startup continues. A missing folder is created instead.
        If System.IO.Directory.Exists(PfadTemp) Then
            TempDatei = System.IO.Directory.GetFiles(PfadTemp, "*.*")
            For i As Int16 = 0 To CShort(TempDatei.Length - 1)
                Try

                    System.IO.File.Delete(TempDatei(i))
                Catch ex As Exception
                End Try
            Next
        Else
            IO.Directory.CreateDirectory(PfadTemp)
        End If

        '###################################################################
        If Sp.AktuelleSpracheEinlesen = True Then
            ' Each ampersand is doubled so it shows as a literal character.
            T1.Text = Sp.BuS(0).Replace("&", "&&") & vbNewLine & Sp.Info(1) & "  " & My.Application.Info.Version.ToString & " - " & OS64Bit()
            T2.Text = Versionstext(VersionsNr)
            T4.Text = Sp.Info(13)

            ' Zeit is the pause for each of about 100 opacity steps, so 0.1 fades roughly a
            ' hundred times slower than 0.001. Version -1 also turns copying off, and any unlisted
            ' value fades in only when copying is about to run.
            Select Case VersionsNr
                Case -1
                    EinAusBlenden(True, 0.1)
                    T2.ForeColor = Color.Red
                    NeuPrüfen = False

                Case 0
                    EinAusBlenden(True, 0.05)

                Case 1
                    EinAusBlenden(True, 0.005)

                Case Else
                    If NeuPrüfen = True Then
                        EinAusBlenden(True, 0.001)
                    End If
            End Select '####################################################################

            ' Verzeichnisse kontrollieren und ggf. erstellen 

            PfadVorgaben = Reg.Lesen("Pfad", "Vorgaben")
            PfadBlock = Reg.Lesen("Pfad", "Block")

            Me.Refresh()

            If NeuPrüfen = True Then '###########################################
                Dim Ordner As System.Array
                Dim Datei As System.Array
                Dim Antwort As Int16
                Dim i As Int16
                Dim j As Int16

                '------------------------------------------------------------------
                'Kopieren...

                Me.Height = 350
                Ordner = System.IO.Directory.GetDirectories(PfadVorgaben, "*.*")

                For i = 0 To CShort(Ordner.Length - 1) ' Unterordner lesen

                    PB1.Visible = True
                    PB1.Value = 0
                    ' The trailing backslash is trimmed before splitting so the last segment is
                    ' the folder name: C:\V\Sub\ gives Sub. PfadBlock is joined without a
                    ' separator, so it must already end with one.
                    OrdnerTeile = Ordner(i).TrimEnd("\").Split("\"c, "/"c)
                    PfadBlockOrdner = PfadBlock & OrdnerTeile(OrdnerTeile.Length - 1)

                    ' InStrRev is 1-based, so used as a 0-based start it yields the text after the
                    ' last backslash, which is the folder name again.
                    T3.Text = PfadBlockOrdner.Substring((InStrRev(PfadBlockOrdner, "\"))) & " - " & Sp.Info(14)
                    T3.Refresh()

                    If Not System.IO.Directory.Exists(PfadBlockOrdner) Then
                        System.IO.Directory.CreateDirectory(PfadBlockOrdner)
                    End If
                    Datei = System.IO.Directory.GetFiles(Ordner(i), "*.*") ' Dateien lesen

                    ' The bar counts every file in this folder, including ones that are skipped.
                    PB1.Maximum = Datei.Length

                    For j = 0 To CShort(Datei.Length - 1) 'Dateien Kopieren

                        Anhalten(0.01)
                        DateiTeile = Datei(j).Split("\"c, "/"c)

                        ZielDatei = PfadBlockOrdner & "\" & DateiTeile(DateiTeile.Length - 1)

                        ' Only the first target that already exists triggers the prompt. Until
                        ' then Antwort stays 0, so earlier files are copied only where absent. Yes
                        ' maps to 1 (replace), No to 0 (keep) and Cancel to 2 (stop), and that
                        ' answer is reused for every later file in every folder.
                        If ErsteIteration = True Then
                            If System.IO.File.Exists(ZielDatei) Then
                                Select Case MsgBox(Sp.Info(15) & vbNewLine & vbNewLine & Sp.Info(16) & vbNewLine & Sp.Info(17) & vbNewLine & Sp.Info(18) & vbNewLine & vbNewLine & "(" & PfadBlock & ")", MsgBoxStyle.YesNoCancel + _
                                                                          MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal, Sp.BuS(0) & " - " & Sp.Info(14))
                                    Case MsgBoxResult.Yes
                                        Antwort = 1
                                    Case MsgBoxResult.No
                                        Antwort = 0
                                    Case MsgBoxResult.Cancel
                                        Antwort = 2
                                End Select

                                ErsteIteration = False
                            End If
                        End If

                        PB1.Value += 1
                        Anhalten(1)
                        Try
                            Select Case Antwort
                                Case 1 'Ersetzen

                                    If System.IO.File.Exists(ZielDatei) Then
                                        ' The old copy is sent to the recycle bin first, and Copy
                                        ' is still told to overwrite.
                                        My.Computer.FileSystem.DeleteFile(ZielDatei, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
                                    End If

                                    System.IO.File.Copy(Datei(j), ZielDatei, True)

                                Case 0 ' Ignorieren
                                    If Not System.IO.File.Exists(ZielDatei) Then
                                        System.IO.File.Copy(Datei(j), ZielDatei, False)
                                    End If

                                Case 2 ' Abbrechen
                                    ' Exit For here leaves only the file loop; the check after
                                    ' that loop leaves the folder loop as well.
                                    Exit For
                            End Select
                        Catch ex As Exception
                            ' A file that cannot be copied is reported, and copying goes on.
                            FehlerMeldung(ZielDatei)
                        End Try
                    Next
                    PB1.Visible = False
                    If Antwort = 2 Then
                        Exit For
                    End If
                Next
                ' This is written even after a cancel, so the copy does not rerun on the next
                ' start.
                Reg.Schreiben("Einstellungen", "BeimStartPrüfen", False)
                T3.Visible = False
            End If

            ' Version -1 shows its red text for a pause, then closes. Versions 0 and 1/11 write
            ' two BuS settings, show BuS and start TimerWerbung; 0 uses half the interval of 1/11
            ' and also opens Informationen. Versions 2/12 show BuS and hide this form rather than
            ' closing it, fading out only when copying ran.
            Select Case VersionsNr
                Case -1
                    Anhalten(5)
                    EinAusBlenden(False, 0.1)
                    Me.Close()
                Case 0
                    Anhalten(1)
                    Reg.Schreiben(BuS.Key, "TsErw", True)
                    Reg.Schreiben(BuS.Key, "OpWahl", 4)
                    EinAusBlenden(False, 0.001)
                    BuS.Show()
                    BuS.TimerWerbung.Interval = 300000
                    BuS.TimerWerbung.Start()
                    Anhalten(0.5)
                    Informationen.Show()
                Case 1, 11

                    Anhalten(1)
                    Reg.Schreiben(BuS.Key, "TsErw", True)
                    Reg.Schreiben(BuS.Key, "OpWahl", 4)
                    EinAusBlenden(False, 0.01)

                    BuS.Show()

                    BuS.TimerWerbung.Interval = 600000
                    BuS.TimerWerbung.Start()

                Case 2, 12
                    If NeuPrüfen = True Then
                        EinAusBlenden(False, 0.01)
                        BuS.Show()
                    Else
                        BuS.Show()
                    End If
                    Me.Visible = False

            End Select
        Else
            ' If the language text cannot be read, the window closes without showing anything
            ' else.
            Me.Close()
        End If
    End Sub

    '###################################################################


    Public Sub EinAusBlenden(einblenden As Boolean, Zeit As Single)
        Dim i As Single
        Dim j As Single


        ' Opacity moves from 1 down to 0, or from 0 up to 1, in steps of 0.01, with Anhalten(Zeit)
        ' between steps, so the total duration is about 100 times Zeit.
        If einblenden = False Then

            For j = 1 To 0 Step -0.01


                Me.Opacity = j

                Anhalten(Zeit)

            Next
        Else
            For i = 0 To 1 Step 0.01


                Me.Opacity = i

                Anhalten(Zeit)
            Next

        End If

    End Sub

End Class
