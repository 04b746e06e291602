''' <summary>
''' Checks Wave by running one method on a fresh instance and reading the public fields it leaves
''' behind. Newton fills L, Get_BJN fills bjn, Get_BYN fills byn, and Force fills Fmax and FImax.
''' Bad input is detected through a fixed value left in the result field and a text in mess. Force
''' is given the kd and k that the same Wave holds after Newton, so Newton has to run first on that
''' instance.
''' </summary>
Public Class WaveTests
    <Theory>
    <InlineData(10, 8, 70.8537)>
    <InlineData(50, 5, 38.993)>
    <InlineData(1000, 2, 6.2389)>
    Public Sub NewtonSolvesTheDispersionRelationInEachBranch(d As Double, t As Double, length As Double)
        Dim w As New Wave
        w.Newton(d, t)
        Assert.Equal(length, w.L, 3)
    End Sub

    <Fact>
    Public Sub GetBJNGivesJnAndRejectsBadInput()
        Dim w As New Wave
        ' These are J0, J1 and J2 at x = 2, in the order n = 0, 1, 2, and they are compared to 8
        ' places.
        Dim expected() As Double = {0.2238907791, 0.5767248078, 0.3528340286}
        For n As Integer = 0 To 2
            w.Get_BJN(n, 2)
            Assert.Equal(expected(n), w.bjn, 8)
        Next
        ' At x = 0 only n = 0 gives exactly 1. A negative n gives 0 and sets mess, so bjn alone
        ' cannot tell that result from a true zero.
        w.Get_BJN(0, 0)
        Assert.Equal(1.0, w.bjn)
        w.Get_BJN(-1, 2)
        Assert.Equal(0.0, w.bjn)
        Assert.Equal("bjn error n<0", w.mess)
    End Sub

    <Theory>
    <InlineData(0, 2, 0.5103756726, 8)>
    <InlineData(1, 1, -0.7812128213, 8)>
    <InlineData(1, 3.9, 0.4078200195, 8)>
    <InlineData(2, 3, -0.1604003935, 8)>
    <InlineData(0, 4.5, -0.1947050086, 6)>
    <InlineData(2, 6, 0.2298579025, 6)>
    Public Sub GetBYNGivesYnInBothBranches(n As Integer, x As Double, yn As Double, places As Integer)
        Dim w As New Wave
        w.Get_BYN(n, x)
        Assert.Equal(yn, w.byn, places)
    End Sub

    <Fact>
    Public Sub GetBYNLeavesItsFlagOnBadInput()
        Dim w As New Wave
        w.Get_BYN(-1, 2)
        ' For n < 0, byn is left at -1.0E+30. An input of x = 0 leaves the same value, but mess is
        ' not checked in that case.
        Assert.Equal(-1.0E+30, w.byn)
        Assert.Equal("byn error n<0", w.mess)
        w.Get_BYN(0, 0)
        Assert.Equal(-1.0E+30, w.byn)
    End Sub

    <Theory>
    <InlineData(10, 2, 8, 60, 7456.41, 40459.68)>
    <InlineData(1000, 1, 2, 1, 7.94, 7.92)>
    Public Sub ForceGivesTheTotalAndInertiaPeaks(d As Double, h As Double, t As Double, dia As Double, total As Double, inertia As Double)
        Dim w As New Wave
        w.Newton(d, t)
        ' The last three arguments, 50, 50 and 2.0, equal the defaults that Form1 restores after
        ' its reset.
        w.Force(h, t, dia, w.kd, w.k, 50, 50, 2.0)
        Assert.Equal(total, w.Fmax, 2)
        Assert.Equal(inertia, w.FImax, 2)
    End Sub
End Class
