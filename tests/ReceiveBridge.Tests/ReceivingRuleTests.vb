Imports ReceiveBridge

''' <summary>The receiving rules that the options set: over-receiving, inactive products, quantities, serial numbers, product information and columns.</summary>
Public Class ReceivingRuleTests
    Inherits ReceivingScope

    ''' <summary>
    ''' With over-receiving refused, the first ten-unit scan marks all 10 ordered units of WID-200,
    ''' since 0 were received before. The second ten-unit scan would make 20 of 10, so it is refused
    ''' with a message and the row stays at 10.
    ''' </summary>
    <Fact>
    Public Sub OverReceivingIsRefusedUnlessTheOptionsAllowIt()
        AppSettingsRB.OverreceiveScan = False
        Using frm = OpenPO("1001"), d As New Dialogs(Dialogs.Click("OK"))
            frm.nudQty.Value = 10
            Scan(frm, "WID-200")
            Scan(frm, "WID-200")
            ' The match is against the whole list of dialog texts, so having exactly one element
            ' also shows that the first scan raised no dialog.
            Assert.Equal({"Cannot receive more than ordered: 10 of WID-200 ordered, 0 received, 10 to be received."}, d.Texts)
            Assert.Equal(10, ToBe(frm, "WID-200"))
        End Using
    End Sub

    ''' <summary>
    ''' Worked case: 10 of 10 ordered raises no question. The next single unit makes 11 of 10 and
    ''' asks. The third unit makes 12. Only with WarnWhenOverreceivingFromTheBeginning set is the
    ''' question asked again for the same item, giving 2 questions instead of 1. Two Yes answers are
    ''' queued so that either count can pass.
    ''' </summary>
    <Theory>
    <InlineData(False, 1)>
    <InlineData(True, 2)>
    Public Sub AllowedOverReceivingAsksOncePerItemOrEveryTime(askEveryTime As Boolean, questions As Integer)
        AppSettingsRB.OverreceiveScan = True
        AppSettingsRB.WarnWhenOverr = True
        AppSettingsRB.WarnWhenOverreceivingFromTheBeginning = askEveryTime
        Using frm = OpenPO("1001"), d As New Dialogs(Dialogs.Click("Yes"), Dialogs.Click("Yes"))
            frm.nudQty.Value = 10
            Scan(frm, "WID-200")
            frm.nudQty.Value = 1
            Scan(frm, "WID-200")
            Scan(frm, "WID-200")
            Assert.Equal(12, ToBe(frm, "WID-200"))
            Assert.Equal(questions, d.Texts.Count)
            ' The first question reports the total after the scan, 11, not the single unit being
            ' added.
            Assert.Equal("11 of 10 ordered units of WID-200 would be received. Receive more than ordered?", d.Texts(0))
        End Using
    End Sub

    ''' <summary>
    ''' An 11-unit scan already exceeds the 10 ordered, so the question comes on the very first
    ''' scan. Answering No adds nothing, so the row stays at 0 rather than 10 or 11.
    ''' </summary>
    <Fact>
    Public Sub AnAnsweredNoLeavesTheQuantity()
        AppSettingsRB.OverreceiveScan = True
        AppSettingsRB.WarnWhenOverr = True
        Using frm = OpenPO("1001"), d As New Dialogs(Dialogs.Click("No"))
            frm.nudQty.Value = 11
            Scan(frm, "WID-200")
            Assert.Equal(0, ToBe(frm, "WID-200"))
        End Using
    End Sub

    ''' <summary>
    ''' CBL-HDMI on PO 1003 is treated as inactive. When inactive products are refused, it gets 0
    ''' units and exactly one message. When they are allowed, the scan marks 1 unit and no dialog
    ''' shows, so the queued OK goes unused.
    ''' </summary>
    <Theory>
    <InlineData(True, 0)>
    <InlineData(False, 1)>
    Public Sub InactiveProductsAreRefusedWhenTheOptionsSaySo(refuse As Boolean, marked As Integer)
        AppSettingsRB.DoNotAllowNonActive = refuse
        Using frm = OpenPO("1003"), d As New Dialogs(Dialogs.Click("OK"))
            Scan(frm, "CBL-HDMI")
            Assert.Equal(marked, ToBe(frm, "CBL-HDMI"))
            Assert.Equal(If(refuse, {"Product CBL-HDMI is not active and cannot be received."}, {}), d.Texts)
        End Using
    End Sub

    ''' <summary>
    ''' QtyOneByOne overrides the quantity box: its 5 is ignored, one scan marks 1 unit, and the box
    ''' is disabled so the quantity can't be changed.
    ''' </summary>
    <Fact>
    Public Sub QtyOneByOneMarksOneUnitAScan()
        AppSettingsRB.QtyOneByOne = True
        Using frm = OpenPO("1001")
            frm.nudQty.Value = 5
            Scan(frm, "WID-100")
            Assert.Equal(1, ToBe(frm, "WID-100"))
            Assert.False(frm.nudQty.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' WID-200 is listed second on opening, after WID-100. Finding it at index 0 therefore shows
    ''' that the sort moved it, and only the scanned row turns yellow.
    ''' </summary>
    <Fact>
    Public Sub TheLastScannedRowIsHighlightedAndComesFirst()
        AppSettingsRB.HighlightLastScanned = True
        AppSettingsRB.SortByLastScanned = True
        Using frm = OpenPO("1001")
            Scan(frm, "WID-200")
            Assert.Equal("WID-200", frm.lvItems.Items(0).Text)
            Assert.Equal(Drawing.Color.Yellow, Row(frm, "WID-200").BackColor)
            Assert.NotEqual(Drawing.Color.Yellow, Row(frm, "WID-100").BackColor)
        End Using
    End Sub

    ''' <summary>
    ''' SCN-200 asks for a serial number on each scan in the other tests. Here no answers are queued
    ''' and no dialog text is recorded, yet the unit is still marked, because the vendor name to
    ''' skip is set for PO 1003.
    ''' </summary>
    <Fact>
    Public Sub TheVendorToSkipGetsNoSerialPrompt()
        AppSettingsRB.VendorNameToSkipSerialNumberPrompt = "Cable World"
        Using frm = OpenPO("1003"), d As New Dialogs()
            Scan(frm, "SCN-200")
            Assert.Empty(d.Texts)
            Assert.Equal(1, ToBe(frm, "SCN-200"))
        End Using
    End Sub

    ''' <summary>
    ''' Each queued answer meets one dialog in turn, so the texts line up with them: 0 is the prompt
    ''' answered SN-1, 1 the length error, 2 the prompt answered SN-0501, 3 the second unit's prompt
    ''' answered SN-0501 again, 4 the duplicate error, and 5 the prompt answered SN-0502.
    ''' </summary>
    <Fact>
    Public Sub SerialsMustHaveTheProductsLengthAndBeUniqueInTheSession()
        AppSettingsRB.UniqueSerials = True
        Using frm = OpenPO("1003"), d As New Dialogs(Dialogs.Serial("SN-1"), Dialogs.Click("OK"), Dialogs.Serial("SN-0501"),
                                                     Dialogs.Serial("SN-0501"), Dialogs.Click("OK"), Dialogs.Serial("SN-0502"))
            frm.nudQty.Value = 2
            Scan(frm, "SCN-200")
            ' SN-1 has 4 characters, while SCN-200 needs 7, the length of SN-0501.
            Assert.Equal("The serial number should be 7 characters long.", d.Texts(1))
            Assert.Equal("The serial number SN-0501 was already scanned.", d.Texts(4))
            ' Accepted serial numbers are kept in the order they were entered, joined by a comma
            ' and a space.
            Assert.Equal("SN-0501, SN-0502", Cell(frm, "SCN-200", frm.chSerials))
        End Using
    End Sub

    ''' <summary>An empty serial number is refused, also for a product without a length rule.</summary>
    <Fact>
    Public Sub AnEmptySerialNumberIsRefused()
        AppSettingsRB.Serials = True
        ' The dialog drops a click within half a second of opening.
        Dim okLater As Action(Of Form) = Sub(f)
                                             ' Waiting 600 ms gets past the half-second window, so
                                             ' OK is really pressed on the empty prompt.
                                             Threading.Thread.Sleep(600)
                                             Dialogs.Click("OK")(f)
                                         End Sub
        ' Texts(0) is the prompt confirmed empty and Texts(1) is the refusal, acknowledged by the
        ' second OK. The prompt then repeats and takes S-0001.
        Using frm = OpenPO("1001"), d As New Dialogs(okLater, Dialogs.Click("OK"), Dialogs.Serial("S-0001"))
            Scan(frm, "WID-100")
            Assert.Equal("Please enter or scan a serial number.", d.Texts(1))
            Assert.Equal("S-0001", Cell(frm, "WID-100", frm.chSerials))
        End Using
    End Sub

    ''' <summary>
    ''' Quantity 2 is set through the ticked row, which raises no serial prompts; only the save's
    ''' message is recorded. Save refuses while 0 of 2 serial numbers are entered. Received is read
    ''' from the service after the window closes and shows that nothing was stored.
    ''' </summary>
    <Fact>
    Public Sub SavingWaitsForEverySerialNumber()
        Using frm = OpenPO("1003"), d As New Dialogs(Dialogs.Click("OK"))
            Row(frm, "SCN-200").Checked = True
            frm.nudQty.Value = 2
            frm.btnSetMultipleQty.PerformClick()
            frm.btnSave.PerformClick()
            Assert.Equal({"Please enter the serial numbers of SCN-200: 0 of 2 entered."}, d.Texts)
        End Using
        Assert.Equal(0, Received(1003, "SCN-200"))
    End Sub

    ''' <summary>
    ''' The weight prompt is answered with 0, which is refused with the message at Texts(1). After
    ''' OK the prompt repeats and takes 1.5. The save then stores 1 received unit and writes the
    ''' weight to the product on the service, not only to the row.
    ''' </summary>
    <Fact>
    Public Sub RequiredProductInformationIsAskedBeforeSaving()
        AppSettingsRB.PromptDetails = True
        AppSettingsRB.Require_W = True
        Using frm = OpenPO("1001"), d As New Dialogs(Dialogs.Fill("0"), Dialogs.Click("OK"), Dialogs.Fill("1.5"))
            Scan(frm, "WID-200")
            frm.btnSave.PerformClick()
            Assert.Equal("Please enter what the options require of WID-200: weight.", d.Texts(1))
            Assert.Equal("1.5", Cell(frm, "WID-200", frm.chProductWeight))
        End Using
        Assert.Equal(1, Received(1001, "WID-200"))
        Using ps = WebHelper.GetPurchaseOrderService()
            Assert.Equal(1.5D, ps.Products_GetPOInformation("WID-200").Weight)
        End Using
    End Sub

    ''' <summary>
    ''' With the options off, both columns are hidden by a width of 0. A second window is opened
    ''' after setting the options so that they take effect. chCrossDockFBA stays hidden because no
    ''' option turns it on. WID-100 shows 12 in the quantity-on-hand column and 4 in the cross-dock
    ''' column.
    ''' </summary>
    <Fact>
    Public Sub TheOptionsTurnColumnsOn()
        Using frm = OpenPO("1001")
            Assert.Equal(0, frm.chQOH.Width)
            Assert.Equal(0, frm.chCrossDock.Width)
        End Using
        AppSettingsRB.QOH = True
        AppSettingsRB.CrossDock = True
        Using frm = OpenPO("1001")
            Assert.NotEqual(0, frm.chQOH.Width)
            Assert.NotEqual(0, frm.chCrossDock.Width)
            Assert.Equal(0, frm.chCrossDockFBA.Width)
            Assert.Equal("12", Cell(frm, "WID-100", frm.chQOH))
            Assert.Equal("4", Cell(frm, "WID-100", frm.chCrossDock))
        End Using
    End Sub
End Class
