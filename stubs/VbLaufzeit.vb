' Stand-in for the Visual Basic run-time members GetObject, AppActivate and MsgBox, which fail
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

    ''' <summary>
    ''' Shows the message box as Visual Basic does. Under Mono the box disables the active window,
    ''' and a WebBrowser in it then refreshes without a browser engine and throws; WebBrowsers that
    ''' are disabled beforehand are left out of that.
    ''' </summary>
    Public Function MsgBox(ByVal Prompt As Object, Optional ByVal Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As Object = Nothing) As MsgBoxResult
        For Each Fenster As Form In Application.OpenForms
            For Each Browser In {"WebBrowser", "UpdateBeschreibung"}.SelectMany(Function(Name) Fenster.Controls.Find(Name, True))
                Try
                    Browser.Enabled = False
                Catch ex As NullReferenceException
                End Try
            Next
        Next
        Return Interaction.MsgBox(Prompt, Buttons, Title)
    End Function
End Module
