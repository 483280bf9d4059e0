Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization.Formatters.Binary

Namespace Global.ShipBridge

    ''' <summary>How a grid column shows its values.</summary>
    Public Enum ColumnType
        Text
        Number
        Flag
        DateTime
        Currency
    End Enum

    ''' <summary>The kinds of record the web site has a page for.</summary>
    Public Enum UrlType
        PurchaseOrder
        RMA
    End Enum

    ''' <summary>A cached object that counts as expired some minutes after it was last set.</summary>
    Public Class Expirable(Of T)
        Public Shared Lifetime As TimeSpan = TimeSpan.FromMinutes(10)
        Private _object As T
        Private _setAt As DateTime = DateTime.MinValue

        Public Property [Object] As T
            Get
                Return _object
            End Get
            Set(value As T)
                _object = value
                _setAt = DateTime.Now
            End Set
        End Property

        Public ReadOnly Property HasExpired As Boolean
            Get
                Return DateTime.Now - _setAt > Lifetime
            End Get
        End Property
    End Class

    Public Class CacheHelper
        Private Shared ReadOnly cache As New Dictionary(Of String, Object)

        ''' <summary>The entry of that key, created empty (wasAdded True) when there is none.</summary>
        Public Shared Function GetOrCreateNewExpirable(Of T)(key As String, ByRef wasAdded As Boolean) As Expirable(Of T)
            SyncLock cache
                Dim found As Object = Nothing
                wasAdded = Not cache.TryGetValue(key, found)
                If wasAdded Then
                    found = New Expirable(Of T)()
                    cache(key) = found
                End If
                Return CType(found, Expirable(Of T))
            End SyncLock
        End Function

        ''' <summary>Forgets every entry, so the next use of each asks the service again.</summary>
        Public Shared Sub Clear()
            SyncLock cache
                cache.Clear()
            End SyncLock
        End Sub
    End Class

    ''' <summary>The product's log file, in its folder under the local application data.</summary>
    Public Class Log
        Public Shared ProductVersion As String = If(Reflection.Assembly.GetEntryAssembly(), GetType(Log).Assembly).GetName().Version.ToString()

        Public Shared ReadOnly Property LogFolder As String
            Get
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), RegistryManager.ProductName)
            End Get
        End Property

        Public Shared ReadOnly Property LogFilePath As String
            Get
                Return Path.Combine(LogFolder, "main.log")
            End Get
        End Property

        ''' <summary>Appends a dated line; with args the text is a format string.</summary>
        Public Shared Sub ToMain(fmt As String, ParamArray args() As Object)
            Try
                Dim line = If(args Is Nothing OrElse args.Length = 0, fmt, String.Format(fmt, args))
                Directory.CreateDirectory(LogFolder)
                SyncLock GetType(Log)
                    File.AppendAllText(LogFilePath, $"{DateTime.Now:yyyy-MM-dd HH:mm:ss} {line}{Environment.NewLine}")
                End SyncLock
            Catch
            End Try
        End Sub

        ''' <summary>The MAC addresses of this machine's network cards, also written to the log.</summary>
        Public Shared Function GetMacAddresses() As List(Of String)
            Dim result As New List(Of String)
            Try
                For Each nic In NetworkInterface.GetAllNetworkInterfaces()
                    Dim mac = nic.GetPhysicalAddress().ToString()
                    If mac.Length > 0 Then result.Add(mac)
                Next
            Catch ex As Exception
                ToMain("GetMacAddresses: {0}", ex.Message)
            End Try
            ToMain("MAC addresses: {0}", String.Join(", ", result))
            Return result
        End Function
    End Class

    Public Class ShipperHelper
        ''' <summary>A deep copy of a serializable object.</summary>
        Public Shared Function Clone(Of T)(o As T) As T
            If o Is Nothing Then Return o
            Using ms As New MemoryStream()
                Dim f As New BinaryFormatter()
                f.Serialize(ms, o)
                ms.Position = 0
                Return CType(f.Deserialize(ms), T)
            End Using
        End Function
    End Class

    Public Module ArrayExtensions
        ''' <summary>Grows the array by one item (Nothing counts as empty).</summary>
        <Extension()>
        Public Sub Add(Of T)(ByRef array As T(), item As T)
            If array Is Nothing Then array = New T() {}
            ReDim Preserve array(array.Length)
            array(array.Length - 1) = item
        End Sub
    End Module

    ''' <summary>Export and import of the product's settings.</summary>
    Public Class frmImportExportOptions
        Inherits Form

        ''' <summary>The settings by name; without includeCredentials the login values are left out.</summary>
        Public Shared Function GetSettingsList(includeCredentials As Boolean) As Dictionary(Of String, String)
            Dim all = RegistryManager.GetAll()
            If Not includeCredentials Then
                all.Remove("Password")
                all.Remove("SavedLoginCredentials")
            End If
            Return all
        End Function
    End Class

End Namespace

Namespace Global.ShipBridge.WebServices
    Public Class WebHelper
        ''' <summary>The team name is the first label of the service's host, e.g. "acme" of acme.example.com; none for an address.</summary>
        Public Shared Function GetTeamNameFromWebServiceURL(url As String) As String
            Dim uri As Uri = Nothing
            If String.IsNullOrEmpty(url) OrElse Not Uri.TryCreate(url, UriKind.Absolute, uri) Then Return String.Empty
            If uri.HostNameType <> UriHostNameType.Dns Then Return String.Empty
            Return uri.Host.Split("."c)(0)
        End Function
    End Class
End Namespace
