Imports System.Management
Imports System.IO

''' <summary>
''' Decides which edition is active by setting VersionsNr, and derives machine-specific codes from
''' the first fixed disk's volume serial number.
''' </summary>
Friend Class Sicherheit

    ''' <summary>
    ''' Returns whether the current edition may add entries. Edition 0 and edition 1 or 11 with an
    ''' invalid folder return False after showing a message. Editions 2 and 12 return True. Any
    ''' other number falls out of the Select and returns the default False.
    ''' </summary>
    Public Shared Function EinfügenAnlegen() As Boolean
        Dim AnzahlASK As Short
        Dim Str As String

        Select Case VersionsNr
            Case 0
                ' Persists the TsErw and OpWahl settings and applies them to the menu and tab
                ' page. It waits 0.2 before showing the message box.
                Reg.Schreiben("BuS", "TsErw", True)
                BuS.mnuTsErw.Checked = True
                BuS.mnuTsErwAk()

                Reg.Schreiben("BuS", "OpWahl", 4)
                BuS.tabOp.SelectedIndex = 4
                Anhalten(0.2)

                MsgBox(Sp.BuS(15), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information _
                       Or MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.SystemModal, Sp.BuS(0))
                Return False
            Case 1, 11
                ' The path is taken from column 1 of the first selected row. It must end exactly
                ' with the folder name including both backslashes. For example, 16 DWG files there
                ' give False, while 15 give True.
                Str = CType(BuS.SVL.SelectedRows(0).Cells(1).Value, String)
                If Str.EndsWith("\ASK-Eldabex-Registrierung\") Then
                    AnzahlASK = Directory.GetFiles(Str, "*.DWG").Length
                    If AnzahlASK > 15 Then
                        Reg.Schreiben("BuS", "TsErw", True)
                        BuS.mnuTsErw.Checked = True
                        BuS.mnuTsErwAk()

                        Reg.Schreiben("BuS", "OpWahl", 4)
                        BuS.tabOp.SelectedIndex = 4
                        Anhalten(0.2)

                        MsgBox("Die Anzahl der Zeichnungen (DWG) wurde für die registrierte Version überschritten." + vbCrLf +
                               "Maximale Anzahl:" + vbTab + "15" + vbCrLf +
                               "Vorhandene: " + vbTab & AnzahlASK &
                               vbCrLf & _
                               "Löschen Sie die überzähligen Dateien, so dass die maximal Anzahl nicht überschritten wird" &
                               vbCrLf & "Danach können Sie Funktion nutzen.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information _
                               Or MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.SystemModal, Sp.BuS(0))
                        Return False
                    Else
                        Return True
                    End If
                Else
                    MsgBox("Dieser Verzeichnisnamen darf nicht in der registrierten Version genutzt werden." & vbCrLf &
                           "Wählen Sie das Verzeichnis 'ASK-Eldabex-Registrierung'", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information _
                           Or MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.SystemModal, Sp.BuS(0))
                    Return False
                End If
            Case 2, 12
                Return True
        End Select
    End Function

    ''' <summary>
    ''' With no arguments, the stored AkCode and ReCode are compared with codes rebuilt for this
    ''' machine: a matching AkCode gives 2, a matching ReCode gives 1, otherwise 0. With three
    ''' arguments, only the first two are read. The first chooses 11 or 12 and the second sets and
    ''' stores language 0 or 1. A wrong first argument leaves VersionsNr unchanged.
    ''' </summary>
    Public Shared Sub VersionsArt()
        Dim AkCode As String
        Dim AkBekannt As String
        Dim KoBekannt As String

        Dim Para0, Para1 As String
        Try
            Select Case My.Application.CommandLineArgs.Count
                Case 0
                    AkBekannt = AnCodeErstellen()
                    KoBekannt = RegCodeErstellen(AkBekannt)
                    AkCode = AkCodeErstellen(AkBekannt)

                    If Reg.Lesen("BuS", "AkCode") = AkCode Then
                        VersionsNr = 2
                    ElseIf Reg.Lesen("BuS", "ReCode") = KoBekannt Then
                        VersionsNr = 1
                    Else
                        VersionsNr = 0
                    End If
                    ' A non-numeric registry value makes CInt throw, so the Catch sets VersionsNr
                    ' to 0 and the timer handling is skipped.
                    SpracheNr = CInt(Reg.Lesen("Einstellungen", "SpracheNr"))

                Case 3
                    Para0 = "|WDD})XC!G|!"
                    Select Case My.Application.CommandLineArgs(0).ToString
                        Case Para0 & "PMDEMO"
                            VersionsNr = 11
                        Case Para0 & "PMVOLL"
                            VersionsNr = 12
                        Case Else
                            MsgBox("Fehler: Ersten Parameter ist falsch")
                    End Select

                    Para1 = My.Application.CommandLineArgs(1).ToString
                    Select Case Para1
                        Case "0"
                            SpracheNr = 0
                            Reg.Schreiben("Einstellungen", "SpracheNr", SpracheNr)
                        Case "1"
                            SpracheNr = 1
                            Reg.Schreiben("Einstellungen", "SpracheNr", SpracheNr)

                        Case Else
                            MsgBox("Fehler: Zweiter Parameter ist falsch")
                    End Select
                Case Else
                    MsgBox("Fehler: Anzahl der Parameter stimmt nicht (VersionsArt)")
            End Select

            ' Editions 2, 11 and 12 stop TimerWerbung, and editions 11 and 12 also disable the CAD
            ' menu.
            Select Case VersionsNr
                Case 2
                    BuS.TimerWerbung.Stop()
                Case 11, 12
                    BuS.CAD_Menü.Enabled = False
                    BuS.TimerWerbung.Stop()
            End Select

        Catch ex As Exception
            VersionsNr = 0
        End Try
    End Sub
    ''' <summary>
    ''' Uses the first logical disk with DriveType 3. It returns "" when there is none and a
    ''' "#"-prefixed text when an error occurs.
    ''' </summary>
    Public Shared Function AnCodeErstellen() As String
        Dim AuslDisk As String ' daraus entsteht 12-stelliger Code
        Dim PC_Code As String

        AuslDisk = ""
        Try
            Dim i As Short
            Dim drive As ManagementObject
            Dim searcher As New ManagementObjectSearcher( _
                                            "root\CIMV2", "SELECT * FROM Win32_LogicalDisk")
            For Each drive In searcher.Get()
                If drive("DriveType") = 3 Then
                    AuslDisk = drive("VolumeSerialNumber")
                    AuslDisk = System.Convert.ToInt64(AuslDisk, 16)
                    ' The hex serial becomes a decimal string padded to 12 digits. For example,
                    ' 1A2B3C4D gives 439041101, which becomes "000439041101".
                    AuslDisk = AuslDisk.ToString.PadLeft(12, "0")

                    If AuslDisk.Length > 12 Then
                        AuslDisk = AuslDisk.Substring(AuslDisk.Length - 12, 12)
                    End If
                    Exit For
                End If
            Next
            If AuslDisk = "" Then
                Return ""
            Else
                ' Digits are read from right to left, and the digit at position i becomes
                ' Chr(digit + 64 + i), which lies between A and U. A dash is added before
                ' positions 8 and 4. For "000439041101" this gives "ANBS18-MKKJ-LGOH-HCBA".
                i = 12
                Do
                    If i = 4 Or i = 8 Then
                        PC_Code = PC_Code & "-"
                    End If
                    PC_Code = PC_Code & Chr(CDbl(Mid(AuslDisk, i, 1)) + 64 + i)
                    i -= 1
                Loop Until i < 1
                AnCodeErstellen = "ANBS18-" + PC_Code
            End If
        Catch ex As Exception
            AnCodeErstellen = "# / " & AuslDisk & " / " & Err.Description
        End Try

    End Function
    ''' <summary>
    ''' Walks AnCode from its last character back to index 7, which skips the 7-character prefix, so
    ''' the groups come out reversed. Dashes are copied, and j advances only on letters. An empty
    ''' AnCode skips the loop and returns only "AKBS18-".
    ''' </summary>
    Public Shared Function AkCodeErstellen(ByRef AnCode As String) As String
        Dim Zerlegen As String
        Dim i As Short
        Dim j As Short
        Dim Array(11) As Short

        AkCodeErstellen = ""
        Array(11) = 12
        Array(1) = 6
        Array(9) = 9
        Array(3) = 3
        Array(5) = 2
        Array(4) = 10
        Array(6) = 1
        Array(7) = 7
        Array(8) = 11
        Array(2) = 4
        Array(10) = 8
        Array(0) = 5

        AkCodeErstellen = "AKBS18-"

        j = 0
        For i = AnCode.Length - 1 To 7 Step -1
            Zerlegen = AnCode.Substring(i, 1)
            If Zerlegen = "-" Then
                AkCodeErstellen = AkCodeErstellen & "-"
            Else
                ' A letter is shifted up by its table value unless the sum would pass 90 ('Z'), in
                ' which case it is shifted down. For "...HCBA", the letter A (65) plus 5 gives
                ' 'F', and B plus 6 gives 'H'.
                If Asc(Zerlegen) + Array(j) > 90 Then
                    AkCodeErstellen = AkCodeErstellen & Chr(Asc(Zerlegen) - Array(j))
                Else
                    AkCodeErstellen = AkCodeErstellen & Chr(Asc(Zerlegen) + Array(j))
                End If
                j = j + 1
            End If
        Next
    End Function

    ''' <summary>
    ''' Uses the same walk and shift as AkCodeErstellen but with a different table and prefix. As a
    ''' result, ReCode and AkCode differ for the same AnCode; for example, the final A becomes 'E'
    ''' here.
    ''' </summary>
    Public Shared Function RegCodeErstellen(ByRef AnCode As String) As String
        Dim Zerlegen As String
        Dim i As Short
        Dim j As Short
        Dim Array(11) As Short
        RegCodeErstellen = ""

        Array(0) = 4
        Array(10) = 5
        Array(2) = 7
        Array(11) = 11
        Array(4) = 12
        Array(3) = 2
        Array(6) = 8
        Array(7) = 12
        Array(9) = 9
        Array(8) = 6
        Array(1) = 7
        Array(5) = 3

        RegCodeErstellen = "REBS18-"

        j = 0
        For i = AnCode.Length - 1 To 7 Step -1
            Zerlegen = AnCode.Substring(i, 1)
            If Zerlegen = "-" Then
                RegCodeErstellen = RegCodeErstellen & "-"
            Else
                If Asc(Zerlegen) + Array(j) > 90 Then
                    RegCodeErstellen = RegCodeErstellen & Chr(Asc(Zerlegen) - Array(j))
                Else
                    RegCodeErstellen = RegCodeErstellen & Chr(Asc(Zerlegen) + Array(j))
                End If
                j = j + 1
            End If
        Next
    End Function
    ''' <summary>
    ''' Maps an edition number to Sp.Si text. -1 joins two entries, and an unlisted number returns
    ''' "".
    ''' </summary>
    Public Shared Function Versionstext(ByVal VersionsNr As Short) As String
        Versionstext = ""
        Select Case VersionsNr
            Case -1
                Versionstext = Sp.Si(0) + vbCrLf + Sp.Si(8)
            Case 0
                Versionstext = Sp.Si(1)
            Case 1
                Versionstext = Sp.Si(2)
            Case 2
                Versionstext = Sp.Si(3)
            Case 11
                Versionstext = Sp.Si(4)
            Case 12
                Versionstext = Sp.Si(5)
        End Select
    End Function
End Class
