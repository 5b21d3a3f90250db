' Drives a running CAD application through COM automation: it finds or starts the instance, edits
' drawings, sends commands and Lisp code, and builds the add-in's menu. ObjektSuchen or Starten
' fills the shared BCadObj, and every other member works on that object and its active document,
' so one of them must have succeeded first. Most members catch their own exceptions and return
' False or Nothing, some after FehlerMeldung or a message box. Regen, BefehlAbbruch and
' LetztesElement have no handler and let failures reach the caller. LispCodeStart shares two flags
' with the event handlers below it, which set them while it polls.
Imports BusManger18.Sp
Imports BusManger18.Reg
Imports BusManger18.BsFu
Imports BusManger18.Definitionen

Class CAD

#Region "Bcad Allgemein"
    ''' <summary>
    ''' Returns True when the CAD instance can be used: a running instance with an open drawing, or
    ''' with none when PrüfenZeichnungVorhanden is False. It returns False after showing a message
    ''' when the instance is not found or not set up, and falls through to False on any other result
    ''' code.
    ''' </summary>
    Public Shared Function Start(ByVal InVordergund As Boolean, ByVal PrüfenZeichnungVorhanden As Boolean) As Boolean
        Dim Rückgabe As Boolean = False
        Dim Pfad As String, Schlüssel As Array
        Try
            'Variablen anlegen
            Pfad = Lesen("Pfad", "App")
            'Schlüsse laden
            Schlüssel = BcadSchlüsselNamen(BCadVersion).Split("|")

            ' The codes come from ObjektSuchen: -1 means no version is configured, 0 no instance,
            ' 1 an instance without a document, and 2 an instance with a document.
            Select Case ObjektSuchen() 'BKS Versuchen zu finden
                Case -1   'Bs wurde im Registre nicht gefunden zu Wenig infomation
                    MsgBox(Sp.BuS(15), MsgBoxStyle.Information, Sp.BuS(0))
                    Return False
                Case 0    'BKS war nicht verfügbar
                    ' The extra &H20000 flag is added to the style next to SystemModal, so the
                    ' notice is meant to appear above other windows.
                    MsgBox(Sp.CAD(6).Replace("****", Schlüssel(0).ToString()), MsgBoxStyle.SystemModal + MsgBoxStyle.Information + &H20000, Fe(2))
                    Return False
                Case 1    'BKS gestartet, Kein Dokument geöffnet
                    If PrüfenZeichnungVorhanden Then Return False Else Return True
                Case 2    'BKS gestartet, Dokument geöffnet, Alles OK. Zeichnung geöffnet
                    Try
                        ' Activation is matched by window caption; a failure here is ignored so
                        ' that a usable instance still returns True.
                        If InVordergund Then AppActivate(BCadObj.Caption) 'InVordergrundSetzen
                    Catch ex As Exception
                    End Try
                    Return True

            End Select
        Catch ex As Exception
            Rückgabe = False
            FehlerMeldung("CAD_Start")
        End Try
        Return Rückgabe
    End Function
    ''' <summary>
    ''' Attaches to an already running instance only and never launches one. The result starts at 0
    ''' and goes up to 1 when GetObject succeeds, and to 2 when documents are open. A VersionsNr of
    ''' 0 overrides all of this with -1, even if an instance was found.
    ''' </summary>
    Public Shared Function ObjektSuchen() As Int16
        Dim Schlüssel As Array = Nothing
        Try
            ObjektSuchen = 0
            Schlüssel = BcadSchlüsselNamen(BCadVersion).Split("|")
            ' GetObject with an empty path and a class name returns the active instance and throws
            ' if none is running, which leaves the result at 0.
            BCadObj = GetObject(, Schlüssel(1)) 'Aktive Instanz suchen
            ObjektSuchen = 1
            If BCadObj.Documents.Count > 0 Then ObjektSuchen = 2
        Catch ex As Exception
            ObjektSuchen = 0
        End Try
        If VersionsNr = 0 Then ObjektSuchen = -1
    End Function
    ''' <summary>
    ''' Launches a new instance instead of attaching to one. The message box appears before the
    ''' window is made visible, so the user acknowledges it while the application is still loading.
    ''' </summary>
    Public Shared Function Starten() As Boolean  'BCad starten
        Dim Schlüssel As Array = Nothing
        Try
            Schlüssel = BcadSchlüsselNamen(BCadVersion).Split("|")
            BCadObj = CreateObject(Schlüssel(1)) 'Neue Instanz starten
            MsgBox(Sp.CAD(7), MsgBoxStyle.Information + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.BuS(0))
            BCadObj.Visible = True
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the collection that new entities should go into. In model space that is ModelSpace.
    ''' In paper space it is ModelSpace when a viewport is active (MSpace True) and otherwise
    ''' PaperSpace. addExtruded and LetztesElement depend on this choice.
    ''' </summary>
    Public Shared Function Bereich()
        Dim Rückgabe As Object = Nothing
        Try
            Select Case BCadObj.ActiveDocument.ActiveSpace
                Case BricscadDb.AcActiveSpace.acModelSpace
                    Rückgabe = BCadObj.ActiveDocument.ModelSpace
                Case BricscadDb.AcActiveSpace.acPaperSpace
                    If BCadObj.ActiveDocument.MSpace Then Rückgabe = BCadObj.ActiveDocument.ModelSpace Else Rückgabe = BCadObj.ActiveDocument.PaperSpace
            End Select
        Catch ex As Exception
            Rückgabe = Nothing
            FehlerMeldung("CAD_Bereich")
        End Try
        Return Rückgabe
    End Function
    ''' <summary>
    ''' Saves the current UCS under the name AskBuSAlt and then switches to a world-aligned UCS
    ''' named AskBuSWelt. BksSetzen restores the saved one, so the two calls must be paired in that
    ''' order.
    ''' </summary>
    Public Shared Sub BksSichernWsetzen()
        Try
            With BCadObj.ActiveDocument
                Dim Usvor As BricscadDb.AcadUCS, Uwelt As BricscadDb.AcadUCS

                ' Origin (0,0,0) with X (1,0,0) and Y (0,1,0) describes the world system; it is
                ' used only when a named UCS has to be created.
                Dim LocalOrg(2) As Double, LocalX(2) As Double, LocalY(2) As Double
                'BKS kopie Anlegen
                LocalOrg(0) = 0 : LocalOrg(1) = 0 : LocalOrg(2) = 0
                LocalX(0) = 1 : LocalX(1) = 0 : LocalX(2) = 0
                LocalY(0) = 0 : LocalY(1) = 1 : LocalY(2) = 0
                Usvor = Nothing
                Try
                    ' A missing name makes Item throw, and the catch then creates it; an existing
                    ' AskBuSAlt is reused and overwritten below.
                    Usvor = .UserCoordinateSystems.Item("AskBuSAlt")
                Catch ex As Exception
                    Usvor = .UserCoordinateSystems.Add(LocalOrg, LocalX, LocalY, "AskBuSAlt")
                End Try
                ' The UCS is copied from the system variables rather than from ActiveUCS, so an
                ' unnamed current UCS is captured as well.
                Usvor.Origin = .GetVariable("UCSORG")
                Usvor.XVector = .GetVariable("UCSXDIR")
                Usvor.YVector = .GetVariable("UCSYDIR")
                'Weltkoord Anlegen und setzen
                Uwelt = Nothing
                Try
                    ' An existing AskBuSWelt is activated as it is, without its vectors being
                    ' reset.
                    Uwelt = .UserCoordinateSystems.Item("AskBuSWelt")
                Catch ex As Exception
                    Uwelt = .UserCoordinateSystems.Add(LocalOrg, LocalX, LocalY, "AskBuSWelt")
                End Try
                .ActiveUCS = Uwelt
            End With
        Catch ex As Exception
            FehlerMeldung("CAD_BksSichernWsetzen")
        End Try
    End Sub
    ''' <summary>
    ''' Restores the UCS saved by BksSichernWsetzen. If that was never called, Item throws and
    ''' FehlerMeldung reports it.
    ''' </summary>
    Public Shared Sub BksSetzen()
        Try
            BCadObj.ActiveDocument.ActiveUCS = BCadObj.ActiveDocument.UserCoordinateSystems.Item("AskBuSAlt")
        Catch ex As Exception
            FehlerMeldung("CAD_BksSetzen")
        End Try
    End Sub
    ''' <summary>
    ''' Writes the objects in the selection set to a drawing file at Pfad, returning False on
    ''' failure.
    ''' </summary>
    Public Shared Function AddWBlock(ByRef Auswahlsatz, ByRef Pfad) As Boolean
        Try
            BCadObj.ActiveDocument.Wblock(Pfad, Auswahlsatz)
            Return True
        Catch ex As Exception
            AddWBlock = False 'Block nicht einlesen
            FehlerMeldung("CADaddWBlock")
        End Try
    End Function
    ''' <summary>
    ''' Extrudes the region by Höhe with taper angle VerWinkel into the current space and returns
    ''' the new solid. The source region is deleted only after the extrusion succeeds, so on failure
    ''' it stays in the drawing and Nothing is returned.
    ''' </summary>
    Public Shared Function addExtruded(ByRef regionObj As Object, ByRef Höhe As Double, ByRef VerWinkel As Double) As Object
        Try
            addExtruded = Nothing
            addExtruded = Bereich.AddExtrudedSolid(regionObj, Höhe, VerWinkel)
            regionObj.delete()
        Catch ex As Exception
            addExtruded = Nothing
            FehlerMeldung("CADaddExtruded")
        End Try
    End Function
    ''' <summary>
    ''' Moves every item of the selection set by the vector from aP to eP. An error stops the loop,
    ''' leaving the items moved so far where they are, and returns False.
    ''' </summary>
    Public Shared Function ChMoveAs(ByRef Auswahlsatz, ByRef aP, ByRef eP) As Boolean
        Try
            For i As Integer = 0 To Auswahlsatz.Count - 1
                Auswahlsatz.Item(i).Move(aP, eP)
                Auswahlsatz.Item(i).Update()
            Next
            Return True
        Catch ex As Exception
            ChMoveAs = False
            FehlerMeldung("CADchMoveAs")
        End Try
    End Function
    ''' <summary>
    ''' Subtracts obj2 from obj1 in place and returns obj1. Both arguments must be 3D solids, or the
    ''' cast fails and Nothing is returned.
    ''' </summary>
    Public Shared Function Subtraction3D(ByRef obj1, ByRef obj2)
        Try
            Dim Objekt1 As BricscadDb.Acad3DSolid = CType(obj1, BricscadDb.Acad3DSolid), Objekt2 As BricscadDb.Acad3DSolid = CType(obj2, BricscadDb.Acad3DSolid)
            Objekt1.Boolean(BricscadDb.AcBooleanType.acSubtraction, Objekt2)
            Objekt1.Update()
            Subtraction3D = Objekt1
        Catch ex As Exception
            Subtraction3D = Nothing
            FehlerMeldung("CAD_Subtraction3D")
        End Try
    End Function
    Public Shared Sub ZoomVorher()
        Try
            BCadObj.Application.ZoomPrevious()
        Catch ex As Exception
            FehlerMeldung("CAD_ZoomVorher")
        End Try
    End Sub
    ''' <summary>
    ''' Regenerates only the active viewport; there is no error handling, so a missing document
    ''' throws to the caller.
    ''' </summary>
    Public Shared Sub Regen()
        BCadObj.ActiveDocument.Regen(BricscadDb.AcRegenType.acActiveViewport)
    End Sub
    ''' <summary>
    ''' Wie chooses the line breaks: 0 puts one before, 1 before and after, 2 after, and 3 or any
    ''' other value none. Because msg is ByRef, the caller's string is changed too.
    ''' </summary>
    Public Shared Sub Prompt(ByRef msg As String, ByVal Wie As Int16)
        Select Case Wie
            Case 0
                msg = vbCrLf + msg
            Case 1
                msg = vbCrLf + msg + vbCrLf
            Case 2
                msg = msg + vbCrLf
            Case 3
                msg = msg
        End Select
        Try
            ' Failures are ignored so that a prompt never interrupts the caller, for example when
            ' no document is open.
            BCadObj.ActiveDocument.Utility().Prompt(msg)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Shows the text in the status bar through MODEMACRO with the prefix "PM - ". An empty string
    ''' clears it and calls Update so the bar is redrawn.
    ''' </summary>
    Public Shared Sub StatusAnzeige(ByRef msg As String)
        Try
            If msg = "" Then
                BCadObj.ActiveDocument.SetVariable("MODEMACRO", "")
                BCadObj.Update()
            Else
                BCadObj.ActiveDocument.SetVariable("MODEMACRO", "PM - " & msg)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Makes layer "0" current and then unlocks, switches on and thaws it, so that entities can be
    ''' drawn on it.
    ''' </summary>
    Public Shared Function Layer0Setzen() As Boolean
        Try
            ParameterSet("CLAYER", "0") 'Layer0 setzen wenn kein valider Layer gefunden
            With BCadObj.ActiveDocument.ActiveLayer
                .Lock = False : .LayerOn = True : .Freeze = False 'Layer0 einschalten
            End With
            Layer0Setzen = True
        Catch ex As Exception
            Layer0Setzen = False
            FehlerMeldung("Layer0Setzen")
        End Try
    End Function
    ''' <summary>
    ''' Switches the first layer whose name matches exactly on (unlocked, on, thawed) or off
    ''' (locked, off, frozen). An unknown name does nothing, and errors are ignored.
    ''' </summary>
    Public Shared Sub Layer(ByVal Ein As Boolean, ByVal Layernamen As String)
        Try
            With BCadObj.ActiveDocument.Layers
                Dim i As Int16
                For i = 0 To .Count - 1
                    With .Item(i)
                        If Layernamen = .Name Then
                            If Ein Then
                                .Lock = False : .LayerOn = True : .Freeze = False
                            Else
                                .Lock = True : .LayerOn = False : .Freeze = True
                            End If
                            Exit Sub
                        End If
                    End With
                Next
            End With
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Files"
    Public Shared Function DocOpen(ByRef Pfadnamen As String) As Boolean
        Try
            BCadObj.Documents.Open(Pfadnamen)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' An empty path creates the drawing with the default template; otherwise Pfadnamen is passed
    ''' as the template.
    ''' </summary>
    Public Shared Function DocNew(ByVal Pfadnamen As String) As Boolean
        Try
            If Pfadnamen = "" Then
                BCadObj.Documents.Add() 'Schablonename()
            Else
                BCadObj.Documents.Add(Pfadnamen)
            End If
            Return True
        Catch ex As Exception
            FehlerMeldung("CAD.DocNew")
            Return False
        End Try
    End Function
