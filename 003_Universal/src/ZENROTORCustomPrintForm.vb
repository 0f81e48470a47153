Imports System.Drawing.Printing
Imports System.Globalization

Namespace ZENROTORCustomPrintForm
    ''' <summary>
    ''' Receipt paper of a custom length for the roll printer. Here the printers are CUPS queues,
    ''' so the size is set as the default printer's default media through CUPS's own lpoptions
    ''' ("Custom.WxHmm"); the next print job on that printer comes out on paper of that size.
    ''' </summary>
    Public Module ZENROTORCustomPrintForm
        ''' <summary>
        ''' paperName is the name the bill forms look the size up by; widthMm and heightMm are the
        ''' paper's size in millimetres.
        ''' </summary>
        Public Sub AddCustomPaperSizeToDefaultPrinter(ByVal paperName As String, ByVal widthMm As Single, ByVal heightMm As Single)
            Dim printer As String = New PrinterSettings().PrinterName
            Dim media As String = String.Format(CultureInfo.InvariantCulture, "Custom.{0:0.##}x{1:0.##}mm", widthMm, heightMm)
            Dim p As Process = Process.Start(New ProcessStartInfo("lpoptions", "-p """ & printer & """ -o media=" & media) With {.UseShellExecute = False, .CreateNoWindow = True})
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("The paper size " & paperName & " could not be set on " & printer & ".")
        End Sub
    End Module
End Namespace
