' Loads the order grids from the purchase order web service in two async stages. RefreshList
' checks the filters, applies saved sort orders, attaches the service's completion handlers once,
' and starts a search that returns only IDs: POs through FindPurchaseOrdersAsync, RMAs through
' RMA_GetIDsAsync or the older RMA_GetOrderIDsAsync. The ID handlers move onto the UI thread and
' pass the IDs to HandleRefreshFast. HandleRefreshFast splits the IDs into chunks and fetches each
' chunk's details through GetResultsSmart, which polls the shared flags isSmartDataWorking and
' isSmartDataCompleted and the smartOrderDatas/smartRMADatas results that the detail handlers set.
' The menu handlers and the shared LogOut, which ends the session and closes open scan windows,
' are also here.
Option Strict On
Imports ShipBridge
Imports Telerik.WinControls.UI

Partial Public Class frmMainGrid
    Inherits System.Windows.Forms.Form

   Public Sub RefreshList()

      isIdle = False

      ' These early exits happen after the idle flag has already been cleared, so a blocked
      ' refresh still leaves the form marked as not idle.
      If disableLoading Then Exit Sub
      If Not WebHelper.CheckAccountStatus Then Exit Sub

      If CurrentStateRB.Mode = RBMode.PO OrElse CurrentStateRB.Mode = RBMode.POReceived Then
         ' The date order is only checked when both bounds are enabled; with one bound unchecked,
         ' any dates are accepted.
         If cbDateFrom.Checked AndAlso cbDateTo.Checked AndAlso dtpFrom.Value.Date > dtpTo.Value.Date Then
            MessageBox.Show("'From' date must be less than or equal to 'To' date!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
         End If
      End If

      Me.Cursor = Cursors.AppStarting

      ' The UI stays disabled until one of the ID completion handlers calls ToggleEnabled(True).
      ToggleEnabled(False)
      ws = WebHelper.GetWebService()
      ps = WebHelper.GetPurchaseOrderService()
      CurrentStatusLabel.Text = "Retrieving orders....."
      StatusProgressBar.Visible = True
      UpdatePrintedSuccessfully(False)

      ' prefetch sorts for all
      ' Each saved sort sets its own column and resets every other column to None, so when several
      ' saved sorts match, only the last one present in the grid is kept.
      For Each sort As SortColumnInfo In AppSettings.SortColumns

         If grdMain.Columns.Contains(sort.Name) Then

            For Each c As GridViewDataColumn In grdMain.Columns

               If c.UniqueName = sort.Name Then

                  If sort.Asc Then
                     c.SortOrder = RadSortOrder.Ascending
                  Else
                     c.SortOrder = RadSortOrder.Descending
                  End If

               Else
                  c.SortOrder = RadSortOrder.None
               End If
            Next
         End If
      Next
      ' prefetch sorts for all
      For Each sort As SortColumnInfo In AppSettings.SortColumnsShipped

         ' Same rule as above, applied to the RMA grid with the shipped sort list.
         If grdRMA.Columns.Contains(sort.Name) Then

            For Each c As GridViewDataColumn In grdRMA.Columns

               If c.UniqueName = sort.Name Then

                  If sort.Asc Then
                     c.SortOrder = RadSortOrder.Ascending
                  Else
                     c.SortOrder = RadSortOrder.Descending
                  End If

               Else
                  c.SortOrder = RadSortOrder.None
               End If
            Next
         End If
      Next
      ' prefetch sorts for all
      For Each sort As SortColumnInfo In AppSettings.SortColumnsReceived

         ' Same rule again, for the received grid.
         If grdReceived.Columns.Contains(sort.Name) Then

            For Each c As GridViewDataColumn In grdReceived.Columns

               If c.UniqueName = sort.Name Then

                  If sort.Asc Then
                     c.SortOrder = RadSortOrder.Ascending
                  Else
                     c.SortOrder = RadSortOrder.Descending
                  End If

               Else
                  c.SortOrder = RadSortOrder.None
               End If
            Next
         End If
      Next

      ' ws is only recorded here; it gets no handlers.
      If Not eventsAdded.Contains(ws) Then
         eventsAdded.Add(ws)
      End If
      ' Handlers are attached only the first time a given ps instance is seen, so repeated
      ' refreshes with the same instance do not run each handler several times.
      If Not eventsAdded.Contains(ps) Then

         AddHandler ps.FindPurchaseOrdersCompleted, AddressOf FindPurchaseOrdersCompleted
         AddHandler ps.GetPurchaseOrderInfosCompleted, AddressOf GetPurchaseOrderInfosCompleted
         AddHandler ps.RMA_GetOrderIDsCompleted, AddressOf RMA_GetOrderIDsCompleted
         AddHandler ps.RMA_GetIDsCompleted, AddressOf RMA_GetIDsCompleted
         AddHandler ps.RMA_GetRMAsCompleted, AddressOf RMA_GetRMAsCompleted
         eventsAdded.Add(ps)
      End If
      ' Stays False until HandleRefreshFast finishes. On cancel or error the ID handlers do not
      ' call HandleRefreshFast, so it keeps this value.
      isOKToClearState = False
      If ws Is Nothing Then ws = WebHelper.GetWebService()
      Me.StatusProgressBar.Value = 0

      Dim SKU As String = tbFilterSKU.Text
      Dim Keywords As String = tbFilterKeywords.Text

      Dim sourceOrderID As String = tbFilterOrderSourceOrderID.Text
      Dim OrderId As Integer
      ' If the text is not a number, TryParse leaves OrderId at 0.
      Integer.TryParse(tbFilterOrderID.Text, OrderId)

      If CurrentStateRB.Mode = RBMode.PO OrElse CurrentStateRB.Mode = RBMode.POReceived Then
         Dim osFilter As POServices.PurchaseOrderSearchOptions = GetPOSearchOptions(CurrentStateRB.Mode)

         Dim vendorInvoiceNo As String = tbVendorNo.Text.Trim()

         If Not String.IsNullOrEmpty(vendorInvoiceNo) Then
            osFilter.VendorInvoiceNo = vendorInvoiceNo
         End If

         If Not String.IsNullOrEmpty(tbFilterOrderNo.Text) Then
            osFilter.PONumber = tbFilterOrderNo.Text
            ' Only the part before the first semicolon is searched: "1001;1002" becomes "1001".
            If osFilter.PONumber.Contains(";") Then osFilter.PONumber = osFilter.PONumber.Substring(0, osFilter.PONumber.IndexOf(";"))
         End If
         If Not String.IsNullOrEmpty(SKU) Then
            osFilter.ProductID = SKU
         End If
         If Not String.IsNullOrEmpty(Keywords) Then
            osFilter.ProductNameKeywords = Keywords
         End If
         ' Index 0 leaves the buyer filter unset. The company filter below follows the same rule.
         If cmbBuyer.SelectedIndex > 0 Then
            osFilter.Buyer = DirectCast(cmbBuyer.SelectedItem, ComboBoxItem).ID
         End If
         ' If no PO type is selected, the null-conditional gives Nothing and the filter falls back
         ' to -1.
         osFilter.POtype = If(DirectCast(cmbFilterPOType.SelectedItem, ComboBoxItem)?.ID, -1)
         If cmbFilterCompany.SelectedIndex > 0 Then
            osFilter.AmazonMerchantID = DirectCast(cmbFilterCompany.SelectedItem, ComboBoxItem).ID
         End If
         If cbDateFrom.Checked Then
            ' The dates are sent as short date strings in the current culture.
            osFilter.OrderDateFrom = dtpFrom.Value.Date.ToShortDateString
         End If
         If cbDateTo.Checked Then
            osFilter.OrderDateTo = dtpTo.Value.Date.ToShortDateString
         End If

         grdMain.Columns("GrandTotal").IsVisible = Not AppSettingsRB.HideTotals
         grdMain.Columns("Balance").IsVisible = Not AppSettingsRB.HideTotals
         ' The options object is also passed as the userState of the async call.
         ps.FindPurchaseOrdersAsync(osFilter, osFilter)

      ElseIf CurrentStateRB.Mode = RBMode.RMA Then

         ' Fields other than SKU, order number and source order ID are set to values that do not
         ' restrict the search: -1, 0 or empty strings.
         Dim rmaSearchOptions As New POServices.RMAGetIDsOptions With
         {
            .RMAStatus = 0,
            .CustomerName = String.Empty,
            .ProductId = SKU,
            .Reason = -1,
            .FromDate = String.Empty,
            .ToDate = String.Empty,
            .OrderNumber = OrderId,
            .orderSource = -1,
            .RMANumber = 0,
            .Resolution = -1,
            .ReceiveStatus = -1,
            .OrderSourceOrderId = sourceOrderID
         }

         ' Whether the server supports the newer RMA ID call is asked once and cached in the
         ' nullable field for later refreshes.
         If Not supportsBetterRMAFilters.HasValue Then
            supportsBetterRMAFilters = ws.GetSupportsFeature("RMAPOFILTERS")
         End If

         If supportsBetterRMAFilters Then
            ps.RMA_GetIDsAsync(rmaSearchOptions)
         Else
            ' The older call has no source order ID parameter, so the source order ID filter only
            ' applies on servers that support the newer call.
            ps.RMA_GetOrderIDsAsync(rmaSearchOptions.RMAStatus, rmaSearchOptions.CustomerName, rmaSearchOptions.ProductId, rmaSearchOptions.Reason, rmaSearchOptions.FromDate, rmaSearchOptions.ToDate, rmaSearchOptions.OrderNumber, rmaSearchOptions.orderSource, rmaSearchOptions.RMANumber, rmaSearchOptions.Resolution, rmaSearchOptions.ReceiveStatus)
         End If

      End If


   End Sub

   Private Sub RMA_GetOrderIDsCompleted(ByVal sender As Object, ByVal e As POServices.RMA_GetOrderIDsCompletedEventArgs)
      ' Invoke runs this handler again, synchronously, on the UI thread.
      If Me.InvokeRequired Then
         Me.Invoke(New RMA_GetOrderIDsCompletedDelegate(AddressOf RMA_GetOrderIDsCompleted), sender, e)
      Else
         isCancelling = False
         If e.Cancelled Then
            CurrentStatusLabel.Text = "Refresh was canceled."
            MessageBox.Show("Refresh was canceled.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
         ElseIf e.Error IsNot Nothing Then
            CurrentStatusLabel.Text = "Error loading RMA returns"
            MessageBox.Show(SoapWebHelper.CleanUpSoapError(e.Error), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
         Else
            ' The returned IDs are loaded into the RMA grid before ws is disposed below, so
            ' HandleRefreshFast can still use ws.
            HandleRefreshFast(e.Error, e.Cancelled, e.Result, False, True)
         End If
         ' Dispose errors are ignored so that the cursor and controls are always restored.
         Try
            ws.Dispose()
         Catch

         End Try
         ws = Nothing
         Me.Cursor = Cursors.Default

         ToggleEnabled(True)
      End If
   End Sub

   ''' <summary>
   ''' Same flow as RMA_GetOrderIDsCompleted, but for the newer RMA ID call.
   ''' </summary>
   Private Sub RMA_GetIDsCompleted(ByVal sender As Object, ByVal e As POServices.RMA_GetIDsCompletedEventArgs)
      If Me.InvokeRequired Then
         Me.Invoke(New RMA_GetIDsCompletedDelegate(AddressOf RMA_GetIDsCompleted), sender, e)
      Else
         isCancelling = False
         If e.Cancelled Then
            CurrentStatusLabel.Text = "Refresh was canceled."
            MessageBox.Show("Refresh was canceled.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
         ElseIf e.Error IsNot Nothing Then
            CurrentStatusLabel.Text = "Error loading RMA returns"
            MessageBox.Show(SoapWebHelper.CleanUpSoapError(e.Error), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
         Else
            HandleRefreshFast(e.Error, e.Cancelled, e.Result, False, True)
         End If
         Try
            ws.Dispose()
         Catch

         End Try
         ws = Nothing
         Me.Cursor = Cursors.Default

         ToggleEnabled(True)
      End If
   End Sub

   ''' <summary>
   ''' Same flow for PO searches. isRMA is False, so HandleRefreshFast loads the PO or received
   ''' grid.
   ''' </summary>
   Private Sub FindPurchaseOrdersCompleted(ByVal sender As Object, ByVal e As POServices.FindPurchaseOrdersCompletedEventArgs)
      If Me.InvokeRequired Then
         Me.Invoke(New FindPurchaseOrdersCompletedDelegate(AddressOf FindPurchaseOrdersCompleted), sender, e)
      Else
         isCancelling = False
         If e.Cancelled Then
            CurrentStatusLabel.Text = "Refresh was canceled."
            MessageBox.Show("Refresh was canceled.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
         ElseIf e.Error IsNot Nothing Then
            CurrentStatusLabel.Text = "Error loading orders"
            MessageBox.Show(SoapWebHelper.CleanUpSoapError(e.Error), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
         Else
            HandleRefreshFast(e.Error, e.Cancelled, e.Result, False, False)
         End If
         Try
            ws.Dispose()
         Catch

         End Try
         ws = Nothing
         Me.Cursor = Cursors.Default

         ToggleEnabled(True)
      End If
   End Sub

   ''' <summary>
   ''' Runs when a detail fetch for one PO chunk finishes. It only sets fields that GetResultsSmart
   ''' polls. isSmartDataCompleted is set last, so the results and lastException are in place before
   ''' the waiting loop sees the flag.
   ''' </summary>
   Private Sub GetPurchaseOrderInfosCompleted(ByVal sender As Object, ByVal e As POServices.GetPurchaseOrderInfosCompletedEventArgs)
      isCancelling = False
      lastException = Nothing
      ' A cancelled or failed fetch leaves smartOrderDatas as Nothing, which HandleRefreshFast
      ' treats as a failed chunk.
      If e.Cancelled Then
         smartOrderDatas = Nothing
      ElseIf e.Error IsNot Nothing Then
         smartOrderDatas = Nothing
         lastException = e.Error
      Else
         smartOrderDatas = e.Result
      End If
      isSmartDataCompleted = True
   End Sub

   ''' <summary>
   ''' RMA counterpart of GetPurchaseOrderInfosCompleted, writing to smartRMADatas.
   ''' </summary>
   Private Sub RMA_GetRMAsCompleted(ByVal sender As Object, ByVal e As POServices.RMA_GetRMAsCompletedEventArgs)
      isCancelling = False
      lastException = Nothing
      If e.Cancelled Then
         smartRMADatas = Nothing
      ElseIf e.Error IsNot Nothing Then
         smartRMADatas = Nothing
         lastException = e.Error
      Else
         smartRMADatas = e.Result
      End If
      isSmartDataCompleted = True
   End Sub

   ''' <summary>
   ''' Rebuilds the grid for the current mode from an array of IDs. The array is split into chunks;
   ''' while one chunk's rows are added, the next chunk is already being fetched.
   ''' </summary>
   Private Sub HandleRefreshFast(ByVal e As Exception, ByVal cancelled As Boolean, ByVal orders() As Integer, ByVal refetchTotalCount As Boolean, isRMA As Boolean)
      isCancelling = False
      standaloneAdd = False
      If cancelled Then
         MessageBox.Show("Refresh was canceled.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
      ElseIf e IsNot Nothing Then
         MessageBox.Show(SoapWebHelper.CleanUpSoapError(e), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Else
         _isWorking = True
         ' Validation results are only cleared for the PO modes, since they belong to PO rows.
         If CurrentStateRB.Mode = RBMode.PO OrElse CurrentStateRB.Mode = RBMode.POReceived Then
            ValidatedOK.Clear()
            ValidateFailed.Clear()
            ValidateSkip.Clear()
         End If

         Dim g As RadGridView = Me.grdMain
         If isRMA Then g = grdRMA
         ' The current mode decides the grid. isRMA only counts when the mode is none of the three
         ' listed here.
         If CurrentStateRB.Mode = RBMode.PO Then
            g = Me.grdMain
            Me.cbCheckAll.Checked = False
         ElseIf CurrentStateRB.Mode = RBMode.POReceived Then
            g = Me.grdReceived
            Me.cbCheckAllReceived.Checked = False
         ElseIf CurrentStateRB.Mode = RBMode.RMA Then
            g = Me.grdRMA
            Me.cbCheckAllShipped.Checked = False
         End If

         Try
            g.Rows.Clear()
         Catch

         End Try
         UpdatePrintedSuccessfully(False)
         g.VerticalScroll.Value = 0
         Dim OrdersLoaded As Integer = 0
         ' Both count pairs are set to the ID count. The label below shows the count for the
         ' current mode.
         Try
            If CurrentStateRB.Mode = RBMode.RMA Then
               OrderCountRMA = orders.Length
            ElseIf CurrentStateRB.Mode = RBMode.POReceived Then
               OrderCountPOReceived = orders.Length
            Else
               OrderCount = orders.Length
            End If

            Try
               If CurrentStateRB.Mode = RBMode.RMA Then
                  TotalOrderCountRMA = orders.Length
               ElseIf CurrentStateRB.Mode = RBMode.POReceived Then
                  TotalOrderCountPOReceived = orders.Length
               Else
                  TotalOrderCount = orders.Length
               End If
            Catch

            End Try

            Dim SingleLineItemDescription As String = AppSettings.OrderItemDescriptionOverride.Trim()

            Dim chunks As New List(Of List(Of Integer))
            Dim remaining As New List(Of Integer)(orders)

            Dim LoadSize As Integer = AppSettingsRB.PurchaseOrdersPerChunk
            If ws Is Nothing Then ws = WebHelper.GetWebService()
            ' With chunk loading turned off, or when the service asks for single-order chunks,
            ' each request holds one ID.
            If Not AppSettingsRB.LoadPOsInChunks OrElse ws.UseOneOrderChunks Then
               LoadSize = 1
            End If

            ' Example: 25 IDs with LoadSize 10 give chunks of 10, 10 and 5. An empty ID array
            ' still produces one empty chunk, because the loop body runs before the condition is
            ' checked.
            Do
               Dim ch As New List(Of Integer)
               For i As Integer = 0 To Math.Min(LoadSize, remaining.Count) - 1
                  ch.Add(remaining(i))
               Next
               For Each [Rem] As Integer In ch
                  remaining.Remove([Rem])
               Next
               chunks.Add(ch)
            Loop While remaining.Count > 0

            isSmartDataWorking = False
            'start fetching chunks


            For chIndex As Integer = 0 To chunks.Count - 1
               Dim chunk As List(Of Integer) = chunks(chIndex)
               ' Loading stops when a cancel was requested, or when the cancel button is hidden
               ' while the grid is disabled.
               If isCancelling OrElse (Not btnCancel.Visible AndAlso Not g.Enabled) Then
                  Exit For
               End If

               Try
                  ' GetResultsSmart pumps messages, so another handler can clear ws between
                  ' chunks. Loading stops if that happens.
                  If ws Is Nothing Then Exit For
                  ' For the first chunk this starts the request and waits for it. For later chunks
                  ' the request was already started during the previous pass, so this call only
                  ' waits.
                  Dim orderDatasChunk As Object() = GetResultsSmart(chunk, g, True)
                  If isCancelling AndAlso orderDatasChunk Is Nothing Then Exit For
                  If orderDatasChunk Is Nothing Then
                     If lastException Is Nothing Then
                        Throw New Exception("Could not fetch order chunk!")
                     Else
                        Throw New Exception("Could not fetch order chunk! ", lastException)
                     End If
                  End If
                  ' Starts fetching the next chunk before this chunk's rows are added. Nothing is
                  ' returned because waitNow is False.
                  If chIndex + 1 < chunks.Count Then
                     Dim nextChunk As List(Of Integer) = chunks(chIndex + 1)
                     GetResultsSmart(nextChunk, g, False)
                  End If

                  For Each orderData As Object In orderDatasChunk
                     Try
                        If isCancelling Then Exit For
                        If orderData Is Nothing Then
                           ' The message shows the ID at the current loaded position. This assumes
                           ' the results come back in the same order as the IDs.
                           Throw New Exception("# " & orders(OrdersLoaded))
                        End If

                        If CurrentStateRB.Mode = RBMode.PO Then
                           AddPO(DirectCast(orderData, POServices.PurchaseOrderInfo))
                        ElseIf CurrentStateRB.Mode = RBMode.POReceived Then
                           AddPO(DirectCast(orderData, POServices.PurchaseOrderInfo))
                        ElseIf CurrentStateRB.Mode = RBMode.RMA Then
                           AddRMA(DirectCast(orderData, POServices.RMAData))
                        End If

                        Dim iPercentDone As Integer = StatusProgressBar.Value
                        If orders.Length <> 0 Then
                           ' Example: with 4 IDs, the first added row gives (0+1)/4*100 = 25
                           ' percent.
                           iPercentDone = CInt((CDec(OrdersLoaded) + 1D) / orders.Length * 100D)
                        End If
                        StatusProgressBar.Value = Math.Min(iPercentDone, StatusProgressBar.Maximum)
                        OrdersLoaded += 1
                     Catch ex As InvalidCastException
                     Catch ex As Exception
                        HandleOrderLoadError(ex)
                     End Try
                     Dim RowCount As Integer = 0
                     For Each Row As GridViewRowInfo In g.Rows
                        If Row.IsVisible Then RowCount = RowCount + 1
                     Next
                     Dim strLoaded As String = "order"
                     If refetchTotalCount Then
                        strLoaded = "result"
                     End If
                     Dim totalO As Integer = g.Rows.Count
                     Dim TotRowCount As Integer = OrderCount
                     If CurrentStateRB.Mode = RBMode.RMA Then
                        TotRowCount = OrderCountRMA
                     ElseIf CurrentStateRB.Mode = RBMode.POReceived Then
                        TotRowCount = OrderCountPOReceived
                     End If
                     ' Placeholders {3}{2} build the noun and its plural suffix, for example
                     ' "Loaded 3 of 10 orders", or "order" when the total is 1. The callers here
                     ' pass refetchTotalCount as False, so the word is always "order".
                     Instance.CurrentStatusLabel.Text = String.Format("Loaded {0} of {1} {3}{2}", {totalO, TotRowCount, IIf(TotRowCount = 1, "", "s"), strLoaded})
                  Next

               Catch ex As Exception
                  ' A failed chunk is reported and the next chunk is still tried.
                  HandleOrderChunkLoadError(ex)
               End Try
            Next
         Catch ex As Exception
            HandleOrderLoadError(ex)
         End Try
         isCancelling = False
         Me.StatusProgressBar.Value = Me.StatusProgressBar.Maximum
         _isWorking = False
         UpdatePrintedSuccessfully(False)
         standaloneAdd = True

      End If
      ' This runs in every case, including cancel and error, and marks the form idle again.
      RefreshFilteredRows()

      standaloneAdd = True

      isOKToClearState = True


      IsIdle = True
      IdleSince = DateTime.Now
   End Sub

   ''' <summary>
   ''' Starts a detail fetch for the chunk unless one is already in flight. When waitNow is True, it
   ''' blocks until the completion handler reports, while keeping the UI responsive. It returns
   ''' Nothing when waitNow is False or on cancel, and returns the handler's result array, which may
   ''' itself be Nothing, otherwise.
   ''' </summary>
   Private Function GetResultsSmart(ByVal chunk As List(Of Integer), g As RadGridView, Optional waitNow As Boolean = True) As Object()
      If Not Me.isSmartDataWorking Then
         If CurrentStateRB.Mode = RBMode.PO OrElse CurrentStateRB.Mode = RBMode.POReceived Then
            GetOrderDatasSmart(ws, chunk)
         ElseIf CurrentStateRB.Mode = RBMode.RMA Then
            GetRMADatasSmart(ws, chunk)
         End If
      End If
      If waitNow Then
         While Not Me.isSmartDataCompleted
            ' The chunk list is the same object passed as userState in GetOrderDatasSmart or
            ' GetRMADatasSmart, so CancelAsync targets that pending call.
            If isCancelling OrElse (Not btnCancel.Visible AndAlso Not g.Enabled) Then
               Try
                  ps.CancelAsync(chunk)
               Catch

               End Try
               Exit While
            Else
               ' A short sleep plus DoEvents lets the completion event and UI input be handled
               ' while the loop polls.
               System.Threading.Thread.Sleep(60)
               System.Windows.Forms.Application.DoEvents()
            End If
         End While
         ' Clearing the flag lets the next call, including the prefetch in HandleRefreshFast,
         ' start a new request.
         Me.isSmartDataWorking = False

         If CurrentStateRB.Mode = RBMode.PO Then
            Return Me.smartOrderDatas
         ElseIf CurrentStateRB.Mode = RBMode.POReceived Then
            Return Me.smartOrderDatas
         ElseIf CurrentStateRB.Mode = RBMode.RMA Then
            Return Me.smartRMADatas
         End If
      End If
      Return Nothing
   End Function

   ''' <summary>
   ''' Shows a warning with the cleaned-up SOAP error text, using the extra message box option
   ''' value.
   ''' </summary>
   Friend Sub HandleOrderLoadError(ByVal ex As Exception)
      MessageBox.Show("Could not load order: " & SoapWebHelper.CleanUpSoapError(ex), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, CType(&H40000, MessageBoxOptions))
   End Sub

   Friend Sub HandleOrderChunkLoadError(ByVal ex As Exception)
      MessageBox.Show("Could not load order chunk: " & SoapWebHelper.CleanUpSoapError(ex), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, CType(&H40000, MessageBoxOptions))
   End Sub

   ''' <summary>
   ''' Resets the shared result and completion flag before starting the request, so GetResultsSmart
   ''' cannot pick up a previous chunk's data. The ws parameter is not used.
   ''' </summary>
   Private Sub GetOrderDatasSmart(ByVal ws As WebService, ByVal orderIDs As List(Of Integer))
      Me.smartOrderDatas = Nothing
      Me.isSmartDataCompleted = False
      Me.isSmartDataWorking = True
      If ps Is Nothing Then ps = WebHelper.GetPurchaseOrderService()

      ps.GetPurchaseOrderInfosAsync(orderIDs.ToArray, orderIDs)

   End Sub


   ''' <summary>
   ''' RMA counterpart of GetOrderDatasSmart, with the same reset-then-start order.
   ''' </summary>
   Private Sub GetRMADatasSmart(ByVal ws As WebService, ByVal orderIDs As List(Of Integer))

      Me.smartRMADatas = Nothing
      Me.isSmartDataCompleted = False
      Me.isSmartDataWorking = True
      If ps Is Nothing Then ps = WebHelper.GetPurchaseOrderService()

      ps.RMA_GetRMAsAsync(orderIDs.ToArray, orderIDs)

   End Sub


   Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
      Me.Close()
   End Sub

   Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
      Dim frm As New frmAbout()
      frm.ShowDialog()
   End Sub


   Private Sub LogOutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogOutToolStripMenuItem.Click
      ' A disabled grid is treated as a load still in progress, so logging out is refused.
      Dim Disabled As Boolean = Not grdMain.Enabled
      If Disabled Then
         MessageBox.Show("The grid is currently busy. Please wait for the operation to complete before logging out.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
         Exit Sub
      End If

      If MessageBox.Show("Are you sure you want to log out?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

         LogOut(False)
      End If
   End Sub

#Region "LogOut "

   ''' <summary>
   ''' Can be called from any thread; it moves onto the main form's thread before doing anything.
   ''' isExiting tells whether the application is already closing, in which case the main form is
   ''' not closed here.
   ''' </summary>
   Public Shared Sub LogOut(isExiting As Boolean, Optional clearPassword As Boolean = True)


      If Instance IsNot Nothing Then
         If Instance.InvokeRequired Then
            Instance.Invoke(New LogOutDelegate(AddressOf LogOut), isExiting, clearPassword)
            Exit Sub
         End If
      End If

      WebHelper.Clear()

      ' The password is cleared by default; passing False keeps the stored password.
      If clearPassword Then AppSettings.Password = String.Empty

      Try

         ' forceClose is set before Close so the scan form's own closing logic sees it. Errors are
         ' ignored so that one failing window does not stop the logout.
         If frmScanPO.instance IsNot Nothing Then
            frmScanPO.instance.forceClose = True
            frmScanPO.instance.Close()
         End If

      Catch ex As Exception

      End Try

      Try

         If frmScanRMA.instance IsNot Nothing Then
            frmScanRMA.instance.forceClose = True
            frmScanRMA.instance.Close()
         End If

      Catch ex As Exception

      End Try

      If isExiting Then
         isLogOutOnly = False
      Else
         ' isLogOutOnly is set before Close so the close logic can tell a plain logout from an
         ' application exit.
         isLogOutOnly = True
         Instance.Close()
      End If
   End Sub

#End Region

End Class
