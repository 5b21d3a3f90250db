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

        Dim Spalte As Integer
        Dim ScreenY As Integer
        Dim ScreenX As Integer
        Dim ScreenN As Integer
        Dim Screen As Screen
        Dim AllScreens = Screen.AllScreens
        Dim Dokument As String
        Dim Zeile As Integer
        Dim Informationsfelder As Array

        For ScreenN = 0 To AllScreens.length - 1
            Screen = AllScreens(ScreenN)
            If Screen.Primary Then
                ScreenY = Screen.WorkingArea.Height
                ScreenX = Screen.WorkingArea.Width
            End If
        Next

        Dokument = WebBrowser.DocumentText.ToUpper

        Spalte = InStr(Dokument, "<INFO")
        Zeile = InStr(Dokument.Substring(Spalte), ">")

        Dokument = Dokument.Substring(Spalte + 5, Zeile - 6)

        Informationsfelder = Dokument.Split(" ")

        Me.Width = Informationsfelder(0)
        Me.Height = Informationsfelder(1)



        Me.Top = ScreenY
        Me.Left = ScreenX - Me.Width
        Me.Tag = ScreenY - Me.Height
        Me.Visible = True

        For ScreenN = Me.Top To Me.Tag Step -2
            Me.Top = ScreenN
            BsFu.Anhalten(0.01)
        Next
    End Sub
    ' Beenden Formular
    Private Sub beenden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles beenden.Click

        Dim Spalte As Short
        Dim Bottom As Short
        Dim AnzahlZ As Short

        Bottom = Me.Tag + Me.Height
        AnzahlZ = Me.Top
        For Spalte = AnzahlZ To Bottom Step 2
            Me.Top = Spalte
            BsFu.Anhalten(0.01)
        Next
        Me.Close()
    End Sub


End Class
