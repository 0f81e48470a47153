Imports System.Drawing.Printing

''' <summary>
''' What every PrintPage handler calls first, so that a page is laid out in hundredths of an inch
''' on every platform.
''' </summary>
Public Module PrintScale
    ''' <summary>
    ''' Mono draws a printed page's hundredths of an inch as points (1/72 inch), so the page came out
    ''' 100/72 too large and its right side fell off; there the page is scaled back to its size.
    ''' Mono keeps one Graphics for all the pages of a job, so the scale is set anew on each page.
    ''' A preview, and printing on .NET, already draw to size.
    ''' </summary>
    Public Sub scalepage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        If Type.GetType("Mono.Runtime") Is Nothing OrElse CType(sender, PrintDocument).PrintController.IsPreview Then Exit Sub
        e.Graphics.ResetTransform()
        e.Graphics.ScaleTransform(0.72F, 0.72F)
    End Sub
End Module
