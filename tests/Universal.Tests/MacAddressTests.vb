Public Class MacAddressTests
    ' The licence checks (Trial, Activation1) compare this value with the registered machine.
    <Fact>
    Public Sub GetMacAddressGivesTheSameHexAddressEachTime()
        Dim mac As New Universal.MacAddress()
        Dim first As String = mac.getMacAddress()
        Assert.Matches("^[0-9A-F]*$", first)
        Assert.Equal(first, mac.getMacAddress())
    End Sub
End Class
