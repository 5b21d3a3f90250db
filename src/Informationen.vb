''' <summary>
''' Shows a borderless information panel whose size comes from the loaded HTML. When the page
''' finishes loading, the form reads width and height from an `&lt;INFO width height&gt;` tag and
''' places itself at the bottom right of the primary screen's working area. It then slides up in
''' 2-pixel steps, and it stores its final top edge in Tag. The beenden button reads Tag back,
''' slides the form down to the bottom of the working area and closes it.
''' </summary>
Public Class Informationen


    ' Form wird geladen
    Private Sub Informationen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.Top = 3000

    End Sub

    Private Sub Informationen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Close()
    End Sub

    ' Positionierung des Formulars
    ' der Text <INFO ...> wurde zuvor in der HTML-Datei eingegeben
    ' >BREITE HÖHE

    ' Die Angaben sind verankert, so dass mehrere Monitore unterstütz werden können

    Private Sub WebBrowser_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser.DocumentCompleted

        Dim InfoAnfang As Integer
        Dim ScreenY As Integer
        Dim ScreenX As Integer
        Dim ScreenN As Integer
        Dim Screen As Screen
        Dim AllScreens = Screen.AllScreens
        Dim Dokument As String
        Dim InfoEnde As Integer
        Dim Informationsfelder As Array

        For ScreenN = 0 To AllScreens.length - 1
            Screen = AllScreens(ScreenN)
            If Screen.Primary Then
                ScreenY = Screen.WorkingArea.Height
                ScreenX = Screen.WorkingArea.Width
            End If
        Next

        Dokument = WebBrowser.DocumentText.ToUpper

        ' InStr is 1-based but the result is used as a 0-based Substring index. For "<INFO 300
        ' 200>" InStr gives 1, Substring(1) finds ">" at 13, and Substring(6, 7) yields "300 200".
        InfoAnfang = InStr(Dokument, "<INFO")
        InfoEnde = InStr(Dokument.Substring(InfoAnfang), ">")

        Dokument = Dokument.Substring(InfoAnfang + 5, InfoEnde - 6)

        ' The text is split on single spaces. The first field becomes the width and the second the
        ' height, both converted implicitly from string.
        Informationsfelder = Dokument.Split(" ")

        Me.Width = Informationsfelder(0)
        Me.Height = Informationsfelder(1)



        Me.Top = ScreenY
        Me.Left = ScreenX - Me.Width
        Me.Tag = ScreenY - Me.Height
        Me.Visible = True

        ' Moves up 2 pixels per step, pausing between steps, from the working-area bottom to the
        ' Tag value.
        For ScreenN = Me.Top To Me.Tag Step -2
            Me.Top = ScreenN
            BsFu.Anhalten(0.01)
        Next
    End Sub
    ' Beenden Formular
    Private Sub beenden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles beenden.Click

        Dim Oben As Short
        Dim Unten As Short

        ' The sum of Tag and Height equals the working-area bottom, so the form slides back out to
        ' where the slide-in began.
        Unten = Me.Tag + Me.Height
        For Oben = Me.Top To Unten Step 2
            Me.Top = Oben
            BsFu.Anhalten(0.01)
        Next
        Me.Close()
    End Sub


End Class
