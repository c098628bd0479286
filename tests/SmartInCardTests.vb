''' <summary>
''' Checks the command strings SmartInCard builds for login, logout and activation from the
''' terminal's values, and the LFS command names used when iIncardType is 3.
''' </summary>
<TestFixture>
Public Class SmartInCardTests
    ''' <summary>
    ''' SmartInCard.Instance is shared, so these values stay set after the test; the type is put
    ''' back to 0 at the end of the type 3 test.
    ''' </summary>
    Private Function Card(ByVal type As Integer) As SmartInCard
        Dim c As SmartInCard = SmartInCard.Instance
        c.iIncardType = type
        c.MerchantID = "M1"
        c.TerminalID = "T1"
        c.SecureCode = "S1"
        c.MacAddress = "AA"
        Return c
    End Function

    <Test>
    Public Sub CommandsCarryTheTerminalsValues()
        Dim c As SmartInCard = Card(0)
        c.BuildCommandLogin()
        ' Only the login command ends with xml1json0=0.
        Assert.That(c.IncardCommandText, [Is].EqualTo("command=INLogiN&merchantID=M1&terminalID=T1&PosType=SMART&PosCode=" & SmartInCard.PosCode & "&secureCode=S1&MACID=AA&xml1json0=0"))
        c.BuildCommandLogOut()
        Assert.That(c.IncardCommandText, [Is].EqualTo("command=INLogOut&merchantID=M1&terminalID=T1&PosType=SMART&PosCode=" & SmartInCard.PosCode & "&secureCode=S1&MACID=AA"))
        c.BuildCommandActivate("M2", "T2", "X")
        Assert.That(c.IncardCommandText, [Is].EqualTo("command=INActivatE&merchantID=M2&terminalID=T2&PosType=SMART&PosCode=" & SmartInCard.PosCode & "&secureCode=X&MACID=AA"))
    End Sub

    <Test>
    Public Sub TypeThreeUsesTheLfsNames()
        Dim c As SmartInCard = Card(3)
        c.BuildCommandLogin()
        Assert.That(c.IncardCommandText, Does.StartWith("command=LFSLogin&"))
        c.BuildCommandActivate("M2", "T2", "X")
        Assert.That(c.IncardCommandText, Does.StartWith("command=LFSActivate&"))
        ' Logout keeps its IN name even for type 3.
        Assert.That(c.GetIncardCommandName(SmartInCard.IncardCommandName.Logout), [Is].EqualTo("INLogOut"))
        c.iIncardType = 0
    End Sub
End Class
