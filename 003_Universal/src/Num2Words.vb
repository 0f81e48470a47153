Imports System.Globalization
Imports Humanizer
''' <summary>
''' An amount in words for bills and vouchers, e.g. 1250.5 gives "One Thousand Two Hundred and
''' Fifty Rupees and Fifty Paise"; callers add " Only/-" themselves. The words come from the
''' Humanizer package.
''' </summary>
Public Class Num2Words
    Public Function ConvertNumberToWords(ByVal amount As Double) As String
        Dim en As New CultureInfo("en")
        Dim rupees As Long = Math.Floor(Math.Abs(amount))
        Dim paise As Integer = Math.Round((Math.Abs(amount) - rupees) * 100)
        If paise = 100 Then rupees += 1 : paise = 0
        Dim words As String = rupees.ToWords(en).Transform([To].TitleCase) & " Rupees"
        If paise > 0 Then words = words & " and " & paise.ToWords(en).Transform([To].TitleCase) & " Paise"
        Return words
    End Function
End Class