#End Region

#Region "Paremeter set Get"
    ''' <summary>
    ''' Writes a system variable of the active document and shows a message naming it on failure.
    ''' Callers such as LispCodeStart go on regardless of the result.
    ''' </summary>
    Public Shared Function ParameterSet(ByVal VariableNamen As String, ByVal Wert As Object) As Boolean
        Try
            BCadObj.ActiveDocument.SetVariable(VariableNamen, Wert)
            Return True
        Catch ex As Exception
            MsgBox("Fehler beim Schreiben der Variabel: " + VariableNamen)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the variable's value as Object, or Nothing after a message box when it cannot be
    ''' read.
    ''' </summary>
    Public Shared Function ParameterGet(ByVal VariableNamen As String)
        Dim Result = Nothing
        Try
            Result = BCadObj.ActiveDocument.getVariable(VariableNamen)
        Catch ex As Exception
            MsgBox("Fehler beim Lesen der Variabel: " + VariableNamen)
            Result = Nothing
        End Try
        Return Result
    End Function
#End Region

#Region "Befehl und Abfrage"

    ''' <summary>
    ''' Sends Escape (Chr(27)) twice so that a running command and a nested prompt are both
    ''' cancelled before new input arrives.
    ''' </summary>
    Public Shared Sub BefehlAbbruch()
        BCadObj.ActiveDocument.SendCommand(Chr(27))
        BCadObj.ActiveDocument.SendCommand(Chr(27))
    End Sub
    ''' <summary>
    ''' Sends a command string to the active document after cancelling whatever is running. With
    ''' Filter True, backslashes become forward slashes, because a backslash starts an escape inside
    ''' a Lisp string. Befehl is ByRef, so the caller's string is changed.
    ''' </summary>
    Public Shared Sub CommandSend(ByRef Befehl As String, ByRef Filter As Boolean)
        Try
            If Filter Then Befehl = Replace(Befehl, "\", "/")
            BefehlAbbruch() 'Vorher alles abbrechen
            BCadObj.ActiveDocument.SendCommand(Befehl)
        Catch ex As Exception
            FehlerMeldung("CAD_CommandSend")
        End Try
    End Sub
    ''' <summary>
    ''' Returns the number of entities in the space chosen by Bereich, with no error handling.
    ''' </summary>
    Public Shared Function LetztesElement() As Integer
        'Bitte keine ShowMessage,MsgBox o.ä. um zu Kontorolieren
        Return Bereich.Count
    End Function
