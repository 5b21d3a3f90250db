' Stand-in for BricsCAD's automation types (host program, not available here): BricscadApp,
' the application, its documents and menu groups. It executes no LISP and draws nothing.

Namespace BricscadApp
    <System.Runtime.InteropServices.ProgId("BricscadApp.AcadApplication.18.0")>
    Public Class AcadApplication
        Public Event EndCommand(CommandName As String)
        Public Event EndLisp()
        Public Event LispCancelled()
        ''' <summary>The most recently started instance (for a stand-in of GetObject).</summary>
        Public Shared Property Running As AcadApplication
        ''' <summary>Every text sent by SendCommand or Prompt, and the text of each LISP file loaded.</summary>
        Public ReadOnly CommandLine As New List(Of String)
        Public Property Visible As Boolean
        Public ReadOnly Property Caption As String = "BricsCAD"
        Public ReadOnly Property Documents As New AcadDocuments(Me)
        Public ReadOnly Property MenuGroups As New AcadMenuGroups
        Public Property ActiveDocument As AcadDocument

        Public Sub New()
            Documents.Add()
            Running = Me
        End Sub
        Public ReadOnly Property Application As AcadApplication
            Get
                Return Me
            End Get
        End Property
        Public Sub Update()
        End Sub
        Public Sub ZoomPrevious()
        End Sub
        ' Like BricsCAD, the end of a command is reported later, on the program's message loop.
        Friend Sub BefehlBeendet(Befehl As String)
            Dim T As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler T.Tick, Sub()
                                   T.Dispose()
                                   RaiseEvent EndCommand(Befehl.Trim.Split(" "c)(0).ToUpper)
                                   If Befehl.TrimStart.StartsWith("(") Then RaiseEvent EndLisp()
                               End Sub
            T.Start()
        End Sub
    End Class

    Public Class AcadDocuments
        Inherits AcadNamedCollection(Of AcadDocument)
        Private ReadOnly App As AcadApplication
        Friend Sub New(App As AcadApplication)
            Me.App = App
        End Sub
        Public Function Add(Optional TemplateName As Object = Nothing) As AcadDocument
            Return Neu("Drawing" & (Count + 1) & ".dwg")
        End Function
        Public Function Open(Name As String, Optional [ReadOnly] As Object = Nothing, Optional Password As Object = Nothing) As AcadDocument
            If Not IO.File.Exists(Name) Then Throw New IO.FileNotFoundException(Name)
            Return Neu(Name)
        End Function
        Private Function Neu(Name As String) As AcadDocument
            Dim D As New AcadDocument(App) With {.Name = Name}
            Items.Add(D) : App.ActiveDocument = D
            Return D
        End Function
    End Class

    Public Class AcadDocument
        Public Property Name As String
        Public ReadOnly Property Application As AcadApplication
        Public Property ActiveSpace As AcActiveSpace = AcActiveSpace.acModelSpace
        Public Property MSpace As Boolean
        Public ReadOnly Property ModelSpace As New AcadModelSpace
        Public ReadOnly Property PaperSpace As New AcadPaperSpace
        Public ReadOnly Property Layers As New AcadLayers
        Public ReadOnly Property UserCoordinateSystems As New AcadUCSs
        Public ReadOnly Property Utility As AcadUtility
        Private ReadOnly Variablen As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
            {"ATTREQ", 1S}, {"INSUNITS", 4S}, {"CLAYER", "0"}, {"FILEDIA", 1S}, {"CMDECHO", 1S}, {"MODEMACRO", ""},
            {"UCSORG", New Double() {0, 0, 0}}, {"UCSXDIR", New Double() {1, 0, 0}}, {"UCSYDIR", New Double() {0, 1, 0}}}
        Private UCS As AcadUCS

        Friend Sub New(App As AcadApplication)
            Application = App
            Utility = New AcadUtility(App)
            Layers.Add("0")
        End Sub
        ''' <summary>Throws for a name that is not a system variable.</summary>
        Public Function GetVariable(Name As String) As Object
            Return Variablen(Name)
        End Function
        Public Sub SetVariable(Name As String, Value As Object)
            Variablen(Name) = Value
        End Sub
        ''' <summary>The layer named by CLAYER.</summary>
        Public Property ActiveLayer As AcadLayer
            Get
                Return Layers.Item(CStr(Variablen("CLAYER")))
            End Get
            Set(Value As AcadLayer)
                Variablen("CLAYER") = Value.Name
            End Set
        End Property
        ''' <summary>Setting it also sets UCSORG, UCSXDIR and UCSYDIR.</summary>
        Public Property ActiveUCS As AcadUCS
            Get
                Return UCS
            End Get
            Set(Value As AcadUCS)
                UCS = Value
                Variablen("UCSORG") = Value.Origin : Variablen("UCSXDIR") = Value.XVector : Variablen("UCSYDIR") = Value.YVector
            End Set
        End Property
        ''' <summary>Writes an empty file at that path.</summary>
        Public Sub Wblock(FileName As String, SelectionSet As Object)
            IO.File.WriteAllBytes(FileName, New Byte() {})
        End Sub
        Public Sub Regen(WhichViewports As AcRegenType)
        End Sub
        ''' <summary>
        ''' Records the text on the command line, and the text of a LISP file it loads with (load"path").
        ''' EndCommand (and EndLisp for a LISP expression) follow on the message loop; Escape alone
        ''' raises nothing.
        ''' </summary>
        Public Sub SendCommand(Command As String)
            Application.CommandLine.Add(Command)
            Dim Lisp = System.Text.RegularExpressions.Regex.Match(Command, "\(load\s*""([^""]+)""", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If Lisp.Success AndAlso IO.File.Exists(Lisp.Groups(1).Value) Then Application.CommandLine.Add(IO.File.ReadAllText(Lisp.Groups(1).Value, System.Text.Encoding.Default))
            If Command.Trim(ChrW(27), " "c) <> "" Then Application.BefehlBeendet(Command)
        End Sub
    End Class

    Public Class AcadUtility
        ''' <summary>The points the user picks, one per GetPoint; a test fills it. Empty means the user cancels.</summary>
        Public Shared PickedPoints As New Queue(Of Double())
        Private ReadOnly App As AcadApplication
        Friend Sub New(App As AcadApplication)
            Me.App = App
        End Sub
        Public Sub Prompt(Message As String)
            App.CommandLine.Add(Message)
        End Sub
        Public Function GetPoint(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Object
            ' BricsCAD answers a cancelled pick with this COM error.
            If PickedPoints.Count = 0 Then Throw New System.Runtime.InteropServices.COMException("User input cancelled", &H80020009)
            Return PickedPoints.Dequeue()
        End Function
        ''' <summary>The distance from Point (else from the next picked point) to the next picked point.</summary>
        Public Function GetDistance(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Double
            Dim A As Double() = If(Point, GetPoint()), B As Double() = GetPoint()
            Return Math.Sqrt((B(0) - A(0)) ^ 2 + (B(1) - A(1)) ^ 2 + (B(2) - A(2)) ^ 2)
        End Function
    End Class

    Public Class AcadMenuGroups
        Inherits AcadNamedCollection(Of AcadMenuGroup)
    End Class

    Public Class AcadMenuGroup
        Public Property Name As String
    End Class
End Namespace
