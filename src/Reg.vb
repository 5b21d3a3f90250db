''' <summary>
''' All settings live under HKEY_CURRENT_USER, so each Windows user keeps his own.
''' </summary>
Class Reg

    ''' <summary>
    ''' Returns Nothing when the key or value does not exist; errors are not caught here.
    ''' </summary>
    Public Shared Function Lesen(ByVal keyName As String, ByVal valueName As String) As Object
        Dim Reg As Object = Nothing
        Reg = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\ASK_BuS-Manager\18\" & keyName, valueName, Nothing)
        Return Reg
    End Function

    ''' <summary>
    ''' SetValue creates missing keys; any failure is reported as False, not thrown.
    ''' </summary>
    Public Shared Function Schreiben(ByVal keyName As String, ByVal valueName As String, ByVal value As Object) As Boolean
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ASK_BuS-Manager\18\" & keyName, valueName, value)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes only when no value exists yet, so a user's setting is never overwritten; True also
    ''' when nothing was written.
    ''' </summary>
    Public Shared Function Vorgabe(ByVal keyName As String, ByVal valueName As String, ByVal value As Object) As Boolean
        Try
            Dim Rückgabe As Object = Lesen(keyName, valueName)
            If Rückgabe Is Nothing Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ASK_BuS-Manager\18\" & keyName, valueName, value)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Function alleLöschen() As Object
        Dim Reg As Object = Nothing
        ' Removes every value and subkey of this version; the PowerMenu and ELDABEX keys stay.
        ' Throws when the key does not exist.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\ASK_BuS-Manager\18\")
        Return Reg
    End Function

    Public Shared Function PmLesen(ByVal keyName As String, ByVal valueName As String) As Object
        Dim Reg As Object = Nothing
        Reg = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\ASK_PowerMenu\18\" & keyName, valueName, Nothing)
        Return Reg
    End Function

    Public Shared Function AskLesen(ByVal keyName As String, ByVal valueName As String) As Object
        Dim Reg As Object = Nothing
        Reg = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\ASK_ELDABEX\" & keyName, valueName, Nothing)
        Return Reg
    End Function

    Public Shared Function AskSchreiben(ByVal keyName As String, ByVal valueName As String, ByVal value As Object) As Boolean
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ASK_ELDABEX\" & keyName, valueName, value)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Function AskVorgabe(ByVal keyName As String, ByVal valueName As String, ByVal value As Object) As Boolean
        Try
            Dim Rückgabe As Object = AskLesen(keyName, valueName)
            If Rückgabe Is Nothing Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\ASK_ELDABEX\" & keyName, valueName, value)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