#End Region

#Region "Eingabe Messen"
    ''' <summary>
    ''' Lets the user measure a distance in the drawing and writes it into objText, clamped to its
    ''' range. For example, with a maximum of 100 a measured 123.4 gives 100. The form is hidden
    ''' while the user picks and shown again afterwards.
    ''' </summary>
    Public Shared Sub Eingabe_Messen(ByRef objForm, ByRef objText)
        Dim Abstand As Double, P1
        Try
            ' Start(False, True) needs an open drawing and does not bring the CAD window to the
            ' front.
            If Start(False, True) Then 'Verdeckte CadObj starten
                objForm.Visible = False
                If BCadObj Is Nothing Then If Start(True, True) = False Then objForm.Visible = True : Exit Sub
                P1 = BCadObj.ActiveDocument.Utility.GetPoint(, Sp.CAD(39))
                ' GetDistance starts from P1, so the user picks only the second point.
                Abstand = BCadObj.ActiveDocument.Utility.GetDistance(P1, Sp.CAD(40))
                Dim AbstandDez As Decimal = CDec(Abstand)
                ' The comparison is done in Decimal to match the type of objText.minimum and
                ' objText.maximum.
                If AbstandDez > objText.maximum Then
                    objText.value = objText.maximum
                ElseIf AbstandDez < objText.minimum Then
                    objText.value = objText.minimum
                Else
                    objText.value = CDec(Abstand)
                End If
                objForm.Visible = True
            End If
        Catch ex As Exception
            ' The three listed error numbers make the form visible again, treating them as a
            ' cancelled input. Number 5 leaves the form hidden without a message. Any other
            ' positive number calls FehlerMeldung.
            Select Case Err.Number
                Case -2147352567
                    objForm.Visible = True 'cancel
                Case -2147467259
                    objForm.Visible = True 'cancel
                Case -2145320928
                    objForm.Visible = True 'cancel
                Case 5 'Wurde unterbrochen
                Case Is > 0
                    FehlerMeldung("Eingabe_Messen")
            End Select
        End Try
    End Sub
    ''' <summary>
    ''' P holds one point per row with X in column 0 and Y in column 1, and aP and eP select the
    ''' rows. Only X and Y are used. For example, rows (0,0) and (3,4) give Sqrt(9+16) = 5. Any
    ''' failure returns 0.
    ''' </summary>
    Public Shared Function Distance(ByRef P As Array, ByRef aP As Double, ByRef eP As Double) As Double
        Dim X As Double, y As Double
        Try
            X = P(eP, 0) - P(aP, 0) : y = P(eP, 1) - P(aP, 1)
            Distance = Math.Abs(Math.Sqrt((X * X) + (y * y)))
        Catch ex As Exception
            Distance = 0
            FehlerMeldung("CAD_Distance")
        End Try
    End Function
