' Expected values come from ω² = g·k·tanh(k·d) with g = 9.8, solved outside the program.
Public Class DispersionTests

    <Fact>
    Public Sub Newton_DeepWater_TakesDeepWaterNumber()
        Dim wave As New Dispersion
        wave.Newton(1000, 5)
        ' tanh(k·d) = 1, so ω² = g·k
        Assert.Equal((2 * Math.PI / 5) ^ 2 / 9.8, wave.k, 6)
        Assert.Equal(wave.C / 2, wave.Cg, 6)
    End Sub

    <Fact>
    Public Sub Newton_ShallowWater_LengthNearLongWaveLimit()
        Dim wave As New Dispersion
        wave.Newton(1, 10)
        ' T·√(g·d) = 31.305 in the long-wave limit
        Assert.Equal(31.0946, wave.L, 3)
    End Sub

    <Fact>
    Public Sub Newton_Intermediate_SolvesDispersionRelation()
        Dim wave As New Dispersion
        wave.Newton(10, 8)
        Assert.Equal(70.8537, wave.L, 3)
        Assert.Equal(8.8567, wave.C, 3)
        Assert.Equal((2 * Math.PI / 8) ^ 2, 9.8 * wave.k * Math.Tanh(wave.k * 10), 6)
    End Sub

    <Fact>
    Public Sub GetZ_SumsIncidentAndReverseTrains()
        Dim wave As New Dispersion
        Dim x As Double = 40, y As Double = -25, t As Double = 1.3
        wave.GetZ(x, y, 8, 0.0887, 1, 0.5, 0.2, 6, 0.1299, 1.5, -0.5, 0.1, t)
        ' both trains advance with −ωt, each toward its own direction angle
        Dim expected As Double =
            1 / 2 * Math.Cos(0.0887 * x * Math.Cos(0.5) + 0.0887 * y * Math.Sin(0.5) - 2 * Math.PI / 8 * t + 0.2) +
            1.5 / 2 * Math.Cos(0.1299 * x * Math.Cos(-0.5) + 0.1299 * y * Math.Sin(-0.5) - 2 * Math.PI / 6 * t + 0.1)
        Assert.Equal(expected, wave.retZ, 12)
    End Sub

End Class
