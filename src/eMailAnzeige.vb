Imports System.Net.Mail

Public Class eMailAnzeige

    Dim eMailText As String
    ''' <summary>
    ''' Art is set only in Load. A value other than ANG, REG or AKA matches no case anywhere, so the
    ''' title, heading, size, subject and help page are left unchanged or empty.
    ''' </summary>
    Dim Art As String
    Dim aktuell As Boolean

    Private Sub eMailAnzeige_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ToolStrip.Cursor = Cursors.Hand

        Dim FirmenAdresse As String = "info@musterfirma.example"
        ' Padding is a structure, so each case copies the margin out, changes its Left and assigns
        ' it back. Assigning eMailsenden.Margin.Left directly would not compile.
        Dim Rand As Padding
        Dim Zn As String = "<br/>"
        Dim Abst As String = "                  "

        Art = CStr(Reg.Lesen(BuS.Key, "Anzeige"))

        eMailsenden.ToolTipText = Sp.Regist(24)
        eMaiDrucken.ToolTipText = Sp.Regist(25)

        Select Case Art

            Case "ANG"

                Me.Text = Sp.BuS(0) & " - " & Sp.Regist(26)

                eMailText = "<b>" & Sp.Regist(27) & "</b>" & Zn
                Me.Width = 500
                Me.Height = 550
                Rand = eMailsenden.Margin
                Rand.Left = 130
                eMailsenden.Margin = Rand

            Case "REG"

                Me.Text = Sp.BuS(0) & " - " & Sp.Regist(28)

                eMailText = "<b>" & Sp.Regist(29) & "</b>" & Zn
                Me.Width = 600
                Me.Height = 630
                Rand = eMailsenden.Margin
                Rand.Left = 200
                eMailsenden.Margin = Rand

            Case "AKA"

                Me.Text = Sp.BuS(0) & " - " & Sp.Regist(30)

                eMailText = "<b>" & Sp.Regist(31) & "</b>" & Zn
                Me.Width = 550
                Me.Height = 620
                Rand = eMailsenden.Margin
                Rand.Left = 175
                eMailsenden.Margin = Rand

        End Select

        eMailText = eMailText & Abst & "Musterfirma Software" & Zn & _
                    Abst & "Musterstraße 1" & Zn & _
                    Abst & "D-00000 Musterstadt" & Zn & _
                    Abst & "Tel:   ++49 (0) 00 00 - 00 00 00" & Zn & _
                    Abst & "Fax:   ++49 (0) 00 00 - 00 00 01" & Zn & _
                    Abst & FirmenAdresse & Zn & _
                    Abst & "www.musterfirma.example" & Zn & Zn

        ' The recipient block puts each stored registration field on its own line, separated by
        ' Zn, and ends with Produktnamen, the version from My.Application.Info and the field Bem.
        eMailText = eMailText & _
                        "<b>Für:</b>" & Zn & _
                        Abst & CStr(Reg.AskLesen("REG", "Firma")) & Zn & _
                        Abst & CStr(Reg.AskLesen("REG", "Anrede")) & " " & _
                               CStr(Reg.AskLesen("REG", "Vornamen")) & " " & _
                               CStr(Reg.AskLesen("REG", "Namen")) & Zn & _
                               Abst & CStr(Reg.AskLesen("REG", "Strasse")) & Zn & _
                               Abst & CStr(Reg.AskLesen("REG", "PLZ")) & Zn & _
                               Abst & CStr(Reg.AskLesen("REG", "Ort")) & Zn & _
                               Abst & CStr(Reg.AskLesen("REG", "Land")) & Zn & _
                               Abst & CStr(Reg.AskLesen("REG", "eMail")) & Zn & _
                               Abst & CStr(Reg.AskLesen("REG", "Haendler")) & Zn & _
                               Abst & Produktnamen & "  /  " & My.Application.Info.Version.ToString & Zn & _
                               Abst & CStr(Reg.AskLesen("REG", "Bem")) & Zn

        Select Case Art

            Case "ANG"

                eMailText = eMailText & Zn & Zn & "<b>" & Sp.Regist(32) & "</b>"

            Case "REG"

                ' REG and AKA add a line with the code from AnCodeErstellen, then their own bold
                ' heading and instruction lines. ANG adds only a closing bold line.
                eMailText = eMailText & Abst & Sp.Regist(33) & ":" & "   " & AnCodeErstellen() & Zn & Zn & Zn & _
                            "<b>" & Sp.Regist(34) & "</b>" & Zn & Abst & Sp.Regist(35) & Zn & Abst & Sp.Regist(36) & Zn & Abst & Sp.Regist(37) & Zn & Abst & Sp.Regist(38)

            Case "AKA"

                eMailText = eMailText & Abst & Sp.Regist(33) & ":" & "   " & AnCodeErstellen() & Zn & Zn & Zn & _
                            "<b>" & Sp.Regist(39) & "</b>" & Zn & Abst & Sp.Regist(40) & Zn & Abst & Sp.Regist(41) & Zn & Abst & Sp.Regist(42)


        End Select


        ' The wrapper exists only for display, and the mail body later uses eMailText without it.
        WebBrowser.DocumentText = "<html><body>" & eMailText & "</body></html>"


        aktuell = True

    End Sub

    Private Sub eMailAnzeige_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyValue = Keys.Escape Then Me.Close()

    End Sub

    Private Sub eMailsenden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles eMailsenden.Click

        Try

            Dim Betreff As String = ""
            Select Case Art
                Case "ANG"
                    Betreff = Sp.Regist(43)
                Case "REG"
                    Betreff = Sp.Regist(44)
                Case "AKA"
                    Betreff = Sp.Regist(45)
            End Select
            Dim eMailAdresse As String = "PROG_REG@musterfirma.example"
            Dim smtpMailserver As String = "smtp.strato.de"
            ' The account's password is a setting of the program's configuration file.
            Dim Kennwort As String = Configuration.ConfigurationManager.AppSettings("SmtpKennwort")

            ' The sender is the address stored under REG and eMail. If it is empty, the
            ' MailMessage constructor throws and control ends in the Catch below.
            Dim rEMailAdresse As String = CStr(Reg.AskLesen("REG", "eMail"))

            ' The message and the client are released after the send, whether it succeeds or not.
            Using mail As New MailMessage(rEMailAdresse, eMailAdresse)
                mail.IsBodyHtml = True
                mail.Body = eMailText
                mail.Priority = MailPriority.Normal

                Using SmtpServ As New SmtpClient
                    SmtpServ.Host = smtpMailserver
                    ' Port 25 is used with the fixed address and the configured password as
                    ' credentials, rather than the current user's default credentials.
                    SmtpServ.Port = 25
                    SmtpServ.UseDefaultCredentials = False
                    SmtpServ.DeliveryMethod = SmtpDeliveryMethod.Network
                    SmtpServ.Credentials = New System.Net.NetworkCredential(eMailAdresse, Kennwort)

                    mail.Subject = Betreff

                    SmtpServ.Send(mail)
                End Using
            End Using

            ' The success message is reached only after Send returns without an exception, and the
            ' form then closes.
            MsgBox(Sp.Regist(46), MsgBoxStyle.SystemModal Or MsgBoxStyle.Information)

            Me.Close()

        Catch ex As Exception

            ' Any failure, from building the message to sending it, clears the button's checked
            ' state and shows Sp.Regist(47) with the error text and number that the Catch puts
            ' into Err. The form stays open, so the user can try again.
            eMailsenden.Checked = False

            MsgBox(Sp.Regist(47) & vbCrLf & Err.Description & vbCrLf & "#" & Err.Number, MsgBoxStyle.SystemModal Or MsgBoxStyle.Critical)

        End Try


    End Sub

    Private Sub eMaiDrucken_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles eMaiDrucken.Click

        ' The preview shows the page as the WebBrowser renders it, so the printout matches what
        ' the form displays.
        WebBrowser.ShowPrintPreviewDialog()

    End Sub

    Private Sub eMailAnzeige_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked

        Select Case Art

            Case "ANG"

                BsFu.HilfeDateiStart("angebotsformular.html")

            Case "REG"

                BsFu.HilfeDateiStart("registrierungsformular.htm")

            Case "AKA"

                BsFu.HilfeDateiStart("anforderungformular.html")

        End Select


    End Sub
End Class
