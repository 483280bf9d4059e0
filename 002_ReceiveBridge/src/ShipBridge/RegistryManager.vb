Imports Microsoft.Win32

Namespace Global.ShipBridge

    Public Enum SettingsSource
        Registry
    End Enum

    ''' <summary>
    ''' The product's settings, kept as strings under HKEY_CURRENT_USER\Software\&lt;ProductName&gt;. Every
    ''' read and write goes to the registry, so a value written is seen by the very next read.
    ''' </summary>
    Public Class RegistryManager

        Public Shared Property ProductName As String = "ShipBridge"
        Public Shared Property Source As SettingsSource = SettingsSource.Registry

        Public Shared ReadOnly Property KeyPath As String
            Get
                Return "Software\" & ProductName
            End Get
        End Property

        ''' <summary>Makes sure the product's key exists before the settings are read.</summary>
        Public Shared Sub LoadSettings()
            Registry.CurrentUser.CreateSubKey(KeyPath)?.Dispose()
        End Sub

        ''' <summary>The stored text, or def when the value is absent.</summary>
        Public Shared Function GetValue(key As String, Optional def As String = "") As String
            Using k = Registry.CurrentUser.OpenSubKey(KeyPath)
                Dim v = k?.GetValue(key)
                Return If(v Is Nothing, def, v.ToString())
            End Using
        End Function

        Public Shared Sub SetValue(key As String, value As String)
            Using k = Registry.CurrentUser.CreateSubKey(KeyPath)
                k.SetValue(key, If(value, String.Empty))
            End Using
        End Sub

        ''' <summary>"1"/"True" read as True and "0"/"False" as False; anything else gives def.</summary>
        Public Shared Function GetBoolean(key As String, def As Boolean) As Boolean
            Select Case GetValue(key).Trim().ToLowerInvariant()
                Case "1", "true"
                    Return True
                Case "0", "false"
                    Return False
            End Select
            Return def
        End Function

        Public Shared Sub SetBoolean(key As String, value As Boolean)
            SetValue(key, If(value, "1", "0"))
        End Sub

        ''' <summary>Every value of the product's key, by name.</summary>
        Public Shared Function GetAll() As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)
            Using k = Registry.CurrentUser.OpenSubKey(KeyPath)
                If k IsNot Nothing Then
                    For Each name In k.GetValueNames()
                        result(name) = k.GetValue(name)?.ToString()
                    Next
                End If
            End Using
            Return result
        End Function
    End Class

End Namespace
