' Stand-in for the Visual Basic run-time members GetObject and AppActivate, which always fail
' under Mono. Declared in the program's namespace, they are found before Microsoft.VisualBasic.
Module VbLaufzeit
    ''' <summary>
    ''' Returns the running BricsCAD stand-in made by CreateObject; throws when none runs.
    ''' </summary>
    Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If BricscadApp.AcadApplication.Running Is Nothing Then Throw New Exception("Cannot create ActiveX component.")
        Return BricscadApp.AcadApplication.Running
    End Function

    ''' <summary>
    ''' Activates the program's open form with that title; throws for any other title.
    ''' </summary>
    Public Sub AppActivate(ByVal Title As String)
        For Each Fenster As Form In Application.OpenForms
            If Fenster.Text = Title Then Fenster.Activate() : Return
        Next
        Throw New ArgumentException("Process '" & Title & "' was not found.")
    End Sub
End Module
