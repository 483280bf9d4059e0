Imports System.Text

Namespace Global.ShipBridge

    Public Class SortColumnInfo
        Public Property Name As String
        Public Property Asc As Boolean
    End Class

    ''' <summary>
    ''' The connection and shared settings of the product (login, service address, location and
    ''' station, saved sorts), kept in the registry through RegistryManager.
    ''' </summary>
    Public Class AppSettings

        Private Shared _webServiceURLCached As String

        Public Shared Property TeamName As String
            Get
                Return RegistryManager.GetValue("TeamName")
            End Get
            Set(value As String)
                RegistryManager.SetValue("TeamName", value)
            End Set
        End Property

        ''' <summary>The address of the orders web service; empty means the program's setting.</summary>
        Public Shared Property WebServiceURL As String
            Get
                Return RegistryManager.GetValue("WebServiceURL")
            End Get
            Set(value As String)
                RegistryManager.SetValue("WebServiceURL", value)
                _webServiceURLCached = value
            End Set
        End Property

        ''' <summary>WebServiceURL as first read, for keys that are built often.</summary>
        Public Shared ReadOnly Property WebServiceURLCached As String
            Get
                If _webServiceURLCached Is Nothing Then _webServiceURLCached = WebServiceURL
                Return _webServiceURLCached
            End Get
        End Property

        Public Shared Property Username As String
            Get
                Return RegistryManager.GetValue("Username")
            End Get
            Set(value As String)
                RegistryManager.SetValue("Username", value)
            End Set
        End Property

        ''' <summary>Stored scrambled, read back plain.</summary>
        Public Shared Property Password As String
            Get
                Return Unscramble(RegistryManager.GetValue("Password"))
            End Get
            Set(value As String)
                RegistryManager.SetValue("Password", Scramble(value))
            End Set
        End Property

        Public Shared Property LocationID As Integer
            Get
                Return CInt(Val(RegistryManager.GetValue("LocationID", "0")))
            End Get
            Set(value As Integer)
                RegistryManager.SetValue("LocationID", value.ToString())
            End Set
        End Property

        Public Shared Property StationID As Integer
            Get
                Return CInt(Val(RegistryManager.GetValue("StationID", "0")))
            End Get
            Set(value As Integer)
                RegistryManager.SetValue("StationID", value.ToString())
            End Set
        End Property

        Public Shared ReadOnly Property OrderItemDescriptionOverride As String
            Get
                Return RegistryManager.GetValue("OrderItemDescriptionOverride")
            End Get
        End Property

        ''' <summary>False sends the web requests straight to the services, past the system's proxy.</summary>
        Public Shared Property UseProxy As Boolean
            Get
                Return RegistryManager.GetBoolean("UseProxy", True)
            End Get
            Set(value As Boolean)
                RegistryManager.SetBoolean("UseProxy", value)
            End Set
        End Property

        ''' <summary>Set where the product runs as a scan station only; the grids' controls are then hidden.</summary>
        Public Shared ReadOnly Property ShouldUseScanShipOnlyForAnyReason As Boolean
            Get
                Return RegistryManager.GetBoolean("ScanShipOnly", False)
            End Get
        End Property

        ''' <summary>Options › "Require login at startup": without it a saved login starts the program at once.</summary>
        Public Shared Property RequireLogin As Boolean
            Get
                Return RegistryManager.GetBoolean("RequireLogin", True)
            End Get
            Set(value As Boolean)
                RegistryManager.SetBoolean("RequireLogin", value)
            End Set
        End Property

        ''' <summary>Options › "Download orders on demand": the main window lists nothing until Refresh List.</summary>
        Public Shared Property DownloadOnDemand As Boolean
            Get
                Return RegistryManager.GetBoolean("DownloadOnDemand", False)
            End Get
            Set(value As Boolean)
                RegistryManager.SetBoolean("DownloadOnDemand", value)
            End Set
        End Property

        ''' <summary>Options › log off after this many idle minutes; 0 is off.</summary>
        Public Shared Property AutoLogOffMinutes As Integer
            Get
                Return CInt(Val(RegistryManager.GetValue("AutoLogOffMinutes", "0")))
            End Get
            Set(value As Integer)
                RegistryManager.SetValue("AutoLogOffMinutes", value.ToString())
            End Set
        End Property

        ''' <summary>An on/off option of the Options window that no other code reads, by its registry key: "AutoLogin", "UseDeltaLinks", "LinkGrid", "Impersonate", "SaveUnrecognizedUPC".</summary>
        Public Shared Property OptionFlag(key As String) As Boolean
            Get
                Return RegistryManager.GetBoolean(key, False)
            End Get
            Set(value As Boolean)
                RegistryManager.SetBoolean(key, value)
            End Set
        End Property

        Public Shared Property SortColumns As IEnumerable(Of SortColumnInfo)
            Get
                Return GetSorts("SortColumns")
            End Get
            Set(value As IEnumerable(Of SortColumnInfo))
                SetSorts("SortColumns", value)
            End Set
        End Property

        Public Shared Property SortColumnsShipped As IEnumerable(Of SortColumnInfo)
            Get
                Return GetSorts("SortColumnsShipped")
            End Get
            Set(value As IEnumerable(Of SortColumnInfo))
                SetSorts("SortColumnsShipped", value)
            End Set
        End Property

        Public Shared Property SortColumnsReceived As IEnumerable(Of SortColumnInfo)
            Get
                Return GetSorts("SortColumnsReceived")
            End Get
            Set(value As IEnumerable(Of SortColumnInfo))
                SetSorts("SortColumnsReceived", value)
            End Set
        End Property

        ''' <summary>Sorts are stored as "Name,1|Name,0" (1 = ascending).</summary>
        Private Shared Function GetSorts(key As String) As List(Of SortColumnInfo)
            Dim result As New List(Of SortColumnInfo)
            For Each part In RegistryManager.GetValue(key).Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim fields = part.Split(","c)
                result.Add(New SortColumnInfo With {.Name = fields(0), .Asc = fields.Length < 2 OrElse fields(1) <> "0"})
            Next
            Return result
        End Function

        Private Shared Sub SetSorts(key As String, value As IEnumerable(Of SortColumnInfo))
            RegistryManager.SetValue(key, String.Join("|", value.Select(Function(s) s.Name & "," & If(s.Asc, "1", "0"))))
        End Sub

        Private Shared ReadOnly ScrambleKey As Byte() = Encoding.UTF8.GetBytes("ShipBridge")

        ''' <summary>Keeps a stored password from being read at a glance (not encryption).</summary>
        Public Shared Function Scramble(s As String) As String
            If String.IsNullOrEmpty(s) Then Return String.Empty
            Dim bytes = Encoding.UTF8.GetBytes(s)
            For i = 0 To bytes.Length - 1
                bytes(i) = bytes(i) Xor ScrambleKey(i Mod ScrambleKey.Length)
            Next
            Return Convert.ToBase64String(bytes)
        End Function

        Public Shared Function Unscramble(s As String) As String
            If String.IsNullOrEmpty(s) Then Return String.Empty
            Try
                Dim bytes = Convert.FromBase64String(s)
                For i = 0 To bytes.Length - 1
                    bytes(i) = bytes(i) Xor ScrambleKey(i Mod ScrambleKey.Length)
                Next
                Return Encoding.UTF8.GetString(bytes)
            Catch ex As FormatException
                Return String.Empty
            End Try
        End Function
    End Class

    ''' <summary>A saved column width of a grid.</summary>
    Public Class GridSetting
        Public Property ColumnKey As String
        Public Property Width As Integer

        ''' <summary>The widths of the RMA grid.</summary>
        Public Shared Function LoadSettingsShipped() As List(Of GridSetting)
            Return Load("GridRMA")
        End Function

        ''' <summary>The widths of the purchase order grids.</summary>
        Public Shared Function LoadSettingsUnshipped() As List(Of GridSetting)
            Return Load("GridPO")
        End Function

        ''' <summary>The hidden columns of a grid ("GridPO", "GridRMA"), stored as "Key|Key" under POHiddenColumns, RMAHiddenColumns.</summary>
        Public Shared Function LoadHiddenByKey(key As String) As List(Of String)
            Return RegistryManager.GetValue(HiddenName(key)).Split({"|"c}, StringSplitOptions.RemoveEmptyEntries).ToList()
        End Function

        Public Shared Sub SaveHiddenByKey(key As String, hidden As IEnumerable(Of String))
            RegistryManager.SetValue(HiddenName(key), String.Join("|", hidden))
        End Sub

        Private Shared Function HiddenName(key As String) As String
            Return key.Substring("Grid".Length) & "HiddenColumns"
        End Function

        ''' <summary>Each width is stored under "ColWidth_{grid}_{column}".</summary>
        Private Shared Function Load(grid As String) As List(Of GridSetting)
            Dim prefix = "ColWidth_" & grid & "_"
            Dim result As New List(Of GridSetting)
            For Each pair In RegistryManager.GetAll().Where(Function(p) p.Key.StartsWith(prefix))
                Dim width As Integer
                If Integer.TryParse(pair.Value, width) Then
                    result.Add(New GridSetting With {.ColumnKey = pair.Key.Substring(prefix.Length), .Width = width})
                End If
            Next
            Return result
        End Function
    End Class

End Namespace
