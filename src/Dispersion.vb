''' <summary>
''' Computes linear water-wave properties by solving the dispersion relation with Newton's method,
''' and evaluates the surface elevation of two superposed wave trains. Newton writes its results
''' into the public fields k, L, C and Cg, and its d and T parameters shadow the same-named fields,
''' which it leaves unchanged. GetZ does not depend on Newton and leaves its result in retZ, which
''' callers read after each call.
''' </summary>
Public Class Dispersion
    Public k As Double '波数
    Public L As Double '波長
    Public C As Double '位相速度
    Public Cg As Double
    Public d As Double
    Public H As Double
    Public T As Double
    Public ep As Double
    Public time As Double

    Sub Newton(d As Double, T As Double)
        Dim PI As Double = Math.PI
        Dim A As Double 'k0hの近似値
        Dim h0 As Double
        Dim kh As Double 'A の依存変数

        h0 = 100

        Dim ch As Double
        Dim zi(20) As Double
        Dim sh As Double

        '========k0h　計算========
        A = ((2 * PI * d) / (9.8 * T * T / (2 * PI)))

        ' Above 100, tanh(kh) is effectively 1, so kh is taken as A without iterating.
        If A > h0 Then
            zi(0) = A
        ElseIf A < 1 Then
            ' For small A, tanh(kh) ≈ kh, so sqrt(A) is a close starting guess.
            zi(0) = Math.Sqrt(A)
            Dim tolerance As Double = 0.00001
            Dim change As Double = 10

            Do While Math.Abs(change) > tolerance

                sh = Math.Sinh(zi(0))
                ch = Math.Cosh(zi(0)) / sh

                ' This is a Newton step on f(z) = z − A·coth(z), whose derivative is 1 + A(coth²z
                ' − 1); its root satisfies z·tanh(z) = A.
                zi(1) = zi(0) - (zi(0) - A * ch) / (1 + A * (ch * ch - 1))

                ' The loop stops once the relative change between successive guesses falls to 1e-5
                ' or below.
                change = 1 - zi(1) / zi(0)
                zi(0) = zi(1)
            Loop

        Else
            zi(0) = A

            Dim tolerance As Double = 0.00001
            Dim change As Double = 10

            Do While Math.Abs(change) > tolerance

                sh = Math.Sinh(zi(0))
                ch = Math.Cosh(zi(0)) / sh

                zi(1) = zi(0) - (zi(0) - A * ch) / (1 + A * (ch * ch - 1))

                change = 1 - zi(1) / zi(0)
                zi(0) = zi(1)

            Loop
        End If
        '==========================
        kh = zi(0)

        L = (2 * PI * d) / kh
        C = (2 * PI * d) / T / kh

        Dim sh2A As Double = Math.Sinh(2 * kh)
        ' As kh grows, 2kh/sinh(2kh) tends to 0, so Cg tends to C/2; as kh tends to 0, Cg tends to
        ' C.
        Cg = C / 2 * (1 + ((2 * kh) / sh2A))

        k = kh / d

    End Sub

    ''' <summary>
    ''' This field is overwritten on every GetZ call.
    ''' </summary>
    Public retZ As Double
    Sub GetZ(x As Double, y As Double, T1 As Double, k1 As Double, H1 As Double, theta1 As Double, phase1 As Double,
                       T2 As Double, k2 As Double, H2 As Double, theta2 As Double, phase2 As Double, time As Double)
        Dim PI As Double = Math.PI

        ' Angular frequency is 2π/T, and the time parameter shadows the time field.
        Dim omegaTime1 As Double = 2 * PI / T1 * time
        Dim omegaTime2 As Double = 2 * PI / T2 * time

        ' Each train has amplitude H/2 and travels at direction angle theta (radians).
        retZ = H1 / 2 * Math.Cos(k1 * x * Math.Cos(theta1) + k1 * y * Math.Sin(theta1) - omegaTime1 + phase1) +
            H2 / 2 * Math.Cos(k2 * x * Math.Cos(theta2) + k2 * y * Math.Sin(theta2) - omegaTime2 + phase2)

    End Sub

    Public retPos As Point

    Public x As Double
    Public pt As Point
    Public Vector As Point
    Public Cpt As Point
    Public Ipos As Point

End Class
