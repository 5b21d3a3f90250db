''' <summary>
''' Issue 7: the quote, registration and activation e-mails of the registration tab, sent to the
''' SMTP stand-in of stubs/start.sh, which writes each message it accepts to $BUS_MAIL_LOG.
''' </summary>
Public Class EMailTest

    ''' <summary>Clicks the button; while the window it opens is shown, presses send and returns what was seen.</summary>
    Private Shared Function Senden(Knopf As Button) As (Titel As String, Größe As Size, Offen As Boolean, Gedrückt As Boolean)
        ' Only the tick handler fills Ergebnis; if no visible eMailAnzeige ever appears, the
        ' default values come back.
        Dim Ergebnis As (Titel As String, Größe As Size, Offen As Boolean, Gedrückt As Boolean) = Nothing
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               Dim F = Application.OpenForms.OfType(Of eMailAnzeige).FirstOrDefault()
                               ' The timer polls every 100 ms and is stopped before the window is
                               ' touched, so each call acts on one window only once.
                               If F Is Nothing OrElse Not F.Visible Then Return
                               T.Stop()
                               Ergebnis.Titel = F.Text : Ergebnis.Größe = F.Size
                               F.eMailsenden.PerformClick()
                               ' Both are read right after send: a sent mail closes the window,
                               ' while a failed one leaves it open with eMailsenden unchecked.
                               Ergebnis.Offen = F.Visible : Ergebnis.Gedrückt = F.eMailsenden.Checked
                               F.Close()
                           End Sub
        T.Start()
        Knopf.PerformClick()
        T.Dispose()
        Return Ergebnis
    End Function

    ''' <summary>The headers and the decoded body of the logged message sent from the address.</summary>
    Private Shared Function Nachricht(Von As String) As (Kopf As String, Text As String)
        Dim Log = File.ReadAllText(If(Environment.GetEnvironmentVariable("BUS_MAIL_LOG"), "/tmp/BuS-Mail.log"))
        ' The log is cut at each message separator, and only the part sent from the unique address
        ' is kept; Single demands exactly one.
        Dim Teile = Log.Split({"---------- MESSAGE FOLLOWS ----------"}, StringSplitOptions.None).Where(Function(m) m.Contains("b'From: " & Von & "'")).ToList()
        Assert.Single(Teile)
        Dim Kopf = Teile(0).Substring(0, Teile(0).IndexOf("b''"))
        ' The headers end at the first b'' line, and the body lines run from there to END MESSAGE.
        Dim Zeilen = Teile(0).Substring(Kopf.Length + 3).Split({"------------ END MESSAGE"}, StringSplitOptions.None)(0).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        ' Each body line is written as b'...', so Substring(2, Length - 3) keeps what lies between
        ' the quotes; for example "b'QUJD'" (length 7) gives Substring(2, 4) = "QUJD". The pieces
        ' are then joined and decoded from Base64 as UTF-8.
        Dim Base64 = String.Concat(Zeilen.Select(Function(z) z.Substring(2, z.Length - 3)))
        Return (Kopf, System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(Base64)))
    End Function

    <Fact>
    Public Sub Angebot_Registrierung_Aktivierung_werden_gesendet()
        Neu()
        Dim B = Starten()
        ' Each case holds the button, the code in the sender address, the Sp.Regist numbers of the
        ' title, body heading and subject, and the expected window size.
        For Each Fall In {(B.regAngB, "ANG", 26, 27, 43, New Size(500, 550)), (B.regRegB, "REG", 28, 29, 44, New Size(600, 630)), (B.regAkaB, "AKA", 30, 31, 45, New Size(550, 620))}
            ' A fresh GUID in each address lets Nachricht find this one message even when the log
            ' holds older runs.
            Dim Von = "kunde-" & Fall.Item2 & "-" & Guid.NewGuid().ToString("N") & "@example.org"
            Reg.AskSchreiben("REG", "eMail", Von)
            Reg.AskSchreiben("REG", "Firma", "Firma " & Fall.Item2)
            Reg.AskSchreiben("REG", "Ort", "Köln")
            Meldungen.Clear()
            Dim E = Senden(Fall.Item1)
            Assert.Equal(Sp.BuS(0) & " - " & Sp.Regist(Fall.Item3), E.Titel)
            Assert.Equal(Fall.Item6, E.Größe)
            Assert.False(E.Offen)
            Assert.Equal({Sp.Regist(46)}, Meldungen)
            Dim N = Nachricht(Von)
            Assert.Contains("b'To: PROG_REG@musterfirma.example'", N.Kopf)
            Assert.Contains("b'Subject: " & Sp.Regist(Fall.Item5) & "'", N.Kopf)
            Assert.Contains("b'Content-Type: text/html;", N.Kopf)
            Assert.StartsWith("<b>" & Sp.Regist(Fall.Item4) & "</b>", N.Text)
            For Each Wert In {"Firma " & Fall.Item2, "Köln", Von}
                Assert.Contains(Wert & "<br/>", N.Text)
            Next
            ' Only the registration and activation mails carry the code line from AnCodeErstellen.
            Assert.Equal(Fall.Item2 <> "ANG", N.Text.Contains(Sp.Regist(33) & ":   " & Sicherheit.AnCodeErstellen() & "<br/>"))
        Next
    End Sub

    <Fact>
    Public Sub Ohne_Kundenadresse_meldet_Fehler_und_bleibt_offen()
        Neu()
        Dim B = Starten()
        ' With an empty customer address, send must fail: the window stays open, the button is not
        ' pressed, and the message begins with Sp.Regist(47).
        Reg.AskSchreiben("REG", "eMail", "")
        Dim E = Senden(B.regRegB)
        Assert.True(E.Offen)
        Assert.False(E.Gedrückt)
        Assert.StartsWith(Sp.Regist(47), Meldungen.Last())
    End Sub
End Class
