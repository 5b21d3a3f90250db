Imports BricscadApp
Imports System.Net
Imports System.IO

Class BsFu

    ''' <summary>
    ''' Returns a "|"-separated list of three entries: the registry folder name alone, then PfB with
    ''' that name appended, then the same with "\" and a fixed subfolder name added. For example,
    ''' with PfB "C:\B\" the middle entry is "C:\B\" &amp; RegVerzeichnis. No return type is
    ''' declared, so the string comes back as Object.
    ''' </summary>
    Public Shared Function StandardVerzeichnisListeErstellen(ByVal PfB As String)
        StandardVerzeichnisListeErstellen = RegVerzeichnis & "|" & PfB & RegVerzeichnis & "\|4 Drehen-3D-Länge-Festkörper"
    End Function

    ''' <summary>
    ''' Path entries are written through Reg.Schreiben on every call, while settings go through
    ''' Reg.Vorgabe or Reg.AskVorgabe. The order matters: each later path is built from a value read
    ''' back or set earlier in this method.
    ''' </summary>
    Public Shared Sub Init()
        Dim AppPfad As String
        Dim DokumText As String
        Dim PfadText As String = "Pfad"
        Reg.Schreiben(PfadText, "App", My.Application.Info.DirectoryPath & "\")
        Reg.Schreiben(PfadText, "PM", My.Application.Info.DirectoryPath & "\")
        Reg.Schreiben(PfadText, "AppDataPfad", My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\")
        ' AppPfad is read back from the "App" entry just written, so the Hilfe and Vorgaben paths
        ' are built from the stored value.
        AppPfad = Reg.Lesen(PfadText, "App")
        ' Must be set before DokumText and the Temp path, because both embed it as a folder name.
        Produktnamen = "B&S Manager 18 - 32Bit"
        Reg.Schreiben(PfadText, "Hilfe", AppPfad & "Hilfe\")
        Reg.Schreiben(PfadText, "Vorgaben", AppPfad & "Vorgaben\")
        DokumText = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & Produktnamen & "\"
        Reg.Schreiben(PfadText, "Block", DokumText & "Block\")
        Reg.Schreiben(PfadText, "Temp", My.Computer.FileSystem.SpecialDirectories.Temp & "\" & Produktnamen & "\")

        PfadText = "Einstellungen"
        Reg.Vorgabe(PfadText, "Layer0", True)
        Reg.Vorgabe(PfadText, "AttEditAnzeigen", True)
        Reg.Vorgabe(PfadText, "AttinVor", False)
        Reg.Vorgabe(PfadText, "InfoEin", True)
        Reg.Vorgabe(PfadText, "HFB", -16777216)
        Reg.Vorgabe(PfadText, "HFF", -8355712)
        Reg.Vorgabe(PfadText, "BilderVerschieben", False)
        Reg.Vorgabe(PfadText, "PfadSpalteEin", False)
        Reg.Vorgabe(PfadText, "LN_EigabeEin", False)
        Reg.Vorgabe(PfadText, "FensterVorne", False)
        Reg.Vorgabe(PfadText, "BeimStartPrüfen", True)

        PfadText = "Hilfe"
        Reg.Vorgabe(PfadText, "OnlineHilfeEin", True)

        PfadText = "REG"
        Reg.AskVorgabe(PfadText, "Firma", "")
        Reg.AskVorgabe(PfadText, "Anrede", "")
        Reg.AskVorgabe(PfadText, "Vornamen", "")
        Reg.AskVorgabe(PfadText, "Namen", "")
        Reg.AskVorgabe(PfadText, "Strasse", "")
        Reg.AskVorgabe(PfadText, "PLZ", "")
        Reg.AskVorgabe(PfadText, "Ort", "")
        Reg.AskVorgabe(PfadText, "Land", "")
        Reg.AskVorgabe(PfadText, "eMail", "")
        Reg.AskVorgabe(PfadText, "Bem", "")
        Reg.AskVorgabe(PfadText, "Haendler", "")
        Reg.AskVorgabe("Reg", "ReCode", "")
        Reg.AskVorgabe("Reg", "AkCode", "")

        PfadText = "CAD"
        Reg.Vorgabe(PfadText, "BcadVersion", 0)
        ' The module-level BCadVersion is read back right after its default of 0 is registered.
        BCadVersion = Reg.Lesen(PfadText, "BcadVersion")
        Reg.Vorgabe(PfadText, "InsUnits", 4)
        Reg.Vorgabe(PfadText, "Scale", "1")
        ' From here the settings go under the section named by BuS.Key. BlockPfad is read first
        ' because it seeds both "SVLhinzuPfad" and the default directory list.
        PfadText = BuS.Key
        Dim BlockPfad As String = Reg.Lesen("Pfad", "Block")
        Reg.Vorgabe(PfadText, "L", 100)
        Reg.Vorgabe(PfadText, "T", 100)
        Reg.Vorgabe(PfadText, "H", 650)
        Reg.Vorgabe(PfadText, "W", 1000)
        Reg.Vorgabe(PfadText, "WS", 0)
        Reg.Vorgabe(PfadText, "SD1", 690)
        Reg.Vorgabe(PfadText, "SD2", 120)
        Reg.Vorgabe(PfadText, "Nr", "")
        Reg.Vorgabe(PfadText, "Maß", "")
        Reg.Vorgabe(PfadText, "Text", "")
        Reg.Vorgabe(PfadText, "SVNPfadEin", False)
        Reg.Vorgabe(PfadText, "SVLhinzuPfad", (BlockPfad))
        Reg.Vorgabe(PfadText, "SVL_Sort", "Ascending")
        Reg.Vorgabe(PfadText, "SNL_Sort", "Ascending")
        Reg.Vorgabe(PfadText, "LN_EigabeEin", True)
        Reg.Vorgabe(PfadText, "VerzeichnisListeIndex", 0)
        ' The module-level StandardVerzeichnisListe is rebuilt on every Init call, independent of
        ' any stored "VerzeichnisListe" value.
        StandardVerzeichnisListe = StandardVerzeichnisListeErstellen(BlockPfad)
        Reg.Vorgabe(PfadText, "VerzeichnisListe", StandardVerzeichnisListe)

        Reg.Vorgabe(PfadText, "LG", 10)
        Reg.Vorgabe(PfadText, "OpWahl", 4)

        Reg.Vorgabe(PfadText, "InfoDate", "")
        Reg.Vorgabe("Update", "Prüfen", True)
        Reg.Vorgabe("Update", "Z", 0)
        ' The default timestamp is the current date and time in the short local formats, joined by
        ' " - ".
        Reg.Vorgabe("Update", "Datum", Date.Now.ToShortDateString & " - " & Date.Now.ToShortTimeString)

    End Sub
    ''' <summary>
    ''' Busy-waits while pumping the message loop so the UI keeps responding. Date.Now.Ticks counts
    ''' 100-nanosecond units, so one second is 10,000,000 ticks and 0.5 s waits 5,000,000 ticks.
    ''' Zero or a negative value returns after a single DoEvents. The wait follows wall-clock time,
    ''' so changing the clock alters its length.
    ''' </summary>
    Public Shared Sub Anhalten(ByRef VerweilZeitInSekunden As Double)
        Dim ZeitAnfangNano, ZeitDifferenzNano As Double
        ZeitDifferenzNano = VerweilZeitInSekunden * 10000000
        ZeitAnfangNano = Date.Now.Ticks
        Application.DoEvents()
        Do While Date.Now.Ticks < ZeitAnfangNano + ZeitDifferenzNano
            Application.DoEvents()
        Loop
    End Sub
    ''' <summary>
    ''' Appends details from the VB Err object to msg: description, number, last DLL error and
    ''' source. Call it while Err still holds the error being reported. Labels and title come from
    ''' Sp.Fe entries 3, 4 and 0.
    ''' </summary>
    Public Shared Sub FehlerMeldung(ByRef msg As String)
        MsgBox(vbCr & msg & vbCr & vbCr & vbTab & Sp.Fe(3) & vbTab & Err.Description & vbCr & vbTab &
               Sp.Fe(4) & vbTab & Err.Number.ToString & vbCr & vbTab & Err.LastDllError & vbCr & vbTab & Err.Source, vbCritical + vbSystemModal + vbMsgBoxSetForeground, Sp.Fe(0))
    End Sub
    Public Shared Sub Fehler(ByVal Text As String, ByVal Titel As String)
        MsgBox(Text, vbCritical + vbSystemModal + vbMsgBoxSetForeground, Titel)
    End Sub
    ''' <summary>
    ''' The help form is shown before navigating. htmName is appended directly to the stored help
    ''' path, which Init writes with a trailing "\", so pass a plain relative file name.
    ''' </summary>
    Public Shared Sub HilfeDateiStart(ByRef htmName As String)
        Hilfe.Show()
        Hilfe.BringToFront()
        Hilfe.WebBrowser.Navigate(Reg.Lesen("Pfad", "Hilfe") & htmName)
    End Sub
    ''' <summary>
    ''' Returns False when no network is present or the ping throws. Otherwise it returns the ping
    ''' result, so a host that does not answer also gives False.
    ''' </summary>
    Public Shared Function InternetOk() As Boolean
        If My.Computer.Network.IsAvailable Then
            Try
                InternetOk = My.Computer.Network.Ping("www.w3.org")
            Catch
                InternetOk = False
            End Try
        Else
            InternetOk = False
        End If
    End Function
    ''' <summary>
    ''' Swaps "." and "," to the current culture's decimal separator before CDbl. Under a ","
    ''' culture, "1.5" becomes "1,5" and parses as 1.5. A lone "-" yields 0. If the culture uses
    ''' neither separator, no branch assigns a value and the result is 0. Unparsable text makes CDbl
    ''' throw.
    ''' </summary>
    Public Shared Function StringInDouble(ByVal Text As String) As Double
        Dim LaenderInfo = System.Globalization.NumberFormatInfo.CurrentInfo
        If Text.Trim = "-" Then
            StringInDouble = 0
        ElseIf LaenderInfo.NumberDecimalSeparator = "," Then
            StringInDouble = CDbl(Replace(Text, ".", ","))
        ElseIf LaenderInfo.NumberDecimalSeparator = "." Then
            StringInDouble = CDbl(Replace(Text, ",", "."))
        End If
    End Function
    ''' <summary>
    ''' Always returns "32 Bit", whatever the operating system.
    ''' </summary>
    Public Shared Function OS64Bit() As String
        OS64Bit = "32 Bit"
    End Function
    ''' <summary>
    ''' Any failure returns "", so callers cannot tell a failed download from an empty file.
    ''' </summary>
    Public Shared Function UpdateDateiLesen() As String
        Dim Text As String = UrlDatenPfad2 & UrlDateiNamen
        Using client = New WebClient()
            Try
                Return client.DownloadString(Text)
            Catch ex As Exception
                Return ""
            End Try

        End Using
    End Function
    ''' <summary>
    ''' Downloads into the Temp folder from the registry, then reads the lines back. Any failure,
    ''' including a missing Temp folder, returns Nothing. UpdateDatenDateienLesen uses the same
    ''' local file name, so each call replaces the previous copy.
    ''' </summary>
    Public Shared Function UpdateDatenVerzeichnisLesen() As Array
        Dim LocalFile As String = Reg.Lesen("Pfad", "Temp") & UrlDateiNamen
        Using client = New WebClient()
            Try
                client.DownloadFile(UrlDatenPfad1 & UrlDateiNamen, LocalFile)
                Return File.ReadAllLines(LocalFile)
            Catch ex As Exception
                Return Nothing
            End Try
        End Using
    End Function
    Public Shared Function UpdateDatenDateienLesen(ByVal Verzeichnis As String) As Array
        ' The folder name is percent-encoded and followed by "/" so the file name can be appended
        ' directly.
        Dim UrlDatenPfad As String = UrlDatenPfad1 & URLEncode(Verzeichnis) & "/"
        Dim LocalFile As String = Reg.Lesen("Pfad", "Temp") & UrlDateiNamen
        Using client = New WebClient()
            Try
                client.DownloadFile(UrlDatenPfad & UrlDateiNamen, LocalFile)
                Return File.ReadAllLines(LocalFile)
            Catch ex As Exception
                Return Nothing
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Encodes one character at a time by its Asc code. Letters, "_", "%", and codes 40 to 58
    ''' (which include digits, "/", "." and ":") pass unchanged, and a space becomes "%20". Every
    ''' other code becomes "%" plus unpadded hex, so a tab gives "%9". Because "%" passes through,
    ''' text that is already encoded is not encoded twice. Input longer than 32767 characters
    ''' overflows laenge.
    ''' </summary>
    Public Shared Function URLEncode(Text As String) As String

        Dim laenge As Int16 = Text.Length
        Dim i As Int64
        Dim sign As Int16
        Dim sig As String
        Dim Ergebnis As String = ""

        For i = 0 To laenge - 1
            sig = Text.Substring(i, 1)
            sign = Asc(sig)
            Select Case sign
                Case Is > 123
                    Ergebnis += "%" + Hex(sign)
                Case 40 To 58 'Zahlen und Sonderzeichen
                    Ergebnis += sig
                Case 65 To 90 ' A-Z
                    Ergebnis += sig
                Case 97 To 122 'a-z 
                    Ergebnis += sig
                Case 95 '_
                    Ergebnis += sig
                Case 32
                    Ergebnis += "%20"
                Case 37
                    Ergebnis += sig
                Case Else
                    Ergebnis += "%" + Hex(sign)
            End Select
        Next
        Return Ergebnis
    End Function
    ''' <summary>
    ''' Snaps a form to screen edges. FO is late-bound and must expose aktuall, Width, Height, Left
    ''' and Top. If aktuall is False the call does nothing. Otherwise aktuall is cleared while Left
    ''' and Top change, so move events raised by those changes do not re-enter, and it is restored
    ''' at the end.
    ''' </summary>
    Public Shared Sub FormMove(ByVal FO)
        Dim FensterBreite As Int16
        Dim FensterHoehe As Int16
        Dim FensterLinksPos As Int16
        Dim FensterRechtsPos As Int16
        Dim FensterObenPos As Int16
        Dim FensterUntenPos As Int16

        Dim BildschirmBreite1 As Int16
        Dim BildschirmBreite2 As Int16
        Dim BildschirmHöhe1 As Int16
        Dim RandX As Short
        Dim RandY As Short
        If FO.aktuall Then
            FO.aktuall = False
            ' RandX becomes 9, so an edge within ±9 px of a screen edge snaps. RandY (−6) places
            ' the snapped form 6 px past that edge.
            RandY = -6 : RandX = RandY + 15
            Dim EinsScreen = Screen.AllScreens(0)
            Dim ZweiScreen As Screen
            ' With a single monitor AllScreens(1) throws. The catch leaves ZweiScreen as Nothing
            ' and BildschirmBreite2 at 0.
            Try
                ZweiScreen = Screen.AllScreens(1)
            Catch ex As Exception
                ZweiScreen = Nothing
            End Try
            'Form bestimmen
            FensterBreite = FO.Width
            FensterHoehe = FO.Height
            FensterLinksPos = FO.Left
            FensterRechtsPos = FO.Left + FensterBreite
            FensterObenPos = FO.Top
            FensterUntenPos = FensterObenPos + FensterHoehe
            BildschirmBreite1 = EinsScreen.WorkingArea.Width 'Bildschirmbreite
            BildschirmHöhe1 = EinsScreen.WorkingArea.Height
            'Abfrage werte bei Verschiedenen bildschirmgrössen
            If FensterLinksPos > BildschirmBreite1 - RandX Then
                'Fenster links ist weiter Recht als Bild 1
                If Not ZweiScreen Is Nothing Then
                    BildschirmBreite2 = ZweiScreen.WorkingArea.Width 'Bildschirmbreite
                    ' When a second screen exists, its height replaces the first screen's height
                    ' for the vertical snapping below.
                    BildschirmHöhe1 = ZweiScreen.WorkingArea.Height
                End If
                ' Coordinates are compared with working-area sizes only, treating screen one as
                ' starting at 0 and screen two as lying directly to its right.
                If FensterLinksPos < BildschirmBreite1 + RandX And FensterLinksPos > BildschirmBreite1 - RandX Then
                    FO.Left = BildschirmBreite1 + RandY
                End If
                ' Snaps the right edge to the combined width of both screens; with one screen
                ' BildschirmBreite2 is 0.
                If FensterRechtsPos > BildschirmBreite1 + BildschirmBreite2 - RandX And FensterRechtsPos < BildschirmBreite1 + BildschirmBreite2 + RandX Then
                    FO.Left = BildschirmBreite1 + BildschirmBreite2 - FensterBreite
                End If
            Else
                'Fenster links ist im Bild 1
                If FensterLinksPos < RandX And FensterLinksPos > -RandX Then
                    ' For example, a form with Left 5 lies within ±9 of 0 and moves to Left −6.
                    FO.Left = RandY
                End If
                If FensterRechtsPos > BildschirmBreite1 - RandX And FensterRechtsPos < BildschirmBreite1 + RandX Then
                    ' For example, with a 1920-px-wide area and an 800-px-wide form whose right
                    ' edge is at 1915, Left becomes 1920 − 800 + 6 = 1126.
                    FO.Left = (BildschirmBreite1 - FensterBreite) - RandY
                End If
            End If
            If FensterObenPos < RandX And FensterObenPos > -RandX Then
                FO.Top = RandY
            End If
            If FensterUntenPos > BildschirmHöhe1 - RandX And FensterUntenPos < BildschirmHöhe1 + RandX Then
                ' Moves the form so its bottom sits 6 px below the working-area height.
                FO.Top = (BildschirmHöhe1 - FensterHoehe) - RandY
            End If
            FO.aktuall = True
        End If
    End Sub
