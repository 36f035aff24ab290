''' <summary>
''' Checks the Model's enzyme kinetics steps and its probability relaxation, starting from the
''' concentrations that Reaction builds.
''' </summary>
Public Class ModelTests
    Private Shared Function Reaction() As Model
        Return New Model With {.Etot = 0.2, .Ezm = 0.1, .ESc = 0.1, .Sbs = 10, .Prd = 1}
    End Function

    <Fact>
    Public Sub EnzymeReactionConservesUntilAClampApplies()
        Dim m = Reaction()
        For i = 1 To 100
            m.EnzymeReaction(0.01)
            ' Each step moves amounts between substrate and product and between free and bound
            ' enzyme. The totals 11 and 0.2 therefore hold until a clamp lifts a zero to
            ' minimumConc.
            Assert.Equal(11.0, m.Sbs + m.Prd, 9)
            Assert.Equal(0.2, m.Ezm + m.ESc, 12)
        Next
        m.Sbs = 0
        m.EnzymeReaction(0.01)
        Assert.Equal(m.minimumConc, m.Sbs)
        m.ESc = 0 : m.Prd = 0
        m.EnzymeReaction(0.01)
        Assert.Equal(m.minimumConc, m.ESc)
        Assert.Equal(m.minimumConc, m.Prd)
    End Sub

    <Fact>
    Public Sub EulerNIReusesTheLastDerivatives()
        Dim m = Reaction()
        m.EnzymeReaction(0.01)
        Dim dES = m.dESdt, dSbs = m.dSbsdt, sbs = m.Sbs, prd = m.Prd, esc = m.ESc
        ' The step applies the saved dESdt and dSbsdt directly, so product falls by exactly what
        ' substrate gains.
        m.EulerNI(0.5)
        Assert.Equal(esc + dES * 0.5, m.ESc, 12)
        Assert.Equal(sbs + dSbs * 0.5, m.Sbs, 12)
        Assert.Equal(prd - dSbs * 0.5, m.Prd, 12)
        Assert.Equal(0.2 - m.ESc, m.Ezm, 12)
        Assert.Equal(dSbs, m.dSbsdt)
    End Sub

    <Fact>
    Public Sub DeltaProbabilityRelaxesTowardTheForwardShare()
        Dim dab As Double
        Call New Model().deltaprobability(dab, 1, 0, 3, 1, 0.1)
        ' 3 / (3 + 1) = 0.75 is the share reached and 1 / (3 + 1) = 0.25 the time constant. dab
        ' comes back through its ByRef argument.
        Assert.Equal(0.75 * (1 - Math.Exp(-0.1 / 0.25)), dab, 12)
    End Sub
End Class
