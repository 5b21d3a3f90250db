''' <summary>
''' Loads the menu and dialog text for the selected language from a text file into shared String
''' arrays, one array per section. AktuelleSpracheEinlesen builds the file name from the application
''' path stored in the registry and from Definitionen.SpracheNr. It then scans the file for
''' bracketed section headers and fills the matching array from the lines after each header. The
''' arrays are the only state and are read directly by other code, so this method must run before
''' any of them is used, and again after the language number changes.
''' </summary>
Class Sp

    'Menutabelle Wortbilder
    Public Shared BuS As String()
    ''' <summary>
    ''' Each array holds the entries of one section in file order, with indexes 0 to the count given
    ''' in the file. A section missing from the file leaves its array as it was, which is Nothing if
    ''' no load has filled it yet.
    ''' </summary>
    Public Shared Dia As String()
    Public Shared Lv As String()
    Public Shared Ln As String()
    Public Shared Te As String()
    Public Shared Lg As String()
    Public Shared Ts As String()
    Public Shared Ein As String()
    Public Shared Info As String()
    Public Shared Regist As String()
    Public Shared Zoom As String()
    Public Shared Si As String()
    Public Shared Fe As String()
    Public Shared Hilfe As String()
    Public Shared CAD As String()
    Public Shared OB As String()
    Public Shared AT As String()



    ''Die Funktion zum Abfragen des IndixArray von Variablen nach der Einstellung in Spr 
    Public Shared Function AktuelleSpracheEinlesen() As Boolean
        Try
            Dim SpDatei As String  'Die Spracheinstellung
            ' The file name is the registry path followed by SP, the language number and .TXT; for
            ' language 2 the name ends in SP2.TXT.
            SpDatei = Reg.Lesen("Pfad", "App") & "SP" & CStr(Definitionen.SpracheNr) & ".TXT"
            If My.Computer.FileSystem.FileExists(SpDatei) = True Then

                Dim Inhalt As String
                Inhalt = My.Computer.FileSystem.ReadAllText(SpDatei)

                'In ein Array schreiben und anzahl der Zeilen
                Dim lines As Array = Inhalt.Split(vbLf) 'Split() is a String method
                Dim i As Integer
                Dim iw As Integer
                Dim Anzahl As Integer
                For i = 0 To lines.Length - 1
                    ' Lines that match no header are skipped, so comments or blank lines may
                    ' appear between sections.
                    Select Case CStr(lines(i)).Trim
                        Case "[BuS]" : Anzahl = lines(i + 1) : ReDim BuS(Anzahl)
                            ' If a count points past the end of the file, the index error is
                            ' caught below and the method returns False, with sections read before
                            ' that point already filled.
                            For iw = 0 To Anzahl : BuS(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Dia]" : Anzahl = lines(i + 1) : ReDim Dia(Anzahl)
                            For iw = 0 To Anzahl : Dia(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Lv]" : Anzahl = lines(i + 1) : ReDim Lv(Anzahl)
                            For iw = 0 To Anzahl : Lv(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Ln]" : Anzahl = lines(i + 1) : ReDim Ln(Anzahl)
                            For iw = 0 To Anzahl : Ln(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Te]" : Anzahl = lines(i + 1) : ReDim Te(Anzahl)
                            For iw = 0 To Anzahl : Te(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Lg]" : Anzahl = lines(i + 1) : ReDim Lg(Anzahl)
                            For iw = 0 To Anzahl : Lg(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Ts]" : Anzahl = lines(i + 1) : ReDim Ts(Anzahl)
                            For iw = 0 To Anzahl : Ts(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Ein]" : Anzahl = lines(i + 1) : ReDim Ein(Anzahl)
                            For iw = 0 To Anzahl : Ein(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Info]" : Anzahl = lines(i + 1) : ReDim Info(Anzahl)
                            For iw = 0 To Anzahl : Info(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Regist]" : Anzahl = lines(i + 1) : ReDim Regist(Anzahl)
                            For iw = 0 To Anzahl : Regist(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Zoom]" : Anzahl = lines(i + 1) : ReDim Zoom(Anzahl)
                            For iw = 0 To Anzahl : Zoom(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Si]" : Anzahl = lines(i + 1) : ReDim Si(Anzahl)
                            For iw = 0 To Anzahl : Si(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Fe]" : Anzahl = lines(i + 1) : ReDim Fe(Anzahl)
                            For iw = 0 To Anzahl : Fe(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[Hilfe]" : Anzahl = lines(i + 1) : ReDim Hilfe(Anzahl)
                            For iw = 0 To Anzahl : Hilfe(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[CAD]" : Anzahl = lines(i + 1) : ReDim CAD(Anzahl)
                            For iw = 0 To Anzahl : CAD(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[OB]" : Anzahl = lines(i + 1) : ReDim OB(Anzahl)
                            For iw = 0 To Anzahl : OB(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                        Case "[AT]" : Anzahl = lines(i + 1) : ReDim AT(Anzahl)
                            For iw = 0 To Anzahl : AT(iw) = lines(i + iw + 2).trim : Next : i = i + Anzahl + 2
                    End Select
                Next

                ' Success means only that the file existed and was scanned; it does not mean every
                ' section was found.
                Return True
            Else
                ' The message is in both German and English because the language text itself could
                ' not be loaded.
                MsgBox("Fehler: Beim einlesen der Sprachedatei" + vbCrLf + "Error: When you read the language file", MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground)
                Return False
            End If
        Catch ex As Exception
            ' Any exception while reading or parsing, including a count line that does not convert
            ' to a number, ends here without a message.
            Return False
        End Try
    End Function
End Class
