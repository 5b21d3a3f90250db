''' <summary>
''' Reads and writes registry values under three key roots built from shared constants: one for the
''' application's own settings (Lesen, Schreiben, Vorgabe), one with the PM subkey that is only read
''' (PmLesen), and a root prefixed by AppKeyRegName (the Ask methods). Reads return Nothing when the
''' key or value is missing, so callers test for Nothing. Writes report success as a Boolean and
''' swallow exceptions. Each Vorgabe variant writes only when its matching read finds nothing, so it
''' seeds defaults without overwriting stored values.
''' </summary>
Class Reg

    Public Shared Function Lesen(ByVal keyName As String, ByVal valueName As String) As Object
        ' Passing Nothing as the default makes a missing key and a missing value look the same to
        ' the caller.
        Return My.Computer.Registry.GetValue(AppKeyLOCAL & AppSubKey & keyName, valueName, Nothing)
    End Function

    Public Shared Function Schreiben(ByVal keyName As String, ByVal valueName As String, ByVal value As Object) As Boolean
        Try
            My.Computer.Registry.SetValue(AppKeyLOCAL & AppSubKey & keyName, valueName, value)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The read comes first so an existing value is kept; a False result means the write failed,
    ''' not that a value was already present.
    ''' </summary>
    Public Shared Function Vorgabe(ByVal keyName As String, ByVal valueName As String, ByVal value As Object) As Boolean
        Try
            If Lesen(keyName, valueName) Is Nothing Then
                My.Computer.Registry.SetValue(AppKeyLOCAL & AppSubKey & keyName, valueName, value)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes relative to CurrentUser with AppSubKey alone, while the other methods build full
    ''' paths from AppKeyLOCAL.
    ''' </summary>
    Public Shared Function alleLöschen() As Object
        ' Removes every value and subkey of this version; the PowerMenu and ELDABEX keys stay.
        ' Throws when the key does not exist.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree(AppSubKey)
        ' Always returns Nothing; the Object return carries no result.
        Return Nothing
    End Function

    Public Shared Function PmLesen(ByVal keyName As String, ByVal valueName As String) As Object
        Return My.Computer.Registry.GetValue(AppKeyLOCAL & AppSubKeyPM & keyName, valueName, Nothing)
    End Function

    Public Shared Function AskLesen(ByVal keyName As String, ByVal valueName As String) As Object
        Return My.Computer.Registry.GetValue(AppKeyRegName & keyName, valueName, Nothing)
    End Function

    Public Shared Function AskSchreiben(ByVal keyName As String, ByVal valueName As String, ByVal value As Object) As Boolean
        Try
            My.Computer.Registry.SetValue(AppKeyRegName & keyName, valueName, value)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same seeding rule as Vorgabe, applied under the AppKeyRegName root.
    ''' </summary>
    Public Shared Function AskVorgabe(ByVal keyName As String, ByVal valueName As String, ByVal value As Object) As Boolean
        Try
            If AskLesen(keyName, valueName) Is Nothing Then
                My.Computer.Registry.SetValue(AppKeyRegName & keyName, valueName, value)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
