Public Class Dispersion
    Sub New()
    End Sub

    Public k As Double '波数
    Public L As Double '波長
    Public C As Double '位相速度
    Public Cg As Double
    Public d As Double
    Public H As Double
    Public T As Double
    Public ep As Double
    Public time As Double

    ''' <summary>
    ''' d and T must be positive; d = 0 makes A zero, and sinh(0) then ends up as a divisor.
    ''' </summary>
    Sub Newton(d As Double, T As Double)
        Dim PI As Double = Math.PI
        Dim A As Double 'k0hの近似値
        Dim h0 As Double
        Dim g As Double 'A の依存変数

        h0 = 100

        Dim ch As Double
        Dim zi(20) As Double
        Dim sh As Double

        '========k0h　計算========
        A = ((2 * PI * d) / (9.8 * T * T / (2 * PI)))

        ' A is the deep-water kh, 2πd/(9.8T²/2π). Above 100, tanh(kh) is 1 in double precision, so
        ' kh = A is used without iterating. E.g. d=1000, T=5: A≈161, k≈0.161, C≈7.8, Cg≈C/2.
        If A > h0 Then
            zi(0) = A
        ElseIf A < 1 Then
            ' Below 1, the shallow-water root √A is the closer start.
            zi(0) = Math.Sqrt(A)
            Dim losa As Double = 0.00001
            Dim chosa As Double = 10

            Do While Math.Abs(chosa) > losa

                sh = Math.Sinh(zi(0))
                ch = Math.Cosh(zi(0)) / sh

                ' Newton step on f(z) = z − A·coth z, whose root is kh. Stops when the relative
                ' change drops under 1e-5.
                zi(0 + 1) = zi(0) - (zi(0) - A * ch) / (1 + A * (ch * ch - 1))

                chosa = 1 - zi(0 + 1) / zi(0)
                zi(0) = zi(0 + 1)
            Loop

        Else
            zi(0) = A

            Dim losa As Double = 0.00001
            Dim chosa As Double = 10

            Do While Math.Abs(chosa) > losa

                sh = Math.Sinh(zi(0))
                ch = Math.Cosh(zi(0)) / sh

                zi(0 + 1) = zi(0) - (zi(0) - A * ch) / (1 + A * (ch * ch - 1))

                chosa = 1 - zi(0 + 1) / zi(0)
                zi(0) = zi(0 + 1)

            Loop
        End If
        '==========================
        g = zi(0)

        L = (2 * PI * d) / g
        C = (2 * PI * d) / T / g

        Dim sh2A As Double = Math.Sinh(2 * g)
        Cg = C / 2 * (1 + ((2 * g) / sh2A))

        k = g / d

    End Sub

    Public retZ As Double
    Sub GetZ(x As Double, y As Double, T1 As Double, k1 As Double, H1 As Double, omega1 As Double, phase1 As Double,
                       T2 As Double, k2 As Double, H2 As Double, omega2 As Double, phase2 As Double, time As Double)
        Dim PI As Double = Math.PI
        Dim omega8 As Double = 2 * PI / T1
        Dim omega10 As Double = 2 * PI / T

        Dim s As Double

        Dim g8 As Double = 2 * PI / T1 * time
        Dim g10 As Double = 2 * PI / T2 * time

        ' Each train has amplitude H/2 and travels at direction angle omega (radians).
        s = H1 / 2 * Math.Cos(k1 * x * Math.Cos(omega1) + k1 * y * Math.Sin(omega1) - g8 + phase1) +
            H2 / 2 * Math.Cos(k2 * x * Math.Cos(omega2) + k2 * y * Math.Sin(omega2) - g10 + phase2)

        retZ = s

    End Sub

    Public retPos As Point

    Public x As Double
    Public pt As Point
    Public Vector As Point
    Public Cpt As Point
    Public Ipos As Point

End Class
