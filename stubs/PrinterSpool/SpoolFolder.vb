' Stands in for the printers of this machine and the operating system's print spooler (the Windows
' spooler's raw jobs, and the printer a System.Drawing.Printing document goes to). A printer here
' is a folder under the spool folder named by the environment variable RB_PRINTER_SPOOL; every job
' sent to it is kept there as a file: raw commands (ZPL, EPL) as job-NNNN.prn, a document as one
' job-NNNN-page-N.png per page, drawn at 200 dpi on a Letter page. Compiled into ReceiveBridge.
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection

Namespace Global.PrinterSpool

    Public Class SpoolFolder

        ''' <summary>The spool folder (RB_PRINTER_SPOOL), or Nothing when the stand-in is not in use.</summary>
        Public Shared ReadOnly Property Root As String
            Get
                Dim folder = Environment.GetEnvironmentVariable("RB_PRINTER_SPOOL")
                Return If(String.IsNullOrEmpty(folder) OrElse Not Directory.Exists(folder), Nothing, folder)
            End Get
        End Property

        ''' <summary>The stand-in printers: the folders in the spool folder.</summary>
        Public Shared Function Printers() As List(Of String)
            If Root Is Nothing Then Return New List(Of String)
            Return Directory.GetDirectories(Root).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(n) n).ToList()
        End Function

        Public Shared Function Has(printerName As String) As Boolean
            Return Printers().Contains(printerName)
        End Function

        ''' <summary>Keeps a raw job; the file's path.</summary>
        Public Shared Function WriteRaw(printerName As String, data As Byte(), documentName As String) As String
            Dim file = NextJob(printerName) & ".prn"
            IO.File.WriteAllBytes(file, data)
            Console.WriteLine("printer {0}: {1} ({2} bytes) -> {3}", printerName, documentName, data.Length, file)
            Return file
        End Function

        ''' <summary>Draws the document's pages as the printer would, and keeps each as a PNG file; their paths.</summary>
        Public Shared Function Render(printerName As String, doc As PrintDocument) As List(Of String)
            Const DOTS_PER_INCH As Integer = 200
            Dim job = NextJob(printerName)
            Dim files As New List(Of String)
            Dim pageBounds As New Rectangle(0, 0, 850, 1100)
            Dim marginBounds As New Rectangle(50, 50, 750, 1000)
            ' The document's own OnBeginPrint, OnPrintPage and OnEndPrint raise its events, as
            ' PrintDocument.Print does once a printer has taken the job.
            Dim raise = Sub(name As String, args As Object) GetType(PrintDocument).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(doc, {args})
            raise("OnBeginPrint", New PrintEventArgs())
            Dim more = True
            While more
                Using page As New Bitmap(pageBounds.Width * DOTS_PER_INCH \ 100, pageBounds.Height * DOTS_PER_INCH \ 100)
                    page.SetResolution(DOTS_PER_INCH, DOTS_PER_INCH)
                    Using g = Graphics.FromImage(page)
                        g.Clear(Color.White)
                        g.ScaleTransform(DOTS_PER_INCH / 100.0F, DOTS_PER_INCH / 100.0F)
                        Dim e As New PrintPageEventArgs(g, marginBounds, pageBounds, New PageSettings())
                        raise("OnPrintPage", e)
                        more = e.HasMorePages AndAlso Not e.Cancel
                    End Using
                    Dim file = $"{job}-page-{files.Count + 1}.png"
                    page.Save(file, ImageFormat.Png)
                    files.Add(file)
                End Using
            End While
            raise("OnEndPrint", New PrintEventArgs())
            Console.WriteLine("printer {0}: {1} ({2} pages) -> {3}", printerName, doc.DocumentName, files.Count, String.Join(", ", files))
            Return files
        End Function

        ''' <summary>The path of the printer's next job, without the extension: job-0001, job-0002, ...</summary>
        Private Shared Function NextJob(printerName As String) As String
            SyncLock GetType(SpoolFolder)
                Dim folder = Path.Combine(Root, printerName)
                Dim numbers = Directory.GetFiles(folder, "job-*").Select(Function(f) CInt(Path.GetFileName(f).Substring(4, 4))).ToList()
                Return Path.Combine(folder, $"job-{If(numbers.Count = 0, 0, numbers.Max()) + 1:0000}")
            End SyncLock
        End Function
    End Class

End Namespace
