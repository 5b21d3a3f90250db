' Runs the main form's lifecycle: Load copies saved settings from the registry (through Reg) into
' the controls, fills the selection lists and restores the window layout. Shown then selects the
' first picture box and runs an update check, which is counted across starts. FormClosing saves
' the list entries and the layout, then compares a remote page's last-modified header with a
' stored value. The 64 picture boxes PB1 to PB64 share one handler each for Click, DoubleClick and
' MouseUp, which work together through the DoppelKickOK flag. The aktuall flag is set only at the
' end of Shown and keeps Resize from repositioning the list before start-up is done.
Imports System.ComponentModel
Imports System.IO
Imports System.Net

Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    'Programmcode Hinter Hauptformular
    Public WithEvents InsUnits As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Shown writes the stored date of the last update check into this browser as HTML, but only on
    ''' starts when the update counter is below 20.
    ''' </summary>
    Public WithEvents UpdateBeschreibung As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' Load sets this box from the registry value Update/Prüfen, but Shown reads that registry
    ''' value directly rather than this box.
    ''' </summary>
    Public WithEvents UpdatePrüfen As System.Windows.Forms.CheckBox
    Public WithEvents OpTabHilfe As System.Windows.Forms.Button
    Public WithEvents SVL As System.Windows.Forms.DataGridView
    Public WithEvents TT As ToolTip

    ''' <summary>
    ''' The steps depend on their order: list checks come before list display options, the dealer
    ''' box is filled before its saved text is set, and window geometry comes before WindowState.
    ''' </summary>
    Public Sub BuS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Der Listenplatz wird zugewiesen
        mDIA.Cursor = Cursors.Hand
        '--Damit Bilder durch Ziehen übertragen werden können
        PB1.AllowDrop = True : PB2.AllowDrop = True : PB3.AllowDrop = True : PB4.AllowDrop = True : PB5.AllowDrop = True : PB6.AllowDrop = True : PB7.AllowDrop = True
        PB8.AllowDrop = True : PB9.AllowDrop = True : PB10.AllowDrop = True : PB11.AllowDrop = True : PB12.AllowDrop = True : PB13.AllowDrop = True : PB14.AllowDrop = True
        PB15.AllowDrop = True : PB16.AllowDrop = True : PB17.AllowDrop = True : PB18.AllowDrop = True : PB19.AllowDrop = True : PB20.AllowDrop = True : PB21.AllowDrop = True
        PB22.AllowDrop = True : PB23.AllowDrop = True : PB24.AllowDrop = True : PB25.AllowDrop = True : PB26.AllowDrop = True : PB27.AllowDrop = True : PB28.AllowDrop = True
        PB29.AllowDrop = True : PB30.AllowDrop = True : PB31.AllowDrop = True : PB32.AllowDrop = True : PB33.AllowDrop = True : PB34.AllowDrop = True : PB35.AllowDrop = True
        PB36.AllowDrop = True : PB37.AllowDrop = True : PB38.AllowDrop = True : PB39.AllowDrop = True : PB40.AllowDrop = True : PB41.AllowDrop = True : PB42.AllowDrop = True
        PB43.AllowDrop = True : PB44.AllowDrop = True : PB45.AllowDrop = True : PB46.AllowDrop = True : PB47.AllowDrop = True : PB48.AllowDrop = True : PB49.AllowDrop = True
        PB50.AllowDrop = True : PB51.AllowDrop = True : PB52.AllowDrop = True : PB53.AllowDrop = True : PB54.AllowDrop = True : PB55.AllowDrop = True : PB56.AllowDrop = True
        PB57.AllowDrop = True : PB58.AllowDrop = True : PB59.AllowDrop = True : PB60.AllowDrop = True : PB61.AllowDrop = True : PB62.AllowDrop = True : PB63.AllowDrop = True : PB64.AllowDrop = True

        'Die Sachen mit der Regestry werden angegangen
        tabOp.SelectedIndex = Reg.Lesen(Key, "OpWahl")
        SNL_EingabeEinAus()
        mSVL.Cursor = Cursors.Hand
        ' This is a nested single-line If, so the checks run as a chain: SNL_ListeAK runs only if
        ' SVL_ListeAK returns True, and DIA_ListeAk runs only if both succeed.
        If SVL_ListeAK(True) = True Then If SNL_ListeAK() Then DIA_ListeAk() ' Listi überprüfung
        SVL_ListePfadSpalteEinAus()
        mSNL.Cursor = Cursors.Hand
        'Funktionsparameter werden eingestellt
        SP5.Increment = 1
        TextMnuAnzeigen()

        '--Sprache
        Select Case SpracheNr
            ' Only the values 0 and 1 are mapped; any other value leaves both language items
            ' unchecked.
            Case 0 : Sprache_D.Checked = True
            Case 1 : Sprache_E.Checked = True
        End Select

        '--Einstellungen
        PgFensterVordergrund.Checked = Reg.Lesen("Einstellungen", "FensterVorne")
        UpdatePrüfen.Checked = Reg.Lesen("Update", "Prüfen")
        'Die Version wird ermittelt
        For i As Short = 0 To BcadSchlüsselNamen.Length - 1
            ' Only the part before the first '|' is listed, so an entry "X|Y" adds "X". The entry
            ' whose index equals BCadVersion becomes the text shown in the box.
            Dim Teile() As String = BcadSchlüsselNamen(i).Split("|"c)
            CAD_VL2.Items.Add(Teile(0))
            If BCadVersion = i Then
                CAD_VL2.Text = Teile(0)
            End If
        Next
        CAD_Layer0Ein.Checked = Reg.Lesen("Einstellungen", "Layer0")
        CAD_AttEditAnzeigen.Checked = Reg.Lesen("Einstellungen", "AttEditAnzeigen")
        CAD_AttinVor.Checked = Reg.Lesen("Einstellungen", "AttinVor")
        Dim i2 As Short
        InsUnits.Items.Clear()
        ' This adds Sp.CAD entries 13 to 33, which are 21 items, so list index 0 holds Sp.CAD(13)
        ' and index 20 holds Sp.CAD(33).
        For i2 = 13 To 33
            InsUnits.Items.Add(Sp.CAD(i2))
        Next
        ' The saved value is a list index, not a text. A value above 20 would make Items(i2)
        ' throw.
        i2 = Reg.Lesen("CAD", "InsUnits")
        InsUnits.Text = InsUnits.Items(i2)
        ' The scale fields are enabled only when the first entry (index 0) is selected; every
        ' other unit disables them.
        If i2 = 0 Then
            ScaleT.Enabled = True : ScaleW.Enabled = True
        Else
            ScaleT.Enabled = False : ScaleW.Enabled = False
        End If
        ScaleW.Value = Reg.Lesen("CAD", "Scale")

        '--Info
        mDIA_TooltipsEin.Checked = Reg.Lesen("Einstellungen", "InfoEin")

        '--Bilder Verschieben
        BilderVerschieben = Reg.Lesen("Einstellungen", "BilderVerschieben")
        mDIA_VerschiebenEin.Checked = BilderVerschieben

        '--Haupfarbe
        DIA_AnzeigeFarbeBelegt.BackColor = Color.FromArgb(Reg.Lesen("Einstellungen", "HFB"))
        ' Panel1 of SC1 takes the same colour as the "occupied" sample. Both colours are stored as
        ' ARGB integers.
        SC1.Panel1.BackColor = DIA_AnzeigeFarbeBelegt.BackColor
        DIA_AnzeigeFarbeFrei.BackColor = Color.FromArgb(Reg.Lesen("Einstellungen", "HFF"))

        '---Beim Start Prüfen
        PgBeimStartPrüfen.Checked = Reg.Lesen("Einstellungen", "BeimStartPrüfen")

        '   REG
        regFirmaW.Text = Reg.AskLesen("REG", "Firma")
        regAnredeW.Text = Reg.AskLesen("REG", "Anrede")
        regVornamenW.Text = Reg.AskLesen("REG", "Vornamen")
        regNamenW.Text = Reg.AskLesen("REG", "Namen")
        regStrasseW.Text = Reg.AskLesen("REG", "Strasse")
        regPzlW.Text = Reg.AskLesen("REG", "PLZ")
        regOrtW.Text = Reg.AskLesen("REG", "Ort")
        regLandW.Text = Reg.AskLesen("REG", "Land")
        regEmailW.Text = Reg.AskLesen("REG", "eMail")
        regBemW.Text = Reg.AskLesen("REG", "Bem")
        ' This value from the registry is replaced by the result of AnCodeErstellen a few lines
        ' below, so the box always shows the freshly built code.
        regAnCodeW.Text = Reg.Lesen(Key, "ANCODE")
        regCodeW.Text = Reg.Lesen(Key, "AKCODE")
        ' The two fixed dealer entries are added first, so that the saved dealer text can then be
        ' shown in the box.
        regHaendlerW.Items.Add("Muster Vertrieb")
        regHaendlerW.Items.Add("BricSys")
        regHaendlerW.Text = Reg.AskLesen("REG", "Haendler")
        regAnCodeW.Text = AnCodeErstellen()

        '---F7
        LG_Wert.Value = Reg.Lesen(Key, "LG")

        '---Text-Editor
        mnuTsErwAk()
        mnuTsFixAk()
        mnuTsMaxAk()

        STm.Cursor = Cursors.Hand
        'Nicht NorDo eigene Schaltflächen
        Reg.Vorgabe(Key, "TsErw", False)
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        Reg.Vorgabe(Key, "TsFix", False)
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        mText.Cursor = Cursors.Hand
        'Fensterposition ist gespeichert oder siner Vorgaben
        TopMost = Reg.Lesen("Einstellungen", "FensterVorne")
        Me.Height = Reg.Lesen(Key, "H")
        Me.Width = Reg.Lesen(Key, "W")
        Me.Top = Reg.Lesen(Key, "T")
        Me.Left = Reg.Lesen(Key, "L")
        SC1.SplitterDistance = Reg.Lesen(Key, "SD1")
        ' Setting SplitterDistance to a value the container cannot accept throws. The error is
        ' ignored here, so SC2 keeps the distance it had from the designer; SC1 is not protected
        ' this way.
        Try
            SC2.SplitterDistance = Reg.Lesen(Key, "SD2")
        Catch ex As Exception
        End Try

        ' WindowState is stored as an integer by FormClosing and is compared the same way here. It
        ' is set after the bounds, so a window restored as maximized keeps the last normal size to
        ' return to.
        If Me.WindowState <> CInt(Reg.Lesen(Key, "WS")) Then Me.WindowState = Reg.Lesen(Key, "WS")
        SprachUpdate()
    End Sub

    ''' <summary>
    ''' This runs after the form is visible, so the selection, the focus and any update question
    ''' appear on the shown window.
    ''' </summary>
    Private Sub BuS_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        DiaMarkieren(PB1)
        InfoEditTeileText.Focus()
        ' Checking uses a counter only when automatic checks are enabled. When they are off, the
        ' else branch runs PrüfenUpdate(False) at every start.
        If Reg.Lesen("Update", "Prüfen") = True Then
            Dim z As Short = Reg.Lesen("Update", "Z")
            ' The counter is stored after every start and the check runs once it reaches 20, then
            ' resets to 0. Starting from 0, starts 1 to 20 raise it to 20, so the 21st start checks.
            If z >= 20 Then   'Nach 20 Aufrufen
                ' The user is asked only when PrüfenUpdate returns True.
                If PrüfenUpdate(False) = True Then
                    ' The question is skipped only when the extended toolbar is on and the saved
                    ' tab is the update tab 6. A Yes turns the toolbar on and opens tab 6.
                    If mnuTsErw.Checked = False Or Reg.Lesen(Key, "OpWahl") <> 6 Then
                        If MsgBox(Sp.BuS(12), MsgBoxStyle.Information Or MsgBoxStyle.YesNo, Sp.BuS(13)) = MsgBoxResult.Yes Then
                            Reg.Schreiben(Key, "TsErw", True)
                            mnuTsErw.Checked = True
                            mnuTsErwAk()
                            Reg.Schreiben(Key, "OpWahl", 6)
                            tabOp.SelectedIndex = 6
                            ' After switching to tab 6, the check runs again, then execution
                            ' pauses for 0.2 via BsFu.Anhalten.
                            PrüfenUpdate(False)
                            BsFu.Anhalten(0.2)
                        End If
                    End If
                End If
                ' The counter goes back to 0 after every check, whatever the result or the user's
                ' answer.
                z = 0
            Else
                z = z + 1
                UpdateBeschreibung.DocumentText = "<body lang=DE><p <span style='font-size:10.0pt'>" & Sp.BuS(14) &
                                                  " " & Reg.Lesen("Update", "Datum").ToString
            End If
            ' The counter is saved in both branches, so each start is counted.
            Reg.Schreiben("Update", "Z", z)

        Else
            PrüfenUpdate(False)
        End If
        ' The list position is computed once here. aktuall is set to True only afterwards, so
        ' resize and splitter events during start-up don't call ListenPosSichtbar.
        ListenPosSichtbar()
        aktuall = True
    End Sub

    ''' <summary>
    ''' Geometry and splitter positions are saved only in the Normal state, so a maximized or
    ''' minimized close keeps the last normal bounds. The window state itself is always saved.
    ''' </summary>
    Private Sub BuS_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'All Settings are saved
        SVL_EinträgeSichern()
        If Me.WindowState = FormWindowState.Normal Then
            Reg.Schreiben(Key, "L", Me.Left)
            Reg.Schreiben(Key, "T", Me.Top)
            Reg.Schreiben(Key, "W", Me.Width)
            Reg.Schreiben(Key, "H", Me.Height)
            Reg.Schreiben(Key, "SD1", SC1.SplitterDistance)
            Reg.Schreiben(Key, "SD2", SC2.SplitterDistance)
        End If
        Reg.Schreiben(Key, "WS", CInt(Me.WindowState))
        '------------------------------------------------------------------------------------------------
        Try
            ' The page's last-modified header is compared with the stored InfoDate. When the two
            ' differ, the Informationen window is shown and the new value is stored, so it appears
            ' once for each change. Any failure (no connection, no header) is swallowed, and
            ' closing continues.
            Dim pageRequest As HttpWebRequest = WebRequest.Create("http://www.vendor.example/Info/News/News.html")
            Dim LastModify As String
            ' Downloads the resource associated with a URI.
            Using webResponse As WebResponse = pageRequest.GetResponse

                ' Gets the last-modified property value.
                LastModify = webResponse.Headers("last-modified").ToString

            End Using
            If Reg.Lesen(Key, "InfoDate").ToString <> LastModify Then
                Informationen.Show()
                Reg.Schreiben(Key, "InfoDate", LastModify)
            End If
        Catch ex As Exception

        End Try
        '------------------------------------------------------------------------------------------------
        eventArgs.Cancel = False
        _start.Close()
    End Sub

    Private Sub BuS_Move(sender As Object, e As EventArgs) Handles Me.Move
        FormMove(Me)
    End Sub

    ''' <summary>
    ''' Both window resizing and moving the SC2 splitter lead here. Nothing happens until Shown has
    ''' set aktuall.
    ''' </summary>
    Private Sub BuS_Resize(sender As Object, e As EventArgs) Handles Me.Resize, SC2.SplitterMoved
        If aktuall = True Then ListenPosSichtbar()
    End Sub

    '####Ein Linkkick in das Textlisting ####
    Private Sub PB_Click(sender As Object, e As EventArgs) Handles PB2.Click, PB1.Click, PB4.Click, PB3.Click,
        PB5.Click, PB6.Click, PB7.Click, PB8.Click, PB9.Click, PB10.Click, PB11.Click, PB12.Click, PB13.Click,
        PB14.Click, PB15.Click, PB16.Click, PB17.Click, PB18.Click, PB19.Click, PB20.Click, PB21.Click, PB22.Click,
        PB23.Click, PB24.Click, PB25.Click, PB26.Click, PB27.Click, PB28.Click, PB29.Click, PB30.Click, PB31.Click,
        PB32.Click, PB33.Click, PB34.Click, PB35.Click, PB36.Click, PB37.Click, PB38.Click, PB39.Click, PB40.Click,
        PB41.Click, PB42.Click, PB43.Click, PB44.Click, PB45.Click, PB46.Click, PB47.Click, PB48.Click, PB49.Click,
        PB50.Click, PB51.Click, PB52.Click, PB53.Click, PB54.Click, PB55.Click, PB56.Click, PB57.Click, PB58.Click,
        PB59.Click, PB60.Click, PB61.Click, PB62.Click, PB63.Click, PB64.Click
        ' The flag arms the double-click handler. WinForms raises Click before DoubleClick, so a
        ' double-click acts only after its own preceding Click.
        DoppelKickOK = True
        DiaMarkieren(sender)
    End Sub

    '####Ein Doppelklick in das Textlisting ####
    Private Sub PB_DoubleClick(sender As Object, e As EventArgs) Handles PB1.DoubleClick, PB2.DoubleClick,
         PB3.DoubleClick, PB4.DoubleClick, PB5.DoubleClick, PB6.DoubleClick, PB7.DoubleClick, PB8.DoubleClick,
         PB9.DoubleClick, PB10.DoubleClick, PB11.DoubleClick, PB12.DoubleClick, PB13.DoubleClick, PB14.DoubleClick,
         PB15.DoubleClick, PB16.DoubleClick, PB17.DoubleClick, PB18.DoubleClick, PB19.DoubleClick, PB20.DoubleClick,
         PB21.DoubleClick, PB22.DoubleClick, PB23.DoubleClick, PB24.DoubleClick, PB25.DoubleClick, PB26.DoubleClick,
         PB27.DoubleClick, PB28.DoubleClick, PB29.DoubleClick, PB30.DoubleClick, PB31.DoubleClick, PB32.DoubleClick,
         PB33.DoubleClick, PB34.DoubleClick, PB35.DoubleClick, PB36.DoubleClick, PB37.DoubleClick, PB38.DoubleClick,
         PB39.DoubleClick, PB40.DoubleClick, PB41.DoubleClick, PB42.DoubleClick, PB43.DoubleClick, PB44.DoubleClick,
         PB45.DoubleClick, PB46.DoubleClick, PB47.DoubleClick, PB48.DoubleClick, PB49.DoubleClick, PB50.DoubleClick,
         PB51.DoubleClick, PB52.DoubleClick, PB53.DoubleClick, PB54.DoubleClick, PB55.DoubleClick, PB56.DoubleClick,
         PB57.DoubleClick, PB58.DoubleClick, PB59.DoubleClick, PB60.DoubleClick, PB61.DoubleClick, PB62.DoubleClick,
         PB63.DoubleClick, PB64.DoubleClick
        ' The flag is cleared after one action, so one armed Click allows one create or insert.
        If DoppelKickOK = True Then
            ' sender is used late-bound as a picture box. An empty box gets a new entry through
            ' DiaAnlegen, and a box with an image goes to DiaEinfügen.
            If sender.Image Is Nothing Then
                DiaAnlegen(sender)
            Else
                DiaEinfügen(sender)
            End If
            DoppelKickOK = False
        End If
    End Sub

    Private Sub PB_MouseUp(sender As Object, e As MouseEventArgs) Handles PB1.MouseUp, PB2.MouseUp,
        PB3.MouseUp, PB4.MouseUp, PB5.MouseUp, PB6.MouseUp, PB7.MouseUp, PB8.MouseUp, PB9.MouseUp, PB10.MouseUp,
        PB11.MouseUp, PB12.MouseUp, PB13.MouseUp, PB14.MouseUp, PB15.MouseUp, PB16.MouseUp, PB17.MouseUp, PB18.MouseUp,
        PB19.MouseUp, PB20.MouseUp, PB21.MouseUp, PB22.MouseUp, PB23.MouseUp, PB24.MouseUp, PB25.MouseUp, PB26.MouseUp,
        PB27.MouseUp, PB28.MouseUp, PB29.MouseUp, PB30.MouseUp, PB31.MouseUp, PB32.MouseUp, PB33.MouseUp, PB34.MouseUp,
        PB35.MouseUp, PB36.MouseUp, PB37.MouseUp, PB38.MouseUp, PB39.MouseUp, PB40.MouseUp, PB41.MouseUp, PB42.MouseUp,
        PB43.MouseUp, PB44.MouseUp, PB45.MouseUp, PB46.MouseUp, PB47.MouseUp, PB48.MouseUp, PB49.MouseUp, PB50.MouseUp,
        PB51.MouseUp, PB52.MouseUp, PB53.MouseUp, PB54.MouseUp, PB55.MouseUp, PB56.MouseUp, PB57.MouseUp, PB58.MouseUp,
        PB59.MouseUp, PB60.MouseUp, PB61.MouseUp, PB62.MouseUp, PB63.MouseUp, PB64.MouseUp
        ' The box is marked again only if its Name differs from DiaSelectObj's, which avoids
        ' re-marking the box already selected.
        If DiaSelectObj.Name <> sender.Name Then DiaMarkieren(sender)
    End Sub

End Class
