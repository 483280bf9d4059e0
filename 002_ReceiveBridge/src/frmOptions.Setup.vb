' Holds the options form's state flags and its location and station lookup maps, and gives the
' form its constructor and a Dispose that releases the component container before the base form.
Imports ShipBridge.SCOrdersWebService

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Dim loaded As Boolean = False
    Dim isLoading As Boolean = False
    Dim _dontClose As Boolean = False
    Public failedValidation As Boolean = False
    Dim locationsLoaded As Boolean = False
    Dim isUnlocked As Boolean = False
    ''' <summary>
    ''' Filled by field initialization as each instance is constructed, before InitializeComponent
    ''' runs in New.
    ''' </summary>
    Dim oldList As Dictionary(Of String, String) = frmImportExportOptions.GetSettingsList(True)
    Dim MapLocations As New Dictionary(Of String, List(Of Location))
    Dim MapStations As New Dictionary(Of String, Dictionary(Of Integer, List(Of ShippingStation)))
    Dim switchingTabBack As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not when called with disposing
            ' false.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if component disposal throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
