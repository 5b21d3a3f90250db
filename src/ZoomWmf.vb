' Keeps a topmost zoom window that takes its position and size from Reg under Key, resizes it
' around its centre with the mouse wheel and snaps its edges to screen borders when it is moved.
' Load applies the stored geometry before it sets aktuall, and FormClosing writes the current
' geometry back. Move checks aktuall before it snaps the window.
Imports System.Windows.Forms.Screen

Friend Class ZoomWmf
    ''' <summary>
    ''' Stays False until Load has applied the stored geometry, so the Move events raised by those
    ''' assignments skip snapping. Move also holds it False while it sets Left and Top itself, so
    ''' the Move events those assignments raise return at once.
    ''' </summary>
    Public aktuall As Boolean

    Public Const Key As String = "ZoomWMF"

    Private Sub ZoomWmf_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Reg.Vorgabe gets 5, 5, 500 and 400 for the keys L, T, W and H under Key. These are the
        ' keys Reg.Lesen reads below and FormClosing writes with Reg.Schreiben.
        Reg.Vorgabe(Key, "L", 5)
        Reg.Vorgabe(Key, "T", 5)
        Reg.Vorgabe(Key, "W", 500)
        Reg.Vorgabe(Key, "H", 400)

        SprachUpdate()

        Me.Left = CInt(Reg.Lesen(Key, "L"))
        Me.Top = CInt(Reg.Lesen(Key, "T"))
        Me.Width = CInt(Reg.Lesen(Key, "W"))
        Me.Height = CInt(Reg.Lesen(Key, "H"))

        Me.TopMost = True
        aktuall = True

    End Sub


    Private Sub ZoomWmf_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        BsFu.HilfeDateiStart("zoomfenster.htm")
    End Sub

    Private Sub ZoomWmf_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel

        Dim h, t, l, w As Short
        Dim MinWH As Int16 = 100
        ' Each wheel event with a positive Delta grows width and height by 80 and moves top and
        ' left by 40, so the window grows about its centre. For example, Top 100, Left 200, 500 x
        ' 400 becomes Top 60, Left 160, 580 x 480, and a negative Delta reverses this.
        Dim Schritt As Short = 80

        If e.Delta < 0 Then Schritt = -Schritt

        t = CShort(Me.Top - Schritt / 2)
        l = CShort(Me.Left - Schritt / 2)
        w = CShort(Me.Width + Schritt)
        h = CShort(Me.Height + Schritt)

        ' Select Case True takes the first true case. The four empty cases drop the whole step if
        ' the window would be narrower or lower than 100, or if its top or left edge would go
        ' below 0.
        Select Case True
            Case h < MinWH
            Case w < MinWH
            Case t < 0
            Case l < 0
            Case Else
                Me.Top = t
                Me.Left = l
                Me.Height = h
                Me.Width = w
        End Select

    End Sub

    Private Sub ZoomWmf_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Reg.Schreiben(Key, "L", Me.Left)
        Reg.Schreiben(Key, "T", Me.Top)
        Reg.Schreiben(Key, "W", Me.Width)
        Reg.Schreiben(Key, "H", Me.Height)

    End Sub

    Private Sub ZoomWmf_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

        If Not aktuall = True Then Exit Sub
        Dim outMax, screen0Width, screen0Height, CorrBorderWidth As Int32
        Dim Screen0 As System.Windows.Forms.Screen = Nothing, Screen1 As System.Windows.Forms.Screen = Nothing


        Select Case Me.FormBorderStyle
            Case FormBorderStyle.FixedSingle
                CorrBorderWidth = 6 '* Bildpunkt <=>twips
            Case Else
                CorrBorderWidth = 0
        End Select


        aktuall = False

        Screen0 = AllScreens(0)
        Try
            ' AllScreens(1) throws when only one screen exists. Screen1 is then Nothing, outMax
            ' stays 0 and only the first screen's edges are used.
            Screen1 = AllScreens(1)
        Catch ex As Exception
            Screen1 = Nothing
        End Try


        ' An edge within 10 pixels of a border snaps to that border, offset by CorrBorderWidth.
        ' For example, with a working area 1920 wide and a window 500 wide at Left 1415, myRight
        ' 1915 lies between 1910 and 1930, so Left becomes 1420 when CorrBorderWidth is 0.
        Const delta As Int32 = 10
        Dim myWidth As Int32
        Dim myHeight As Int32
        Dim myLeft As Int32
        Dim myRight As Int32
        Dim myTop As Int32
        Dim myLower As Int32

        myWidth = Me.Width
        myHeight = Me.Height
        myLeft = Me.Left
        myRight = myLeft + myWidth

        myTop = Me.Top
        myLower = myTop + myHeight

        screen0Width = Screen0.WorkingArea.Width
        screen0Height = Screen0.WorkingArea.Height

        '*** Rechte Ecke ***************************
        If myLeft > screen0Width - delta Then
            ' A left edge beyond the first working width minus 10 is checked against a second
            ' screen taken to start where the first one ends. Its left edge snaps to that seam,
            ' its right edge snaps to the seam plus outMax, and the bottom check uses the second
            ' screen's height.
            If Not Screen1 Is Nothing Then
                outMax = Screen1.WorkingArea.Width
                screen0Height = Screen1.WorkingArea.Height
            End If
            If myLeft < screen0Width + delta And myLeft > screen0Width - delta Then
                Me.Left = screen0Width + CorrBorderWidth
            End If
            If myRight > screen0Width + outMax - delta And myRight < screen0Width + outMax + delta Then
                Me.Left = screen0Width + outMax - myWidth - CorrBorderWidth
            End If
        Else
            If myLeft < delta And myLeft > 0 - delta Then Me.Left = CorrBorderWidth
            If myRight > screen0Width - delta And myRight < screen0Width + delta Then
                Me.Left = screen0Width - myWidth - CorrBorderWidth
            End If
        End If
        If myTop < delta And myTop > 0 - delta Then Me.Top = CorrBorderWidth
        If myLower > screen0Height - delta And myLower < screen0Height + delta Then
            Me.Top = screen0Height - myHeight - CorrBorderWidth
        End If

        aktuall = True

    End Sub

    Private Sub Bild_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bild.MouseHover
        ' Activating and focusing the form on hover lets wheel input, which goes to the focused
        ' window, reach ZoomWmf_MouseWheel without a click first.
        Me.Activate()
        Me.Focus()
    End Sub

    Public Sub SprachUpdate()

        Me.Text = Sp.Zoom(0) & "  -  " & BuS.Text

        ToolTipZoom.SetToolTip(Bild, Sp.Zoom(1))


    End Sub


End Class
