' A modal dialog that collects one serial number for a SKU, checks it and closes with OK or
' Cancel. Save runs its checks in a fixed order: a half-second guard after Load, the empty rule,
' the equals-SKU rule, the exact-length rule, then for purchase orders a web lookup for prior use.
' Typing restarts Timer1, and its tick can press Save automatically, so the two paths share
' LastTextBox and startedTime.
Imports ReceiveBridge.PrinterClasses
Imports ShipBridge.Extensibility

Public Class frmEnterSerialNumber
    Public dontAllEmpty As Boolean = False
    Public MySKU As String
    Public IsPO As Boolean = False
    Private restrictLength As Boolean = False
    Dim currentPurchase As POServices.PurchaseOrderInfo = Nothing
    Dim LastTextBox As TextBox = Nothing

    ''' <summary>
    ''' Me.Text and Label1.Text from the designer act as format strings with the SKU as argument, so
    ''' this must follow InitializeComponent. A negative addedSoFar hides the count; a barcodeLength
    ''' of 12, for example, sets MaxLength 12 and later requires exactly 12 characters.
    ''' </summary>
    Public Sub New(purchase As POServices.PurchaseOrderInfo, sku As String, dontAllEmpty As Boolean, isPO As Boolean, addedSoFar As Integer, barcodeLength As Integer)
        MySKU = sku.Trim()
        Me.dontAllEmpty = dontAllEmpty
        Me.IsPO = isPO
        currentPurchase = purchase
        InitializeComponent()
        Me.Text = String.Format(Me.Text, sku)
        Label1.Text = String.Format(Label1.Text, sku)
        If addedSoFar >= 0 Then
            If AppSettingsRB.SerialsShowQty Then
                Me.Text &= " (" & addedSoFar & " Added)"
                Label1.Text &= " (" & addedSoFar & " Added)"
            End If
        End If
        If barcodeLength > 0 Then
            restrictLength = True
            tbSerialNumber.MaxLength = barcodeLength
        End If
    End Sub
    Private Sub frmSerialNumber_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tbSerialNumber.Select()
        tbSerialNumber.SelectAll()
        ' Resetting here makes the half-second guard in Save count from when the dialog loads
        ' rather than from construction.
        startedTime = DateTime.Now
    End Sub
    Dim startedTime As DateTime = DateTime.Now

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Timer1.Stop()
        Timer1.Enabled = False
        ' A Save within half a second of Load returns without closing, and the timer is already
        ' stopped, so nothing retries until the text changes again.
        If (DateTime.Now - startedTime).TotalSeconds < 0.5 Then Return
        Dim serialNumber As String = tbSerialNumber.Text.Trim()
        ' When empty input is allowed it skips the PO lookup and closes with OK, unless the length
        ' rule below rejects it.
        If dontAllEmpty Then
            If String.IsNullOrEmpty(serialNumber) Then
                MessageBox.Show("Please enter or scan a serial number.")
                Return
            End If
        End If

        If AppSettingsRB.SerialDifferentFromSKU Then
            ' A missing purchase or vendor-SKU map gives Nothing, which a non-empty serial never
            ' equals.
            If serialNumber.Equals(MySKU, StringComparison.InvariantCultureIgnoreCase) OrElse
                    serialNumber.Equals(currentPurchase?.ProductVendorSKUs?.GetByKey(MySKU, True), StringComparison.InvariantCultureIgnoreCase) Then
                ' Clearing the box lets the user rescan at once.
                tbSerialNumber.Text = Nothing
                MessageBox.Show("The serial number cannot be equal to the SKU!", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
        End If

        If restrictLength Then
            ' With MaxLength 10, input "ABC123" has length 6 and is rejected; empty input also
            ' fails here when the length is restricted.
            If serialNumber.Length <> tbSerialNumber.MaxLength Then
                MessageBox.Show("The serial number should be " & tbSerialNumber.MaxLength & " characters long.")
                Return
            End If
        End If
        If Not String.IsNullOrEmpty(serialNumber) Then
            If IsPO Then
                If AppSettingsRB.POSerialValidate Then
                    ' Credit-memo purchases skip the duplicate lookup.
                    If currentPurchase IsNot Nothing AndAlso currentPurchase.Purchase.POType = POServices.POTypeType.CreditMemo Then
                    Else
                        Try
                            Dim ws = WebHelper.GetPurchaseOrderService()
                            ' Any returned record means the serial is already in use; only the
                            ' first is reported.
                            Dim serials = ws.PurchaseItem_SerialNumbersNew_LookUp(MySKU, New String() {serialNumber})
                            If serials.Length > 0 Then
                                MessageBox.Show("The serial number " & serials(0).SerialNumber & " is already used in PO # " & serials(0).PurchaseID & "!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Return
                            End If
                        Catch
                            Throw
                        End Try
                    End If
                End If

            End If
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each change stops the timer and restarts it only for non-empty text, so the tick fires once
    ''' typing pauses. Text ending in CR or LF clears LastTextBox, which keeps a pending tick from
    ''' submitting.
    ''' </summary>
    Private Sub tbSerialNumber_TextChanged(sender As Object, e As EventArgs) Handles tbSerialNumber.TextChanged
        Timer1.Stop()
        Timer1.Enabled = False
        LastTextBox = sender
        If LastTextBox IsNot Nothing Then
            If LastTextBox.Text.EndsWith(vbCr) OrElse LastTextBox.Text.EndsWith(vbLf) Then
                LastTextBox = Nothing
                Return
            End If

            If String.IsNullOrEmpty(LastTextBox.Text) = False Then
                Timer1.Start()
                Timer1.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The timer is a one-shot; it presses Save only when AutoHitEnter is on and the last changed
    ''' box is tbSerialNumber.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Timer1.Stop()
        If LastTextBox IsNot Nothing Then
            If AppSettingsRB.AutoHitEnter Then
                If LastTextBox Is tbSerialNumber Then
                    btnSave_Click(sender, e)
                End If
            End If
        End If
    End Sub
End Class
