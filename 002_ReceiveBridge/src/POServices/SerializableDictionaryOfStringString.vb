' Stores string pairs as two parallel arrays, Keys and Values, where the entry at index i of Keys
' belongs to the entry at index i of Values, so the pairs can be XML-serialized as plain arrays.
' Each lookup scans these arrays linearly through IndexOfKey or IndexOfValue, and Add,
' AddOrReplace and GetByKey build on those indexes. The To... methods project the arrays into a
' Dictionary or an ILookup. GetFirstKeyByValue and ToKVPList work through those projections rather
' than reading the arrays directly.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Xml.Serialization
Imports ShipBridge

Namespace POServices
''' <summary>
''' Serializable dictionary compatible to .Net 4.0
''' <para>
''' Support ToKVPList, ToReverseLookup methods
''' </para>
''' </summary>
<Serializable()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0")>
<System.Diagnostics.DebuggerStepThrough()>
<System.ComponentModel.DesignerCategoryAttribute("code")>
<XmlType(Namespace:="http://api.evnolia.com/")>
Public Class SerializableDictionaryOfStringString

    ''' <summary>
    ''' Kept index-aligned with valuesField; the Keys and Values properties expose both arrays as
    ''' they are, so the serializer can read and write them.
    ''' </summary>
    Private keysField() As String

    Private valuesField() As String

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Copies keys and values in the collection's enumeration order so their indexes line up. A
    ''' Nothing collection leaves both arrays Nothing, which the lookup methods treat as empty.
    ''' </summary>
    Public Sub New(ByVal kvpCollection As ICollection(Of KeyValuePair(Of String, String)))
        If kvpCollection Is Nothing Then
            Return
        End If
        Keys = kvpCollection.Select(Function(kvp) kvp.Key).ToArray()
        Values = kvpCollection.Select(Function(kvp) kvp.Value).ToArray()
    End Sub

    ''' <summary>
    ''' The duplicate check is exact-case, so "a" and "A" can both be added. Ensure runs first so
    ''' ArrayExtensions.Add receives non-null arrays.
    ''' </summary>
    Public Sub Add(ByVal key As String, ByVal value As String)
        If Me.ContainsKey(key) Then
            Throw New ArgumentException(String.Format("Key {0} already exists in the dictionary!", key))
        End If
        Ensure()
        ArrayExtensions.Add(Keys, key)
        ArrayExtensions.Add(Values, value)
    End Sub

    ''' <summary>
    ''' Replaces only the value at the first exact-case match. A new key goes through Add, so it is
    ''' appended at the end.
    ''' </summary>
    Public Sub AddOrReplace(ByVal key As String, ByVal value As String)
        Dim index = IndexOfKey(key)
        If (index = -1) Then
            Add(key, value)
        Else
            Values(index) = value
        End If
    End Sub

    ''' <summary>
    ''' With ignoreCase, String.Compare uses the current culture and returns the first match in
    ''' array order.
    ''' </summary>
    Public Function IndexOfKey(ByVal key As String, Optional ByVal ignoreCase As Boolean = False) As Integer
        If (Keys Is Nothing) Then
            Return -1
        End If
        If (ignoreCase) Then
            Return Array.FindIndex(Keys, Function(k) String.Compare(key, k, True) = 0)
        Else
            Return Array.IndexOf(Keys, key)
        End If
    End Function

    Public Function ContainsKey(ByVal key As String, Optional ByVal ignoreCase As Boolean = False) As Boolean
        Return IndexOfKey(key, ignoreCase) > -1
    End Function

    Public Function IndexOfValue(ByVal value As String, Optional ByVal ignoreCase As Boolean = False) As Integer
        If (Values Is Nothing) Then
            Return -1
        End If
        If (ignoreCase) Then
            Return Array.FindIndex(Values, Function(v) String.Compare(v, value, True) = 0)
        Else
            Return Array.IndexOf(Values, value)
        End If
    End Function

    Public Function ContainsValue(ByVal value As String, Optional ByVal ignoreCase As Boolean = False) As Boolean
        Return IndexOfValue(value, ignoreCase) > -1
    End Function

    Public Function GetByKey(ByVal key As String, Optional ByVal ignoreCase As Boolean = False) As String
        Dim index As Integer = Me.IndexOfKey(key, ignoreCase)
        If (index = -1) Then
            Return Nothing
        End If
        Return Values(index)
    End Function

    Public Function GetFirstKeyByValue(ByVal value As String, Optional ByVal ignoreCase As Boolean = False) As String
        If (value Is Nothing) Then
            Return Nothing
        End If
        ' ToReverseLookup(True) upper-cases stored values, so the probe is upper-cased the same
        ' way. For a value not present, the lookup yields an empty sequence and FirstOrDefault
        ' returns Nothing.
        Dim compareValue = If(ignoreCase, value.ToUpperInvariant(), value)
        Return Me.ToReverseLookup(ignoreCase)(compareValue).FirstOrDefault()
    End Function

    ''' <summary>
    ''' When keys collide, possibly only after upper-casing, the earliest index wins. For example,
    ''' Keys {"a","A"} with Values {"1","2"} and upperCaseKeys gives {"A":"1"}.
    ''' </summary>
    Public Function ToDictionary(Optional ByVal upperCaseKeys As Boolean = False) As Dictionary(Of String, String)
        Dim result = New Dictionary(Of String, String)
        If Keys?.Length > 0 Then
            For index As Integer = 0 To Keys.Length - 1
                Dim key As String = If(upperCaseKeys, Keys(index).ToUpperInvariant(), Keys(index))
                If Not result.ContainsKey(key) Then
                    result.Add(key, Values(index))
                End If
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' Unlike ToDictionary, keeps every value for a repeated key, grouped under that key.
    ''' </summary>
    Public Function ToLookup(Optional ByVal upperCaseKeys As Boolean = False) As ILookup(Of String, String)
        Dim keyArray As String() = If(Keys, New String() {})
        Dim valueArray As String() = If(Values, New String() {})
        Return keyArray.Select(Function(key, index) New KeyValuePair(Of String, String)(If(upperCaseKeys, key.ToUpperInvariant(), key), valueArray(index))).
                 ToLookup(Function(pair) pair.Key, Function(pair) pair.Value)
    End Function

    ''' <summary>
    ''' Maps each value back to its keys. Entries whose value is Nothing or empty are left out, so
    ''' GetFirstKeyByValue cannot find them.
    ''' </summary>
    Public Function ToReverseLookup(Optional ByVal upperCaseKeys As Boolean = False) As ILookup(Of String, String)
        Dim valueArray As String() = If(Values, New String() {})
        Dim keyArray As String() = If(Keys, New String() {})
        Return valueArray.Select(Function(value, index) New KeyValuePair(Of String, String)(If(upperCaseKeys, value?.ToUpperInvariant(), value), keyArray(index))).
                 Where(Function(pair) Not String.IsNullOrEmpty(pair.Key)).
                 ToLookup(Function(pair) pair.Key, Function(pair) pair.Value)
    End Function

    ''' <summary>
    ''' Flattens ToLookup, so entries sharing a key end up adjacent, with groups ordered by each
    ''' key's first appearance. For example, Keys {"a","b","a"} yields a, a, b.
    ''' </summary>
    Public Function ToKVPList(Optional ByVal upperCaseKeys As Boolean = False) As List(Of KeyValuePair(Of String, String))
        Dim lookup = ToLookup(upperCaseKeys)
        Dim result = New List(Of KeyValuePair(Of String, String))
        For Each kvp As IGrouping(Of String, String) In lookup
            For Each value As String In kvp
                result.Add(New KeyValuePair(Of String, String)(kvp.Key, value))
            Next
        Next
        Return result
    End Function

    ''' <summary>
    ''' Turns Nothing arrays into empty ones before appending, for instance after the parameterless
    ''' constructor or a Nothing collection.
    ''' </summary>
    Private Sub Ensure()
        If (Keys Is Nothing) Then
            Keys = New String() {}
        End If
        If (Values Is Nothing) Then
            Values = New String() {}
        End If
    End Sub

    Public Property Keys() As String()
        Get
            Return Me.keysField
        End Get
        Set(ByVal value As String())
            Me.keysField = value
        End Set
    End Property

    Public Property Values() As String()
        Get
            Return Me.valuesField
        End Get
        Set(ByVal value As String())
            Me.valuesField = value
        End Set
    End Property
End Class
End Namespace