#End Region

#Region "Xdaten"
    ''' <summary>
    ''' Attaches extended data to the entity: the application name AppName2, then the part number
    ''' and dimension text as strings, then length, width and height as reals. This follows the DXF
    ''' group codes 1001, 1000 and 1040.
    ''' </summary>
    Public Shared Function ASK_TeileNrSchreiben(ByVal Element As Object, ByVal TeileNr As String, ByVal Maß As String, ByVal Länge As Double, ByVal Breite As Double, ByVal Höhe As Double) As Boolean
        Try
            Dim Zeiger As BricscadDb.AcadEntity = Element
            Dim XDataType(5) As Integer, Wert(5) As Object
            XDataType(0) = 1001 : Wert(0) = AppName2
            XDataType(1) = 1000 : Wert(1) = TeileNr
            XDataType(2) = 1000 : Wert(2) = Maß
            XDataType(3) = 1040 : Wert(3) = Länge
            XDataType(4) = 1040 : Wert(4) = Breite
            XDataType(5) = 1040 : Wert(5) = Höhe
            Zeiger.SetXData(XDataType, Wert)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "Menue"
    '        ***12***POP91
    '================ Menüeinträge Begin rechte Maustate ===========================
    '----------   Block Open ---------
    ' ***POP12
    '[Block:: Öffnen]
    '&'
    '[Gruppe : Konstruktion / Maschinen]

    '***POP13
    'ID_BL_PFAD [Pfade setzen]
    '[_Button(  "Pfade setzen", "ASK_BUS_BL1.bmp", "ASK_BUS_BL1_G.bmp")]^C^C(princ) ^P
    'Die Bilder liegen unter C:\Program Files\Common Files\Autodesk Shared\ImageLibrary\en-US\Toolbars\Toolbar-20\ 
    'und heißen ASK_BUS_BL1.bmp,ASK_BUS_BL1_G.bmp,ASK_BUS_BL1_D.bmp, die Zahlen geben die grösse an 20*20

    Public Shared Sub MenüErstellen()
        ' Copies the toolbar bitmaps into the user folder, writes a new .mns menu file, and
        ' replaces the loaded menu group with it. Both registry paths are joined directly to file
        ' names, so they must end with a backslash.
        Dim Userpfad As String, AskProgrammPfad As String
        Dim BildDatei As String
        Try
            'Pfade erstellen
            AskProgrammPfad = Reg.Lesen("Pfad", "App")
            Userpfad = Reg.Lesen("Pfad", "AppDataPfad")
            'Bilder Kopieren
            Dim myPfadInhaltBmp As Array = IO.Directory.GetFiles(AskProgrammPfad, "*.BMP", IO.SearchOption.AllDirectories)
            Dim i As Int16
            For i = 0 To myPfadInhaltBmp.Length - 1
                ' InStrRev returns the 1-based position of the last backslash, which as a 0-based
                ' Substring index starts just after it. For example, C:\App\img\a.bmp gives a.bmp.
                ' Subfolders are flattened, and a later file with the same name overwrites an
                ' earlier one.
                BildDatei = myPfadInhaltBmp(i).ToString.Substring(InStrRev(myPfadInhaltBmp(i), "\"))
                IO.File.Copy(myPfadInhaltBmp(i), Userpfad & BildDatei, True)
            Next i
            'MENÜ erstellen mit Update
            AskProgrammPfad = AskProgrammPfad + My.Application.Info.AssemblyName + ".exe" : AskProgrammPfad = AskProgrammPfad.Replace("\", "/")
            ' Userpfad becomes the base of the menu file names, assembly name plus a dot, to which
            ' mnr, mns, mnu and cui are appended.
            Userpfad = Userpfad + My.Application.Info.AssemblyName + "."
            Dim Funktion1, Button1, Button2, ButtonEnd, BefehlEnde As String 'Dieser Buttonübergabeteil Enthält alle Programme
            ' Funktion1 builds the macro that cancels twice (^C^C) and runs startapp with the exe
            ' path, which uses forward slashes. BefehlEnde closes the expression and ends the
            ' line; ButtonEnd closes a button definition and then appends the same macro.
            Funktion1 = "]^C^C^P(startapp""" + AskProgrammPfad + """" : BefehlEnde = ")(princ) ^P" & vbCrLf : Button1 = "[_Button(""" : Button2 = """, """ : ButtonEnd = """)" + Funktion1
            'Menüdaten erstellen
            Dim InhaltHead As String, InhaltMENU As String, InhaltTBar As String, InhaltHelp As String
            InhaltHead = "//  " + My.Application.Info.ProductName + " " + My.Application.Info.Version.ToString + " " + SpracheNr.ToString + vbCrLf + "//  Muster Software" + vbCrLf + "//  Konstruktions-Software" + vbCrLf _
                + "//  12345 Musterstadt" + vbCrLf + "//  Musterweg 1" + vbCrLf + "//  TEL:+49 (0)1234 567890" + vbCrLf + "//  FAX:+49 (0)1234 567891" + vbCrLf + "//  EMAIL: info@muster-software.example" + vbCrLf + _
                "//  URL http://www.muster-software.example/" + vbCrLf + "//  Alle Rechte vorbehalten" + vbCrLf + vbCrLf
            ' Pop-up menu section: a start entry, an entry that shows toolbar TB1, and help and
            ' download entries, with texts from Sp.CAD.
            InhaltMENU = "***MENUGROUP=BuS_Manger" + vbCrLf + vbCrLf + "***POP1" + vbCrLf + "[BuS Manager]" + vbCrLf + "ID_TE_START [" + Sp.BuS(0) + Funktion1 + BefehlEnde + "ID_TE_L1    [--]" + vbCrLf + _
                    "ID_TE_TBE   [" + Sp.CAD(9) + "]^C^C^P(command""_toolbar""""" + "BuS_Manger.TB1" + """""_show""" + BefehlEnde + _
                    "ID_ASK_L2   [--]" + vbCrLf + _
                    "ID_ASK_HP   [" + Sp.CAD(48) + "]^C^C^P(command""browser""""http://www.muster-software.example""" + BefehlEnde + _
                    "ID_ASK_HB   [" + Sp.CAD(49) + "]^C^C^P(command""browser""""http://www.muster-software.example/Info/BuS/D/beschreibung.htm""" + BefehlEnde + _
                    "ID_ASK_HD1  [" + Sp.CAD(50) + "-32 Bit]^C^C^P(command""browser""""http://www.muster-software.example/Download/BusManger18_32.exe""" + BefehlEnde + _
                    "ID_ASK_HD2  [" + Sp.CAD(50) + "-64 Bit]^C^C^P(command""browser""""http://www.muster-software.example/Download/BusManger18_64.exe""" + BefehlEnde + vbCrLf

            ' Toolbar section with a floating toolbar and buttons; each button names a small and a
            ' large bitmap, which must exist among the copied files.
            InhaltTBar = "***TOOLBARS" + vbCrLf + "**TB1" + vbCrLf + "ID_TE_TB    [_Toolbar(""" + Sp.BuS(0) + """, _Floating, _Show, 100, 100, 1)]" + vbCrLf + _
                    "ID_TE_START " & Button1 + Sp.BuS(0) + Button2 + "ASK_BUS_START.bmp" & Button2 + "ASK_BUS_START_G.bmp" & ButtonEnd + BefehlEnde + "ID_TE_L1   [--]" + vbCrLf + _
                    "ID_TE_HP   " & Button1 + Sp.CAD(48) + Button2 + "ASKPM_HP.bmp" & Button2 + "ASKPM_HP_G.bmp"")]^C^C^P(command""browser""""http://www.muster-software.example"")(princ) ^P" + vbCrLf + _
                    "ID_TE_HB   " & Button1 + Sp.CAD(49) + Button2 + "ASKPM_HB.bmp" & Button2 + "ASKPM_HP_G.bmp"")]^C^C^P(command""browser""""http://www.muster-software.example/Info/BuS/D/beschreibung.htm"")(princ) ^P" + vbCrLf + _
                    "ID_TE_HD1  " & Button1 + Sp.CAD(50) + Button2 + "ASKPM_HD.bmp" & Button2 + "ASKPM_HD_G.bmp"")]^C^C^P(command""browser""""http://www.muster-software.example/Download/BusManger18_32.exe"")(princ) ^P" + vbCrLf + _
                    "ID_TE_HD2  " & Button1 + Sp.CAD(51) + Button2 + "ASKPM_HD.bmp" & Button2 + "ASKPM_HD_G.bmp"")]^C^C^P(command""browser""""http://www.muster-software.example/Download/BusManger18_64.exe"")(princ) ^P" + vbCrLf

            ' Help strings are matched to the menu and toolbar items by their ID_ names.
            InhaltHelp = "***HELPSTRINGS" + vbCrLf + "ID_TE_START [" + Sp.CAD(10) + "]" + vbCrLf + "ID_TE_TBE   [" + Sp.CAD(11) + "]" + vbCrLf + "ID_TE_TB    [" + Sp.CAD(10) + "]" + vbCrLf + _
                "ID_TE_HP   [" + Sp.CAD(48) + "]" + vbCrLf + "ID_TE_HB   [" + Sp.CAD(49) + "]" + vbCrLf + "ID_TE_HD1  [" + Sp.CAD(50) + "]" + vbCrLf + "ID_TE_HD2  [" + Sp.CAD(51) + "]"

            'Alle menü Datein löschen
            If IO.File.Exists(Userpfad + "mnr") Then IO.File.Delete(Userpfad + "mnr")
            If IO.File.Exists(Userpfad + "mns") Then IO.File.Delete(Userpfad + "mns")
            If IO.File.Exists(Userpfad + "mnu") Then IO.File.Delete(Userpfad + "mnu")
            If IO.File.Exists(Userpfad + "cui") Then IO.File.Delete(Userpfad + "cui")
            'Alle menü datein neu erstellen
            FileOpen(1, Userpfad + "mns", OpenMode.Append)
            Print(1, InhaltHead + InhaltMENU + InhaltTBar + InhaltHelp)
            FileClose(1)

            ' The group is unloaded only when it is already loaded, compared without regard to
            ' case, since unloading an absent group would fail.
            For i = 0 To BCadObj.MenuGroups.Count - 1
                If "BuS_Manger".ToUpper = BCadObj.MenuGroups.Item(i).Name.ToUpper Then
                    CommandSend("(command""_MENUUNLOAD""""BuS_Manger"") ", False) 'Menu Entladen
                    Exit For
                End If
            Next
            ' Filter True turns the backslashes of the path into forward slashes for the Lisp
            ' string.
            CommandSend("(command""_MENULOAD""""" + Userpfad + "mns"") ", True) 'Menu neu laden
            ' Inserts the group's first pop-up menu at menu bar position P1.
            CommandSend("(menucmd""P1=+BuS_Manger.pop1"") ", False) 'Pop1 Anzeigen
            MsgBox(Sp.CAD(44), MsgBoxStyle.Information + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.BuS(0))
        Catch ex As Exception
            MsgBox(Sp.CAD(12), MsgBoxStyle.Information + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.BuS(0))
        End Try
    End Sub
#End Region

#Region "Lisp"
    ''' <summary>
    ''' WithEvents links the handlers below to whatever object is assigned. Setting it to BCadObj
    ''' starts event delivery, and setting it to Nothing stops it.
    ''' </summary>
    Private Shared WithEvents BcadEventsLisp As BricscadApp.AcadApplication
    ''' <summary>
    ''' LispWeiter is set when Lisp ends or is cancelled, and CommWeiter when a command ends or Lisp
    ''' is cancelled. LispCodeStart polls both.
    ''' </summary>
    Private Shared LispWeiter As Boolean, CommWeiter As Boolean
    ''' <summary>
    ''' Runs Lisp code by saving it to a temporary file, loading the file, sending Befehl, and
    ''' optionally waiting for the end. Nothing happens unless Start finds an instance with an open
    ''' drawing. FILEDIA is reset to 1 at the end, whatever its earlier value.
    ''' </summary>
    Public Shared Sub LispCodeStart(ByVal Code As String, ByVal Befehl As String, ByVal BefehlsEnde As Int16, ByVal mitEchoBefehl As Boolean)
        'BefehlsEnde(0) Kein Ende abwarten und sofort wieder zurück
        'BefehlsEnde(1) ende lisp ausgeführt
        'BefehlsEnde(2) Asuführung Lisp bis Kommando
        'mitEchoBefehl = 1 das Echo des Lispbefehls wird angezeigt und somit auch im Command Gespeichert

        Dim Temppfad As String = Lesen("Pfad", "Temp").ToString + Date.Now.Ticks.ToString + ".LSP"
        ' The name is built from the current tick count, so a clash is unlikely; any old file with
        ' that name is removed first.
        If IO.File.Exists(Temppfad) Then IO.File.Delete(Temppfad) 'Wenn die Datei mir dem selben Namen schon existiert diese einfach mal löschen =(
        'Lispcode verarbeiten
        If Start(True, True) Then 'Programm Starten
            ' The file is written in the system's default ANSI code page rather than UTF-8.
            IO.File.WriteAllText(Temppfad, Code, System.Text.Encoding.Default) 'Code in Datei Speichen und als Lisp einladen
            BefehlAbbruch()
            CommandSend("(load""" + Temppfad + """)(princ) ", True) 'Lisp ausführen und löschen
            ' These settings are applied after the load is queued but before Befehl is sent, so
            ' they affect the command that is waited for.
            ParameterSet("FILEDIA", 0) 'Datei dialog fenster aus Mach die Abfrage befehle Einfacher =(
            If mitEchoBefehl Then ParameterSet("CMDECHO", 1) Else ParameterSet("CMDECHO", 0)  'Befehl in die Befehlzeile schreiben =)
            ' The end events are watched and the flags reset before the command is sent, so an
            ' end that comes at once is not missed.
            BcadEventsLisp = BCadObj
            Dim Ende As Boolean = False : LispWeiter = False : CommWeiter = False
            BCadObj.ActiveDocument.SendCommand(Befehl + " ")
            'Warten bis Lisp ausgeführt wurde
            While Not Ende
                ' Only 0, 1 and 2 can end the loop. With 0 the method returns after a single
                ' pause, without waiting for any event.
                Select Case BefehlsEnde
                    Case 0
                        Ende = True
                    Case 1
                        Ende = LispWeiter
                    Case 2
                        Ende = CommWeiter
                End Select
                ' Anhalten is called between checks, so the flags set by the event handlers are
                ' read again on each pass.
                Anhalten(0.5)
            End While
            BcadEventsLisp = Nothing
            ' The file is deleted only now, as the queued load may run after SendCommand returns.
            If System.IO.File.Exists(Temppfad) Then IO.File.Delete(Temppfad)
            ParameterSet("FILEDIA", 1)
        End If
    End Sub
    ''' <summary>
    ''' Fires at the end of any command, not only the one sent by LispCodeStart.
    ''' </summary>
    Private Shared Sub BcadEventsLisp_EndCommand(CommandName As String) Handles BcadEventsLisp.EndCommand
        CommWeiter = True
    End Sub
    Private Shared Sub BcadEventsLisp_EndLisp() Handles BcadEventsLisp.EndLisp
        LispWeiter = True
    End Sub
    ''' <summary>
    ''' A cancelled Lisp run sets both flags, so the wait ends in either mode 1 or mode 2.
    ''' </summary>
    Private Shared Sub BcadEventsLisp_LispCancelled() Handles BcadEventsLisp.LispCancelled
        LispWeiter = True : CommWeiter = True
    End Sub
#End Region

End Class
