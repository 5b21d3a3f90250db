''' <summary>
''' Shows help pages in a WebBrowser inside a topmost window whose position, size and window state
''' are kept through Reg under the key Hilfe. Load reads the stored geometry before it sets aktuall,
''' so the Resize handler saves nothing until loading is done. Each navigation updates the back,
''' forward and home buttons, and SprachUpdate fills the title and tooltips from Sp.Hilfe.
''' </summary>
Public Class Hilfe
    Private Const Key As String = "Hilfe"
    Public aktuall As Boolean
    Private Sub Hilfe_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "WS", 0)
        Reg.Vorgabe(Key, "T", 5)
        Reg.Vorgabe(Key, "L", 5)
        Reg.Vorgabe(Key, "W", 1000)
        Reg.Vorgabe(Key, "H", 750)
        TopMost = True
        Me.mnuTS.Cursor = System.Windows.Forms.Cursors.Hand
        Top = Reg.Lesen(Key, "T")
        Left = Reg.Lesen(Key, "L")
        Width = Reg.Lesen(Key, "W")
        Height = Reg.Lesen(Key, "H")
        Me.WindowState = Reg.Lesen(Key, "WS")
        mnuTsAk()
        aktuall = True
        SprachUpdate()
    End Sub
    Private Sub Hilfe_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        FormMove(Me)
    End Sub

    Private Sub Hilfe_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If aktuall = True Then
            ' Only the normal-state size is stored, so maximizing or minimizing keeps the last
            ' restored width and height while WS records the state.
            If WindowState = FormWindowState.Normal Then
                Reg.Schreiben(Key, "W", Width)
                Reg.Schreiben(Key, "H", Height)
            End If
            Reg.Schreiben(Key, "WS", CInt(WindowState))
        End If
    End Sub
    Private Sub WebBrowser_Navigated(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles WebBrowser.Navigated
        mnuZurück.Enabled = Me.WebBrowser.CanGoBack
        mnuVor.Enabled = Me.WebBrowser.CanGoForward
        Dim url As String
        url = Me.WebBrowser.Document.Url.AbsolutePath
        ' InStrRev gives the 1-based position of the last slash, and used as a 0-based Substring
        ' start it yields the file name: for /help/beschreibung.htm it returns 6, and Substring(6)
        ' is beschreibung.htm.
        If url.Substring(InStrRev(url, "/")) = "beschreibung.htm" Then
            Me.mnuHome.Enabled = False
        Else
            Me.mnuHome.Enabled = True
        End If
    End Sub
    Public Sub SprachUpdate()
        Text = Sp.Hilfe(0) & " - " & BuS.Text
        mnuHome.ToolTipText = Sp.Hilfe(4)
        mnuZurück.ToolTipText = Sp.Hilfe(1)
        mnuVor.ToolTipText = Sp.Hilfe(2)
        mnuDrucken.ToolTipText = Sp.Hilfe(3)
    End Sub

    Private Sub mnuHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHome.Click
        HilfeDateiStart("beschreibung.htm")
    End Sub
    Private Sub mnuZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZurück.Click
        WebBrowser.GoBack()
    End Sub

    Private Sub mnuVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVor.Click
        WebBrowser.GoForward()
    End Sub

    Private Sub mnuDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDrucken.Click
        WebBrowser.ShowPrintPreviewDialog()
    End Sub

    Private Sub mnuTs_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuTS.MouseMove
        TopLevel = True
        Me.Focus()
        Me.Update()
    End Sub

    Private Sub mnuTsAk()
        Try
            ' aktuall is cleared around the size reassignment so Resize does not write it back,
            ' then restored; a width or height above 32767 overflows Short and lands in the Catch,
            ' which sets aktuall True.
            Dim vorher As Boolean = aktuall
            Dim breite As Short
            Dim hoehe As Short
            aktuall = False
            breite = Width
            hoehe = Height
            If WindowState = FormWindowState.Normal Then
                Width = breite
                Height = hoehe
            End If
            aktuall = vorher
        Catch ex As Exception
            aktuall = True
        End Try
    End Sub
End Class
