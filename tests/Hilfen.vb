<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared set-up of the tests: each test starts from an empty registry key, no block folder and
''' no open window; the program's message boxes are answered and their texts kept.
''' </summary>
Module Hilfen
    ''' <summary>The texts of the message boxes the program showed since Neu.</summary>
    Public Meldungen As New List(Of String)
    Private ReadOnly Antworten As New Queue(Of DialogResult)
    Private WithEvents Wächter As Timer

    ''' <summary>The program's default form instances (My.Forms), which its own code uses.</summary>
    Public ReadOnly Property Fenster As BusManger18.My.MyProject.MyForms
        Get
            Return BusManger18.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Fresh state as after installation, with the program's paths and texts set up.</summary>
    Public Sub Neu()
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        ' Default instances made but never shown (a language change makes them) go as well.
        For Each Feld In Fenster.GetType().GetFields().Where(Function(f) GetType(Form).IsAssignableFrom(f.FieldType))
            CType(Feld.GetValue(Fenster), Form)?.Dispose()
            Feld.SetValue(Fenster, Nothing)
        Next
        Try
            Reg.alleLöschen()
        Catch
        End Try
        For Each Ordner In {Environment.GetEnvironmentVariable("HOME") & "/B&S Manager 18 - 32Bit", "/tmp/B&S Manager 18 - 32Bit"}
            If Directory.Exists(Ordner) Then Directory.Delete(Ordner, True)
        Next
        Definitionen.VersionsNr = 0
        Definitionen.SpracheNr = 0
        Meldungen.Clear()
        Antworten.Clear()
        If Wächter Is Nothing Then Wächter = New Timer With {.Interval = 100}
        Wächter.Start()
        BsFu.Init()
        Sp.AktuelleSpracheEinlesen()
    End Sub

    ''' <summary>The answers for the next message boxes; without one a box is closed with OK.</summary>
    Public Sub Antworte(ParamArray Ergebnisse As DialogResult())
        For Each E In Ergebnisse
            Antworten.Enqueue(E)
        Next
    End Sub

    Private Sub Wächter_Tick(sender As Object, e As EventArgs) Handles Wächter.Tick
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            If F.GetType().Name = "MessageBoxForm" AndAlso F.Visible Then
                Meldungen.Add(CStr(F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)))
                F.DialogResult = If(Antworten.Count > 0, Antworten.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub

    ''' <summary>Lets the program's message loop run until the condition holds, at most the given seconds.</summary>
    Public Function Warten(Bedingung As Func(Of Boolean), Optional Sekunden As Double = 20) As Boolean
        Dim Ende = Date.Now.AddSeconds(Sekunden)
        Do Until Bedingung() OrElse Date.Now > Ende
            BsFu.Anhalten(0.05)
        Loop
        Return Bedingung()
    End Function

    ''' <summary>Starts the program as its users do, from the splash _start, and waits for the main window.</summary>
    Public Function Starten() As BusManger18.BuS
        Fenster._start.Show()
        Assert.True(Warten(Function() Fenster.BuS.Visible AndAlso Fenster.BuS.aktuall, 60), "Das Hauptfenster öffnet sich nicht: " & String.Join("/", Meldungen) & " " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name & f.Visible)))
        Return Fenster.BuS
    End Function

    ''' <summary>The user's block folder that BsFu.Init names.</summary>
    Public Function BlockPfad() As String
        Return CStr(Reg.Lesen("Pfad", "Block"))
    End Function
End Module
