Public Class RegisterTests
    <Fact>
    Public Sub RegsSetterKeepsValueInCache()
        Dim part As New CALVERIO()
        part.EnComm = False
        part.regs(1) = 186
        Assert.Equal(CByte(186), part.regs(1))
    End Sub
End Class
