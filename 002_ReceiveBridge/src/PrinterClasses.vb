Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace PrinterClasses

    ''' <summary>A label printing job that could not be done; Message is what the user is told.</summary>
    Public Class PrinterException
        Inherits Exception

        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    ''' <summary>One product label: the name, the SKU, the bin location and the FNSKU, printed Copies times.</summary>
    Public Class ProductLabel
        Public Property SKU As String
        Public Property Name As String
        Public Property Location As String
        Public Property FNSKU As String
        Public Property Copies As Integer = 1

        Public Sub New(sku As String, name As String, Optional location As String = Nothing, Optional fnsku As String = Nothing, Optional copies As Integer = 1)
            Me.SKU = sku
            Me.Name = name
            Me.Location = location
            Me.FNSKU = fnsku
            Me.Copies = copies
        End Sub
    End Class

    ''' <summary>
    ''' The label options of Options › Labels: the printer, thermal (raw ZPL II or EPL commands) or
    ''' laser (drawn through System.Drawing.Printing), the 2x1" or 3x1" stock, barcodes and the
    ''' SKU, location and FNSKU lines.
    ''' </summary>
    Public Class LabelSettings
        Public Property PrinterName As String
        Public Property IsThermal As Boolean
        Public Property UseZPL As Boolean
        Public Property Stock3x1 As Boolean
        Public Property Barcodes As Boolean = True
        Public Property ShowSKU As Boolean = True
        Public Property ShowLocation As Boolean = True
        Public Property ShowFNSKU As Boolean

        ''' <summary>The saved options (AppSettingsRB).</summary>
        Public Shared Function Current() As LabelSettings
            Return New LabelSettings With {
                .PrinterName = AppSettingsRB.PrinterLabels, .IsThermal = AppSettingsRB.IsLabelPrinterThermal,
                .UseZPL = AppSettingsRB.UseZPL, .Stock3x1 = AppSettingsRB.LabelStock3x1, .Barcodes = AppSettingsRB.Barcodes,
                .ShowSKU = AppSettingsRB.LblSKU, .ShowLocation = AppSettingsRB.LblLoc, .ShowFNSKU = AppSettingsRB.LblFNSKU}
        End Function

        ''' <summary>The label's width in inches: 3 on 3x1" stock, else 2; the height is 1.</summary>
        Public ReadOnly Property WidthInches As Integer
            Get
                Return If(Stock3x1, 3, 2)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Prints product labels. A thermal printer gets raw ZPL II or EPL2 commands (203 dpi); any
    ''' other printer gets the labels drawn through System.Drawing.Printing, side by side on the page.
    ''' The Print... functions tell the user what went wrong and return False; Print, SendRaw and
    ''' SendDocument throw PrinterException instead.
    ''' </summary>
    Public Class LabelPrinter

        Public Const DPI As Integer = 203
        Public Const TEST_LABEL_SKU As String = "TEST-SKU-001"

        ''' <summary>The printers of this machine, and those of the printer stand-in (stubs/PrinterSpool).</summary>
        Public Shared Function GetInstalledPrinters() As List(Of String)
            Dim result As New List(Of String)
            Try
                For Each name As String In PrinterSettings.InstalledPrinters
                    result.Add(name)
                Next
            Catch ex As Exception
                Log.ToMain("GetInstalledPrinters: {0}", ex.Message)
            End Try
            For Each name In Global.PrinterSpool.SpoolFolder.Printers()
                If Not result.Contains(name) Then result.Add(name)
            Next
            Return result
        End Function

        ''' <summary>Prints the labels with the given options, or the saved ones; False (after telling the user) when they could not be printed.</summary>
        Public Shared Function PrintLabels(labels As IEnumerable(Of ProductLabel), Optional settings As LabelSettings = Nothing) As Boolean
            Return Report(Sub() Print(labels, If(settings, LabelSettings.Current())))
        End Function

        ''' <summary>Prints one sample label with the options of the Labels page (Options › Labels › Test).</summary>
        Public Shared Function PrintTestLabel(settings As LabelSettings) As Boolean
            Return Report(Sub() Print({New ProductLabel(TEST_LABEL_SKU, "Receivebridge test label", "A-01-01", "X000TEST01")}, settings))
        End Function

        ''' <summary>Prints a text, such as a backorder picklist, on the given printer (the label printer when none is given).</summary>
        Public Shared Function PrintPicklist(title As String, text As String, Optional printerName As String = Nothing) As Boolean
            Return Report(Sub()
                              Dim lines = If(text, "").Replace(vbCrLf, vbLf).Split(CChar(vbLf))
                              Dim nextLine As Integer = 0
                              Using doc As New PrintDocument()
                                  doc.DocumentName = title
                                  AddHandler doc.PrintPage, Sub(sender, e) nextLine = DrawText(e, title, lines, nextLine)
                                  SendDocument(If(String.IsNullOrEmpty(printerName), AppSettingsRB.PrinterLabels, printerName), doc)
                              End Using
                          End Sub)
        End Function

        Private Shared Function Report(job As Action) As Boolean
            Try
                job()
                Return True
            Catch ex As PrinterException
                Log.ToMain("Print: {0}", ex.Message)
                MessageBox.Show(ex.Message, "Receivebridge", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End Try
        End Function

        ''' <summary>Sends the labels to settings.PrinterName: raw commands for a thermal printer, a drawn document for a laser one.</summary>
        Public Shared Sub Print(labels As IEnumerable(Of ProductLabel), settings As LabelSettings)
            Dim list = labels.Where(Function(l) l IsNot Nothing AndAlso l.Copies > 0).ToList()
            If list.Count = 0 Then Throw New PrinterException("There are no labels to print.")
            If settings.IsThermal Then
                Dim commands As New StringBuilder()
                For Each label In list
                    commands.Append(GetLabelCommands(label, settings))
                Next
                SendRaw(settings.PrinterName, Encoding.UTF8.GetBytes(commands.ToString()), "Receivebridge labels")
            Else
                Using doc = CreateLaserDocument(list, settings)
                    SendDocument(settings.PrinterName, doc)
                End Using
            End If
        End Sub