End Class
Module Definitionen

    Public Const App64Bit As Boolean = False
    Public BeendenOhneAbfrage As Boolean = False
    ''' <summary>
    ''' Used as a registry folder name, both alone and appended to a path, in
    ''' StandardVerzeichnisListeErstellen.
    ''' </summary>
    Public Const RegVerzeichnis As String = "ASK-Eldabex-Registrierung"
    Public VersionsNr As Int16
    Public Const RegDwgAnzahl As Int16 = 15
    Public BCadObj As AcadApplication

    Public SpracheNr As Int16
    Public ACadVersion As Int16
    Public BCadVersion As Int16
    Public ProjekDateiNamen As String
    Public Structure AP
        Public Fehler As Boolean
        Public AktiveLayer As String
    End Structure
    Public AltPara As AP
    Public Const AppName1 As String = "ASK_PM_POS_NR"
    Public Const AppName2 As String = "ASK_PM_TEILE_NR"
    Public Const AppName3 As String = "ASK_PM_VIEWPORT_NR"
    Public Const AppKeyLOCAL As String = "HKEY_CURRENT_USER\"  'Registry Key
    Public Const AppSubKey As String = "Software\ASK_BuS-Manager\18\"
    Public Const AppSubKeyPM As String = "Software\ASK_PowerMenu\18\"
    Public Const AppKeyRegName As String = AppKeyLOCAL & "SOFTWARE\ASK_ELDABEX\" 'Registry Key
    Public Produktnamen As String
    Public BcadSchlüsselNamen As String() = {"V18|BricscadApp.AcadApplication.18.0"}

    Public Const AskBlockVersion As Byte = 17
    Public StandardVerzeichnisListe As String
    Public Aktualisieren As Boolean
    ''' <summary>
    ''' Must end with "/" because UrlDateiNamen or an encoded folder name is appended directly.
    ''' </summary>
    Public UrlDatenPfad1 As String = "http://www.download.example/Download/BuS-Daten/"
    Public UrlDatenPfad2 As String = "http://www.download.example/Download/"
    ''' <summary>
    ''' The same file name is fetched from each download location and saved locally under this name.
    ''' </summary>
    Public UrlDateiNamen As String = "BuS.Info"
End Module
