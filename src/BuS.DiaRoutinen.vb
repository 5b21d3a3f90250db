' Insert, open, delete, create and select block tiles, where each tile is a PictureBox whose Tag
' holds a file path without extension, and the .DWG, .ASK, .INFO and .WMF files share that path.
' DiaMarkieren sets DiaSelectObj, and DiaÖffnen, DiaLöschen and DiaAnlegen read their file names
' from it, so a tile must be marked before they are called. Insertion saves the UCS and ATTREQ,
' inserts the DWG or rebuilds it from the .ASK bytes, optionally turns the block into solids, and
' writes the part number from the .INFO file. It then restores those settings on each exit path.
' Creation runs a generated LISP routine that writes the selection to the DWG, exports a WMF
' preview and undoes its own drawing changes.
Imports Microsoft.Win32
Imports System.Math
Partial Class BuS
    Inherits System.Windows.Forms.Form

#Region "Routine DIA einfügen"
    Private Sub DiaEinfügen(ByVal obj As System.Windows.Forms.PictureBox)

        Dim atttemp As Object = Nothing
        Dim dwgName As String
        Dim askName As String
        Dim newElement As Object = Nothing
        Dim neID As Integer
        Dim BildPos As Integer
        Dim Teilsperren As Boolean
        Dim Solid3D As Boolean
        Dim LG As Double
        Dim AttreqAlt As Object = Nothing
        ' Converts the selected SNL row index to Short; this runs outside any Try, so it needs at
        ' least one selected cell.
        BildPos = CType(SNL.SelectedCells(0).RowIndex, Short)
        LG = Convert.ToDouble(Me.LG_Wert.Value)
        Teilsperren = Me.SP4.Checked
        Solid3D = Me.SP3.Checked
        ' The base path uses forward slashes, and .DWG, .ASK and later .INFO are appended to it.
        ' For example, a Tag of C:\Teile\A1 gives C:/Teile/A1.DWG.
        Dim defPfad As String = obj.Tag.ToString.Replace("\", "/")
        dwgName = defPfad & ".DWG"
        askName = defPfad & ".ASK"

        ' Without this permission nothing is inserted, and only BuSinVordergrund at the end runs.
        If Sicherheit.EinfügenAnlegen Then
            Try
                ' When the CAD start fails, the Exit Try below is skipped and the no-drawing
                ' message can appear.
                If CAD.Start(True, True) = True Then
                    Call CAD.StatusAnzeige(Sp.BuS(3))

                    ' The form stays visible only when mnuTsFix is checked; the error paths set
                    ' Visible back to True themselves.
                    If mnuTsFix.Checked = False Then
                        Me.Visible = False
                    End If
                    ' Each exit path below calls BksSetzen to bring back the UCS saved here.
                    Call CAD.BksSichernWsetzen()
                    ' The previous ATTREQ value is kept in AttreqAlt and written back after the
                    ' insertion steps.
                    AttreqAlt = CAD.ParameterGet("ATTREQ")
                    ' With ATTREQ at 0 the insertion asks for no attribute values; editing them is
                    ' offered later through the AttEditAnzeigen setting.
                    CAD.ParameterSet("ATTREQ", 0)
                    CAD.ParameterSet("INSUNITS", CInt(Reg.Lesen("CAD", "InsUnits")))
                    If Reg.Lesen("Einstellungen", "Layer0") Then Call CAD.Layer0Setzen()

#Region "DWG einfügen"
                    ' An existing DWG is inserted as is. Otherwise only versions 2 and 12 can
                    ' rebuild it from the .ASK file, and all other versions stop with a message.
                    If System.IO.File.Exists(dwgName) Then
                        Call InsertMoveRotate(dwgName)
                    Else
                        'alle Versionen neue Version

                        Select Case Definitionen.VersionsNr
                            Case 2, 12
                                'konvertieren
                                If System.IO.File.Exists(dwgName) Then System.IO.File.Delete(dwgName)
                                ' ReadAllBytes throws when the .ASK file is missing, and the outer
                                ' Catch then restores UCS, status and ATTREQ.
                                Dim DR As Byte() = System.IO.File.ReadAllBytes(askName)
                                ' Conversion runs only when byte 10 is at most AskBlockVersion.
                                ' Otherwise a message is shown, the form is shown again and the
                                ' method returns.
                                If DR(10) <= AskBlockVersion Then
                                    ' The byte at index 9 selects the value written to index 5,
                                    ' and indexes 2 and 3 give the same value. For any other value
                                    ' the message is shown, but conversion still continues with
                                    ' index 5 unchanged.
                                    Select Case DR(9)
                                        Case 0
                                            DR(5) = 49
                                        Case 1
                                            DR(5) = 52
                                        Case 2
                                            DR(5) = 55
                                        Case 3
                                            DR(5) = 55
                                        Case Else
                                            MsgBox(Sp.CAD(37), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.BuS(0))
                                    End Select
                                    DR(DR.Length - 1) = DR(3)
                                    DR(0) = 65
                                    DR(1) = 67
                                    DR(2) = 49
                                    DR(3) = 48
                                    DR(4) = 50
                                    DR(6) = 0
                                    DR(7) = 0
                                    DR(8) = 0
                                    DR(9) = 0
                                    DR(10) = 0
                                    ' The DWG exists only for this insertion and is deleted right
                                    ' after, so the .ASK stays the only stored form.
                                    System.IO.File.WriteAllBytes(dwgName, DR)
                                    Call InsertMoveRotate(dwgName)
                                    If System.IO.File.Exists(dwgName) Then System.IO.File.Delete(dwgName)
                                Else
                                    MsgBox(Sp.CAD(38), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.BuS(0))
                                    CAD.ParameterSet("ATTREQ", AttreqAlt)
                                    Call CAD.BksSetzen()
                                    Call CAD.StatusAnzeige("")
                                    Me.Visible = True
                                    AppActivate(Me.Text)
                                    Exit Sub
                                End If

                            ' Exit Try leaves the outer Try, so no insertion step below runs for
                            ' these versions; ATTREQ, the UCS and the status text are restored first.
                            Case Else
                                MsgBox(Sp.Fe(6), MsgBoxStyle.Information + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.BuS(0))
                                CAD.ParameterSet("ATTREQ", AttreqAlt)
                                Call CAD.BksSetzen()
                                Call CAD.StatusAnzeige("")
                                Me.Visible = True
                                AppActivate(Me.Text)
                                Exit Try
                        End Select

                    End If
#End Region

                    ' Any failure in the post-processing steps is swallowed here, so ATTREQ, the
                    ' UCS and the status text are still restored after this block.
                    Try
#Region "neuhinzugefügten Namen markieren"
                        ' The element at LetztesElement - 1 is taken as the block reference that
                        ' the insertion just added.
                        newElement = CAD.Bereich.Item(CAD.LetztesElement - 1)
                        ' Versions 2 and 12 add nothing; every other version attaches one
                        ' hyperlink with fixed fields to the new element.
                        Select Case Definitionen.VersionsNr
                            Case 2
                            Case 12

                            Case Else
                                newElement.Hyperlinks.Add("Nordwerk CAD")
                                newElement.Hyperlinks.Item(0).URL = "http://www.nordwerk.example"
                                newElement.Hyperlinks.Item(0).URLDescription = "Nordwerk CAD Homepage"
                                newElement.Hyperlinks.Item(0).URLNamedLocation = "Jan Beispiel"
                        End Select
#End Region

#Region "ATT korekte der einfügung durchführen"

                        ' The attribute dialog is sent only when the setting is on and
                        ' getAttributes returns at least one entry (UBound >= 0). It acts on the
                        ' last entity through (entlast).
                        If Reg.Lesen("Einstellungen", "AttEditAnzeigen") Then
                            If newElement.hasAttributes Then
                                atttemp = newElement.getAttributes
                                If UBound(atttemp) >= 0 Then

                                    CAD.CommandSend("_ddatte (entlast) ", False)
                                End If
                            End If
                        End If
#End Region
                        ' alle Solids in das Array  »newSolid« übertragen
#Region "Solides Auflösen sollen"

                        ' Exploded pieces are turned into one solid. The first piece that
                        ' Umwandeln2Din3D accepts in base mode becomes the base body, and every
                        ' later accepted piece is extruded and subtracted from it. For example,
                        ' with pieces 0 to 2 where piece 0 is rejected, piece 1 becomes the base
                        ' and piece 2 is cut out of it.
                        If Teilsperren = True Then
                            Dim i As Short
                            Dim newSolid As Array
                            newSolid = newElement.explode
                            Dim up3dsolid As Object = Nothing
                            Dim updatesolid As Object = Nothing
                            Dim ThisLayerName As String

                            For i = 0 To newSolid.Length - 1
                                up3dsolid = Me.Umwandeln2Din3D(newSolid(i), True)
                                If up3dsolid IsNot Nothing Then
                                    ThisLayerName = up3dsolid.Layer
                                    If Solid3D Then
                                        ' The extrusion height is LG for full solids and 0.0001
                                        ' otherwise, giving a nearly flat body.
                                        up3dsolid = CAD.addExtruded(up3dsolid, LG, 0)
                                    Else
                                        up3dsolid = CAD.addExtruded(up3dsolid, 0.0001, 0)
                                    End If
                                    ' The layer is read before extrusion and set again, because
                                    ' addExtruded returns a different object.
                                    up3dsolid.Layer = ThisLayerName
                                    ' Clearing the slot makes the following loops skip the base
                                    ' piece, and Exit For stops at the first accepted piece.
                                    newSolid(i) = Nothing
                                    Exit For
                                End If
                            Next

                            ' alle weiteren Solids behandeln
                            For i = 0 To newSolid.Length - 1
                                If newSolid(i) IsNot Nothing Then
                                    updatesolid = Me.Umwandeln2Din3D(newSolid(i), False)
                                    If updatesolid IsNot Nothing Then
                                        If Solid3D Then
                                            updatesolid = CAD.addExtruded(updatesolid, LG, 0)
                                        Else
                                            updatesolid = CAD.addExtruded(updatesolid, 0.0001, 0)
                                        End If
                                        ' The subtraction result replaces the base each time, so
                                        ' the cuts add up on one body.
                                        up3dsolid = CAD.Subtraction3D(up3dsolid, updatesolid)
                                    End If
                                End If
                            Next

                            ' löschen aller Solides aus der Zeichnung
                            For i = 0 To newSolid.Length - 1
                                If newSolid(i) IsNot Nothing Then
                                    ' A failed delete is ignored for that piece only, so the
                                    ' remaining pieces are still removed.
                                    Try
                                        newSolid(i).delete()
                                    Catch ex As Exception
                                    End Try
                                End If
                            Next

                            ' den orginal Block auch löschen
                            Try
                                ' Removing the block reference leaves only the resulting solid in
                                ' the drawing.
                                newElement.delete()
                            Catch ex As Exception
                            End Try
                        End If
#End Region
                        ' Alle Elemente werden als SOLID  in den Zeichnungs Layer kopiert
#Region "Solides ist gewünscht"

                        ' This branch is skipped when Teilsperren is set. It gives every exploded
                        ' piece the thickness LG, except regions, 3D solids and nested block
                        ' references, which stay unchanged, and then deletes the block reference.
                        If Solid3D = True And Teilsperren = False Then
                            Dim xname As String
                            Dim x As Short
                            Dim newSolid As Array
                            newSolid = newElement.explode
                            For x = 0 To newSolid.Length - 1
                                xname = newSolid(x).objectname
                                If xname = "AcDbRegion" Then
                                ElseIf xname = "AcDb3dSolid" Then
                                ElseIf xname = "AcDbBlockReference" Then
                                Else
                                    newSolid(x).Thickness = LG
                                    newSolid(x).update()
                                End If
                            Next
                            newElement.delete()
                        End If
#End Region

                        'es wird das NameVerzeichniss eingelesen und in die neuen Elemeente eingetragen
#Region "Name übernehmen"
                        ' Read after all the steps above, so neID - 1 points to the newest element
                        ' they created, or to the insertion itself.
                        neID = CAD.LetztesElement

                        defPfad &= ".INFO"
                        If System.IO.File.Exists(defPfad) Then
                            Dim attTYPE As String = ""
                            Dim attENR As String = ""
                            ' The .INFO text is split on "|". Field 1 is the type and field 2 the
                            ' number, and field 0 is not used. For example, "a|TYP|12" gives TYP
                            ' and 12, while a text with no "|" leaves the type empty and nothing
                            ' is written.
                            Dim readinfo() As String = System.IO.File.ReadAllText(defPfad).Split("|"c)
                            If readinfo.Length > 1 Then
                                attTYPE = readinfo(1)
                            End If
                            If readinfo.Length > 2 Then
                                attENR = readinfo(2)
                            End If

                            newElement = CAD.Bereich.Item(neID - 1)
                            If Solid3D Then
                                ' The length is passed only for solids; flat inserts get 0.
                                If attTYPE <> "" Then CAD.ASK_TeileNrSchreiben(newElement, attTYPE, attENR, LG, 0, 0)
                            Else
                                If attTYPE <> "" Then CAD.ASK_TeileNrSchreiben(newElement, attTYPE, attENR, 0, 0, 0)
                            End If
                        End If
#End Region
                    Catch ex As Exception
                    End Try
                    CAD.ParameterSet("ATTREQ", AttreqAlt)
                    Call CAD.BksSetzen()
                    Call CAD.StatusAnzeige("")
                    ' Leaving the Try here skips the no-drawing message, which is reached only
                    ' when CAD.Start returned False.
                    Exit Try
                End If
                If CAD.ObjektSuchen = 1 Then MsgBox("DWG kann nicht eingefügt werden!" & vbCrLf & "es ist keine Zeichnung geöffnet")

            Catch ex As Exception
                ' Error number -2145386408 produces no message, but the restoring steps below
                ' still run for it.
                Select Case Err.Number
                    Case -2145386408
                    Case Else
                        Call BsFu.FehlerMeldung(Sp.BuS(0) & " #1")
                End Select
                Try
                    Call CAD.BksSetzen()
                    Call CAD.StatusAnzeige("")
                    ' ATTREQ is written back only if it was read before the failure.
                    If AttreqAlt IsNot Nothing Then CAD.ParameterSet("ATTREQ", AttreqAlt)
                Catch ex1 As Exception
                End Try
            End Try
        End If
        ' Runs on every path except the early Exit Sub in the .ASK branch, which shows and
        ' activates the form itself.
        BuSinVordergrund()
    End Sub
#End Region

#Region "Routine DIA öffnen"
    ''' <summary>
    ''' Opens the DWG of the marked tile (DiaSelectObj), not of obj, and names the missing path in
    ''' the message.
    ''' </summary>
    Private Sub DiaÖffnen(ByVal obj As System.Windows.Forms.PictureBox)
        If CAD.Start(False, False) = True Then
            Dim dwgName As String = Me.DiaSelectObj.Tag.ToString & ".DWG"
            If System.IO.File.Exists(dwgName) Then
                CAD.DocOpen(dwgName)
            Else
                MsgBox(Sp.Fe(8) & vbNewLine & dwgName, MsgBoxStyle.Critical, Sp.BuS(0))
            End If
        End If
    End Sub
#End Region

#Region "Routine DIA löschen"
    Sub DiaLöschen(ByVal obj As System.Windows.Forms.PictureBox)
        Dim Dateiname As String
        Dim EndungenListe() As String
        Dim zähler As Short
        Try
            ' Any answer other than No deletes. The list text and menu are refreshed in both
            ' cases.
            If MsgBox(Sp.Dia(4), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.BuS(0)) <> MsgBoxResult.No Then
                'von allen löschen
                Dateiname = Me.DiaSelectObj.Tag.ToString
                EndungenListe = New String() {".DWG", ".ASK", ".INFO", ".WMF"}
                For zähler = 0 To 3
                    If System.IO.File.Exists(Dateiname & EndungenListe(zähler)) Then
                        ' Files go to the recycle bin; if the user cancels, an exception is thrown
                        ' and the error message is shown.
                        My.Computer.FileSystem.DeleteFile(Dateiname & EndungenListe(zähler), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
                    End If
                Next
                Call DIA_ListeAk()
            End If
            Call TextMnuAnzeigen()
        Catch ex As Exception
            Call BsFu.FehlerMeldung(Sp.BuS(0) & ": Fehler beim Löschen")
        End Try
    End Sub
#End Region

#Region "Routine DIA anlegen"
    ''' <summary>
    ''' The tile's old files are removed first, then the LISP routine writes the new DWG and WMF.
    ''' Deletion uses DiaSelectObj.Tag, while the new names come from obj.Tag.
    ''' </summary>
    Sub DiaAnlegen(ByVal obj As System.Windows.Forms.PictureBox)
        Dim LispCode As String
        Dim Dateiname As String
        Dim EndungenListe() As String
        Dim zähler As Short
        Dim BsPath As String
        Try
            Dateiname = Me.DiaSelectObj.Tag.ToString
            EndungenListe = New String() {".DWG", ".ASK", ".INFO", ".WMF"}
            BsPath = Reg.Lesen("Pfad", "App").Replace("\", "/")

            ' Stops without touching the CAD system or any file when creation is not permitted.
            If Sicherheit.EinfügenAnlegen = False Then Exit Sub
            Try
                If CAD.Start(True, True) = True Then
                    CAD.StatusAnzeige(Sp.BuS(3))


                    ' These four layers are passed with True before the LISP run and with False
                    ' after it.
                    CAD.Layer(True, "CONSTRUCTION")
                    CAD.Layer(True, "UNFOLD_SYMBOL_DOWN")
                    CAD.Layer(True, "UNFOLD_SYMBOL_UP")
                    CAD.Layer(True, "BIM_SUBTRACT")
                    If mnuTsFix.Checked = False Then
                        Me.Visible = False
                    End If

                    For zähler = 0 To 3
                        If System.IO.File.Exists(Dateiname & EndungenListe(zähler)) Then
                            My.Computer.FileSystem.DeleteFile(Dateiname & EndungenListe(zähler), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
                        End If
                    Next

                    Dim defPfad As String = obj.Tag.ToString.Replace("\", "/")
                    Dim dwgName As String = defPfad & ".DWG"
                    Dim WmfName As String = defPfad & ".Wmf"

                    ' The routine sets an undo mark and takes all entities (asA) and the user's
                    ' selection (asW). It removes the selected ones from asA and erases the rest.
                    ' It then moves the selection from the picked point to the origin, writes it
                    ' as a block with base 0,0,0, and brings the selection back with OOPS. For
                    ' example, with 10 entities and 3 selected, 7 are erased for the preview.
                    LispCode = "(defun BS_MakeBlock(/ KEY MSG T1 ASA ASW EP I EN) " &
                        "(command""_undo""""_M""""DISPSILH""1""WMFFOREGND""1""WMFBKGND""1) " &
                        "(command""_LIMITS""""_OF"") (command""_shademode""""_2D"") " &
                        "(setq asA(ssget""X"")) " &
                        "(setq asW(ssget)) " &
                        "(setq ep(getpoint""" & Sp.CAD(34) & """)) " &
                        "(setvar""osmode""0) " &
                        "(setq I 0) " &
                        "(while(< I(sslength asW))  (ssdel(ssname asw I)asA)  (setq I(+ I 1)) ) " &
                        "(setq I 0) " &
                        "(while(< I(sslength asA))  (setq en(ssname asa I))  (entdel en)  (setq I(+ I 1)) ) " &
                        "(command""_move"" asW """" ep (list 0 0 0)) " &
                        "(command""_wblock"" """ & dwgName & """ """" (list 0 0 0) asW """") " &
                        "(command""_OOPS"")"

                    ' When CAD_AttinVor is unchecked, attribute definitions are erased before the
                    ' preview, so only the WMF loses them; the DWG already contains them.
                    If CAD_AttinVor.Checked = False Then
                        LispCode &= " (setq I 0) (while(< I(sslength asW))  (setq en(ssname asw I))  (if(=""ATTDEF""(cdr(assoc 0(entget en))))(entdel en))  (setq I(+ I 1)) )"
                    End If

                    ' The preview is taken after zoom extents and hide, so it shows only the
                    ' remaining selection.
                    LispCode &= " (command""_zoom""""_e""""_SHADEMODE""""_2D""""_hide"")"
                    LispCode = LispCode & "(COMMAND""_WMFOUT""""" & WmfName & """) "

                    ' Undo back to the mark restores the erased entities, the moved selection and
                    ' the changed settings.
                    LispCode &= " (command""_undo""""_b"") (princ))"
                    ' The UCS is saved directly before the LISP run and restored directly after
                    ' it.
                    CAD.BksSichernWsetzen()

                    CAD.LispCodeStart(LispCode, "(BS_MakeBlock)", 2, False)
                    CAD.BksSetzen()


                    ' The tile list is refreshed only after the new files exist.
                    Call DIA_ListeAk()
                    CAD.Layer(False, "CONSTRUCTION")
                    CAD.Layer(False, "UNFOLD_SYMBOL_DOWN")
                    CAD.Layer(False, "UNFOLD_SYMBOL_UP")
                    CAD.Layer(False, "BIM_SUBTRACT")
                    CAD.Prompt(Sp.BuS(5), 0)


                    Call CAD.StatusAnzeige("")
                    BuSinVordergrund()


                End If
            Catch ex As Exception
                ' On failure the form is shown again and an undo back is sent to roll back any
                ' partial LISP changes.
                Call BsFu.FehlerMeldung(Sp.BuS(0) & " #4")
                Me.Visible = True
                Try
                    Call CAD.StatusAnzeige("")
                    CAD.CommandSend("_undo _B ", False)
                Catch ex1 As Exception
                End Try
            End Try
            Call TextMnuAnzeigen()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Routine DIA markieren"
    ''' <summary>
    ''' Highlights the clicked tile with a wider margin and resets the previous one. TextSichern
    ''' runs before the selection changes and TextLesen after it, so the text is stored for the old
    ''' tile and loaded for the new one.
    ''' </summary>
    Private Sub DiaMarkieren(ByVal BildObj As System.Windows.Forms.PictureBox)
        Try
            ' Sichtbar(0) shows the buttons for an existing block and Sichtbar(1) the create
            ' button. An empty picture means only creation is offered.
            Dim Sichtbar(1) As Boolean
            Dim RandMarkiert As New Padding
            RandMarkiert.All = 5
            Dim RandNormal As New Padding
            RandNormal.All = 1
            Call TextSichern()
            If Me.DiaSelectObj IsNot Nothing Then
                DiaSelectObj.Margin = RandNormal
            End If
            Me.DiaSelectObj = BildObj
            If Me.DiaSelectObj IsNot Nothing Then
                DiaSelectObj.Margin = RandMarkiert
            End If
            Call TextLesen()
            Call TextMnuAnzeigen()

            If BildObj.Image Is Nothing Then
                Sichtbar = {False, True}
            Else
                Sichtbar = {True, False}
            End If

            mDIA_Einfügen.Visible = Sichtbar(0)
            mDIA_Öffnen.Visible = Sichtbar(0)
            mDIA_Zoom.Visible = Sichtbar(0)
            mDIA_Löschen.Visible = Sichtbar(0)
            mDIA_Erstellen.Visible = Sichtbar(1)
            ' Last, as a tile without a .WMF file throws here and the buttons above are already set.
            If ZoomWmf.Visible Then
                ' The bytes are read first, so the image is built from memory rather than from the
                ' file itself.
                ZoomWmf.Bild.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Me.DiaSelectObj.Tag & ".WMF")))
                ' The background colour comes from the ARGB integer stored under HFB.
                ZoomWmf.Bild.BackColor = Drawing.Color.FromArgb(Reg.Lesen("Einstellungen", "HFB"))
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