#Region "Thermal: ZPL II and EPL2"

        ''' <summary>The label's raw printer commands: ZPL II when settings.UseZPL, else EPL2.</summary>
        Public Shared Function GetLabelCommands(label As ProductLabel, settings As LabelSettings) As String
            Return If(settings.UseZPL, GetZPL(label, settings), GetEPL(label, settings))
        End Function

        ''' <summary>The value of the label's barcode: the FNSKU when that line is printed and the product has one, else the SKU.</summary>
        Public Shared Function GetBarcodeValue(label As ProductLabel, settings As LabelSettings) As String
            If settings.ShowFNSKU AndAlso Not String.IsNullOrEmpty(label.FNSKU) Then Return label.FNSKU
            Return If(label.SKU, "")
        End Function

        ''' <summary>The text lines under the barcode: SKU, location and FNSKU, each when chosen and known.</summary>
        Public Shared Function GetTextLines(label As ProductLabel, settings As LabelSettings) As List(Of String)
            Dim lines As New List(Of String)
            If settings.ShowSKU AndAlso Not String.IsNullOrEmpty(label.SKU) Then lines.Add("SKU: " & label.SKU)
            If settings.ShowLocation AndAlso Not String.IsNullOrEmpty(label.Location) Then lines.Add("Loc: " & label.Location)
            If settings.ShowFNSKU AndAlso Not String.IsNullOrEmpty(label.FNSKU) Then lines.Add("FNSKU: " & label.FNSKU)
            Return lines
        End Function

        ''' <summary>The product name cut to what fits one line of the stock.</summary>
        Private Shared Function FitName(label As ProductLabel, settings As LabelSettings) As String
            Dim name = If(label.Name, "")
            Dim max = If(settings.Stock3x1, 44, 28)
            Return If(name.Length > max, name.Substring(0, max), name)
        End Function

        Private Shared Function GetZPL(label As ProductLabel, settings As LabelSettings) As String
            ' The data is UTF-8 (^CI28), each field through ^FH\ so that ^, ~ and \ in the data are sent as hex escapes.
            Dim zplText = Function(s As String) s.Replace("\", "\5C").Replace("^", "\5E").Replace("~", "\7E")
            Return Layout(label, settings,
                          $"^XA{vbLf}^CI28^PW{settings.WidthInches * DPI}^LL{DPI}^LH0,0{vbLf}",
                          Function(y, text) $"^FO10,{y}^A0N,24,24^FH\^FD{zplText(text)}^FS",
                          Function(y, value) $"^FO10,{y}^BY2^BCN,70,N,N,N^FH\^FD{zplText(value)}^FS",
                          Function(y, text) $"^FO10,{y}^A0N,20,20^FH\^FD{zplText(text)}^FS",
                          $"^PQ{label.Copies}{vbLf}^XZ{vbLf}")
        End Function

        Private Shared Function GetEPL(label As ProductLabel, settings As LabelSettings) As String
            ' EPL2 strings are quoted; a quote or backslash in the data is escaped with a backslash.
            Dim eplText = Function(s As String) """" & s.Replace("\", "\\").Replace("""", "\""") & """"
            Return Layout(label, settings,
                          $"{vbLf}N{vbLf}q{settings.WidthInches * DPI}{vbLf}Q{DPI},24{vbLf}",
                          Function(y, text) $"A10,{y},0,3,1,1,N,{eplText(text)}",
                          Function(y, value) $"B10,{y},0,1,2,2,70,N,{eplText(value)}",
                          Function(y, text) $"A10,{y},0,2,1,1,N,{eplText(text)}",
                          $"P{label.Copies}{vbLf}")
        End Function

        ''' <summary>
        ''' The label's commands, top down in dots: the name, the barcode (when chosen), then the
        ''' text lines, between the language's header and footer; one command a line.
        ''' </summary>
        Private Shared Function Layout(label As ProductLabel, settings As LabelSettings, header As String,
                                       nameField As Func(Of Integer, String, String), barcodeField As Func(Of Integer, String, String),
                                       lineField As Func(Of Integer, String, String), footer As String) As String
            Dim sb As New StringBuilder(header)
            sb.Append(nameField(8, FitName(label, settings))).Append(vbLf)
            Dim y As Integer = 36
            If settings.Barcodes Then
                sb.Append(barcodeField(y, GetBarcodeValue(label, settings))).Append(vbLf)
                y += 80
            End If
            For Each line In GetTextLines(label, settings)
                sb.Append(lineField(y, line)).Append(vbLf)
                y += 22
            Next
            Return sb.Append(footer).ToString()
        End Function

#End Region

#Region "Laser: System.Drawing.Printing"

        ''' <summary>
        ''' The labels drawn side by side in cells of the stock's size (hundredths of an inch), row
        ''' after row, as many pages as they take.
        ''' </summary>
        Private Shared Function CreateLaserDocument(labels As List(Of ProductLabel), settings As LabelSettings) As PrintDocument
            Dim queue As New List(Of ProductLabel)
            For Each label In labels
                For i = 1 To label.Copies
                    queue.Add(label)
                Next
            Next
            Dim doc As New PrintDocument()
            doc.DocumentName = "Receivebridge labels"
            Dim nextLabel As Integer = 0
            AddHandler doc.BeginPrint, Sub(sender, e) nextLabel = 0
            AddHandler doc.PrintPage,
                Sub(sender, e)
                    Dim cell As New Size(settings.WidthInches * 100, 100)
                    Dim area = e.MarginBounds
                    Dim y = area.Top
                    While nextLabel < queue.Count AndAlso y + cell.Height <= area.Bottom
                        Dim x = area.Left
                        While nextLabel < queue.Count AndAlso x + cell.Width <= area.Right
                            DrawLabel(e.Graphics, New Rectangle(New Point(x, y), cell), queue(nextLabel), settings)
                            nextLabel += 1
                            x += cell.Width
                        End While
                        y += cell.Height
                    End While
                    e.HasMorePages = nextLabel < queue.Count
                End Sub
            Return doc
        End Function

        Private Shared Sub DrawLabel(g As Graphics, cell As Rectangle, label As ProductLabel, settings As LabelSettings)
            g.DrawRectangle(Pens.LightGray, cell)
            Using nameFont As New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold), lineFont As New Font(FontFamily.GenericSansSerif, 7)
                Dim y = cell.Top + 4
                g.DrawString(FitName(label, settings), nameFont, Brushes.Black, cell.Left + 6, y)
                y += 16
                If settings.Barcodes Then
                    Dim writer As New ZXing.BarcodeWriter With {.Format = ZXing.BarcodeFormat.CODE_128,
                        .Options = New ZXing.Common.EncodingOptions With {.Width = cell.Width - 12, .Height = 40, .PureBarcode = True, .Margin = 0}}
                    Dim value = GetBarcodeValue(label, settings)
                    If value.Length > 0 Then
                        Using barcode = writer.Write(value)
                            g.DrawImage(barcode, New Rectangle(cell.Left + 6, y, cell.Width - 12, 40))
                        End Using
                    End If
                    y += 42
                End If
                For Each line In GetTextLines(label, settings)
                    g.DrawString(line, lineFont, Brushes.Black, cell.Left + 6, y)
                    y += 11
                Next
            End Using
        End Sub

        ''' <summary>Draws the lines of a text document from the given line on; the next line to draw, or the count when all are drawn.</summary>
        Private Shared Function DrawText(e As PrintPageEventArgs, title As String, lines As String(), fromLine As Integer) As Integer
            Using titleFont As New Font(FontFamily.GenericSansSerif, 12, FontStyle.Bold), font As New Font(FontFamily.GenericMonospace, 9)
                Dim y As Single = e.MarginBounds.Top
                e.Graphics.DrawString(title, titleFont, Brushes.Black, e.MarginBounds.Left, y)
                y += titleFont.GetHeight(e.Graphics) * 1.5F
                Dim lineHeight = font.GetHeight(e.Graphics)
                While fromLine < lines.Length AndAlso y + lineHeight <= e.MarginBounds.Bottom
                    e.Graphics.DrawString(lines(fromLine), font, Brushes.Black, e.MarginBounds.Left, y)
                    y += lineHeight
                    fromLine += 1
                End While
            End Using
            e.HasMorePages = fromLine < lines.Length
            Return fromLine
        End Function

#End Region

#Region "Printers"

        Private Shared Sub CheckPrinter(printerName As String)
            If String.IsNullOrWhiteSpace(printerName) Then
                Throw New PrinterException("No label printer is selected. Please choose one in Options › Labels.")
            End If
            If Not GetInstalledPrinters().Contains(printerName) Then
                Throw New PrinterException($"The printer ""{printerName}"" is not installed on this computer.")
            End If
        End Sub

        ''' <summary>Prints a System.Drawing.Printing document on the named printer.</summary>
        Public Shared Sub SendDocument(printerName As String, doc As PrintDocument)
            CheckPrinter(printerName)
            Try
                If Global.PrinterSpool.SpoolFolder.Has(printerName) Then
                    Global.PrinterSpool.SpoolFolder.Render(printerName, doc)
                Else
                    doc.PrinterSettings.PrinterName = printerName
                    doc.Print()
                End If
            Catch ex As Exception When Not TypeOf ex Is PrinterException
                Throw New PrinterException($"Printing on ""{printerName}"" failed: {ex.Message}", ex)
            End Try
        End Sub

        ''' <summary>Sends raw printer commands (ZPL, EPL) to the named printer as one print job.</summary>
        Public Shared Sub SendRaw(printerName As String, data As Byte(), documentName As String)
            CheckPrinter(printerName)
            Try
                If Global.PrinterSpool.SpoolFolder.Has(printerName) Then
                    Global.PrinterSpool.SpoolFolder.WriteRaw(printerName, data, documentName)
                Else
                    RawPrinter.Send(printerName, data, documentName)
                End If
            Catch ex As Exception When Not TypeOf ex Is PrinterException
                Throw New PrinterException($"Printing on ""{printerName}"" failed: {ex.Message}", ex)
            End Try
        End Sub

#End Region

    End Class

    ''' <summary>Raw print jobs through the Windows print spooler (winspool.drv).</summary>
    Friend Class RawPrinter

        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
        Private Class DOCINFO
            Public pDocName As String
            Public pOutputFile As String
            Public pDataType As String
        End Class

        Private Declare Unicode Function OpenPrinter Lib "winspool.drv" Alias "OpenPrinterW" (printerName As String, ByRef handle As IntPtr, defaults As IntPtr) As Boolean
        Private Declare Function ClosePrinter Lib "winspool.drv" (handle As IntPtr) As Boolean
        Private Declare Unicode Function StartDocPrinter Lib "winspool.drv" Alias "StartDocPrinterW" (handle As IntPtr, level As Integer, <[In]> docInfo As DOCINFO) As Boolean
        Private Declare Function EndDocPrinter Lib "winspool.drv" (handle As IntPtr) As Boolean
        Private Declare Function StartPagePrinter Lib "winspool.drv" (handle As IntPtr) As Boolean
        Private Declare Function EndPagePrinter Lib "winspool.drv" (handle As IntPtr) As Boolean
        Private Declare Function WritePrinter Lib "winspool.drv" (handle As IntPtr, bytes As Byte(), count As Integer, ByRef written As Integer) As Boolean

        Public Shared Sub Send(printerName As String, data As Byte(), documentName As String)
            Dim handle As IntPtr
            If Not OpenPrinter(printerName, handle, IntPtr.Zero) Then Throw New PrinterException($"The printer ""{printerName}"" could not be opened.")
            Try
                Dim written As Integer
                If Not StartDocPrinter(handle, 1, New DOCINFO With {.pDocName = documentName, .pDataType = "RAW"}) Then Throw New PrinterException("The print job could not be started.")
                Try
                    StartPagePrinter(handle)
                    WritePrinter(handle, data, data.Length, written)
                    EndPagePrinter(handle)
                Finally
                    EndDocPrinter(handle)
                End Try
                If written <> data.Length Then Throw New PrinterException("The printer did not take the whole job.")
            Finally
                ClosePrinter(handle)
            End Try
        End Sub
    End Class

End Namespace
