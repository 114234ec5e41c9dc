''' <summary>
''' Reads wave, view and grid settings from text boxes and draws a perspective wireframe of a
''' surface whose heights come from Dispersion.GetZ. Dispersion.Newton is called once per period,
''' and the values it leaves are shown in the result boxes. Button1 draws one frame. Button2 redraws
''' the surface in a loop, advancing the time field each frame. Button6 clears the picture and
''' resets the inputs. The graphics object, pen, loop indices and projection terms are form-level
''' fields, so every handler reads and overwrites the same state.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Each draw handler disposes and recreates this. Lines drawn through it are not kept by the
    ''' picture box, so a repaint can erase them.
    ''' </summary>
    Dim g As Graphics
    Dim pen As New Pen(Color.Blue)
    ''' <summary>
    ''' i and j are fields, so the sampling loop and the drawing loops in every handler share the
    ''' same column and row indices.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer
    Dim x As Double
    Dim y As Double
    Dim Xe As Double
    Dim Ye As Double
    Dim Ze As Double
    Dim xx As Double
    Dim yy As Double
    ''' <summary>
    ''' Screen centre of the picture box. A projected point with zero view coordinates lands here.
    ''' </summary>
    Dim Sx0, Sy0 As Integer
    Dim Sx, Sy As Integer
    ''' <summary>
    ''' Sine and cosine of minus Theta, used for the first rotation of each grid point.
    ''' </summary>
    Dim STheta, CTheta As Double
    Dim ix As Integer
    Dim iy As Integer
    Dim R, Dummy As Double
    Dim NN As Integer
    ''' <summary>
    ''' Each height from GetZ is multiplied by this before projection, so the surface relief is
    ''' drawn ten times larger relative to horizontal grid distances.
    ''' </summary>
    Dim ratio As Double = 10.0
    ''' <summary>
    ''' Only Button2 advances this. Because it is a field, it persists between clicks, and Button1
    ''' draws at whatever time the animation last reached.
    ''' </summary>
    Dim time As Double
    Dim retZ As Double
    Dim SinTheta, CosTheta As Double
    Dim SinPhi, CosPhi As Double


    ''' <summary>
    ''' Both draw handlers create g themselves, so drawing does not depend on this method having
    ''' run.
    ''' </summary>
    Private Sub Form_Load()
        g = PictureBox1.CreateGraphics

    End Sub

    ''' <summary>
    ''' Draws one frame: parse the inputs, solve for both periods, sample and project the grid, draw
    ''' its border, then draw interior lines with a floating-horizon test.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        '計算波長、波速、群速度
        Dim k1 As Double
        Dim k2 As Double
        '顯示波動
        Dim dx, dy As Integer
        Dim WaveType, dep, Theta, phi As Double
        Dim Thet1 As Double
        Dim Thet2 As Double
        Dim Le, Ls As Integer
        Dim height, period As Double
        Dim height2, per2 As Double
        Dim phase1, phase2 As Double
        Dim W, L1 As Integer
        Dim Xp, Yp, Up, Vp As Integer
        Dim U(), V() As Integer
        Dim Xs(,), Ys(,) As Integer
        Dim ht, wt As Integer

        ' The previous graphics object is released before a new one replaces it.
        If g IsNot Nothing Then g.Dispose()
        g = PictureBox1.CreateGraphics
        ' Integer.Parse throws FormatException on blank or non-numeric text. dx and dy divide the
        ' picture size and step the sampling loops, so they must be positive.
        dx = Integer.Parse(Xdis.Text)
        dy = Integer.Parse(Ydis.Text)

        Le = Integer.Parse(Lee.Text)
        Ls = Integer.Parse(Lss.Text)
        Theta = Double.Parse(Thetaa.Text)
        phi = Double.Parse(Phii.Text)
        ' Parsed as Double, but only the values 1, 2 and 3 select interior lines. Any other value
        ' draws just the border.
        WaveType = Double.Parse(Wtype.Text)


        dep = Double.Parse(Depth.Text)
        Thet1 = Double.Parse(incident1.Text)
        Thet2 = Double.Parse(incident2.Text)
        period = Double.Parse(period1.Text)
        height = Double.Parse(Wheight1.Text)
        per2 = Double.Parse(period2.Text)
        height2 = Double.Parse(Wheight2.Text)
        phase1 = Double.Parse(phasee1.Text)
        phase2 = Double.Parse(phasee2.Text)

        Dim wave As New Dispersion
        wave.Newton(dep, period)
        Freq1.Text = wave.k.ToString("f3")
        Length1.Text = wave.L.ToString("f3")
        velocity1.Text = wave.C.ToString("f3")
        group1.Text = wave.Cg.ToString("f3")
        dToL1.Text = (dep / wave.L).ToString("f3")

        ' Copied out here because the next Newton call on the same object replaces k.
        k1 = wave.k

        wave.Newton(dep, per2)
        Freq2.Text = wave.k.ToString("f3")
        Length2.Text = wave.L.ToString("f3")
        velocity2.Text = wave.C.ToString("f3")
        group2.Text = wave.Cg.ToString("f3")
        dToL2.Text = (dep / wave.L).ToString("f3")

        k2 = wave.k

        ' Degrees become radians: 30 becomes about 0.5236.
        Theta = (Math.PI * Theta) / 180
        phi = (Math.PI * phi) / 180
        Thet1 = (Math.PI * Thet1) / 180
        phase1 = (Math.PI * phase1) / 180
        Thet2 = (Math.PI * Thet2) / 180
        phase2 = (Math.PI * phase2) / 180

        ht = PictureBox1.Height
        wt = PictureBox1.Width
        ' Width / 2.0 is a Double and is rounded when stored in an Integer, for example 401 / 2.0
        ' = 200.5 becomes 200.
        Sx0 = PictureBox1.Width / 2.0
        Sy0 = PictureBox1.Height / 2.0

        SinTheta = Math.Sin(Theta)
        SinPhi = Math.Sin(phi)
        CosTheta = Math.Cos(Theta)
        CosPhi = Math.Cos(phi)
        STheta = Math.Sin(-1 * Theta)
        CTheta = Math.Cos(-1 * Theta)

        ' Number of grid steps across and down: with wt = 400 and dx = 5, W = 80. The sampling
        ' loop reaches i = W + 1, which is why the arrays are sized W + 1 and L1 + 1.
        W = wt / dx
        L1 = ht / dy
        ReDim Xs(W + 1, L1 + 1)
        ReDim Ys(W + 1, L1 + 1)
        ' One slot per pixel column, 0 through wt, holding the floating-horizon bounds.
        ReDim U(wt)
        ReDim V(wt)

        ' With wt = 400 and dx = 5, ix = 0 gives i = 1 and x = 200, and ix = 400 gives i = 81 and
        ' x = -200. The grid is centred on the origin, with x decreasing to the right.
        For ix = 0 To wt Step dx
            i = 1 + ix / dx
            x = wt / 2 - ix
            For iy = 0 To ht Step dy
                j = 1 + iy / dy
                y = ht / 2 - iy

                wave.GetZ(x, y, period, k1, height, Thet1, phase1, per2, k2, height2, Thet2, phase2, time)
                retZ = wave.retZ * ratio

                ' Rotates the grid point about the origin by minus Theta. Algebraically, xx = x
                ' cos Theta + y sin Theta.
                xx = x * CTheta - y * STheta
                yy = x * STheta + y * CTheta
                ' phi tilts the view. The scaled height enters only Ye and Ze, and Le pushes every
                ' point away from the eye along Ze.
                Xe = -1 * xx * SinTheta + yy * CosTheta
                Ye = -1 * xx * CosTheta * CosPhi - yy * SinTheta * CosPhi + retZ * SinPhi
                Ze = -1 * xx * CosTheta * SinPhi - yy * SinTheta * SinPhi - retZ * CosPhi + Le
                ' Perspective divide scaled by Ls. At x = y = 0 with zero height, Xe = Ye = 0 and
                ' Ze = Le, so the point maps to (Sx0, Sy0). Ze must stay positive, and a Ze near
                ' zero gives a quotient too large for the Integer conversion.
                Sx = Sx0 + Ls * Xe / Ze
                Sy = Sy0 - Ls * Ye / Ze
                Xs(i, j) = Sx
                Ys(i, j) = Sy
            Next
        Next

        ' The four edges (rows 1 and L1, columns 1 and W) are drawn unconditionally, before the
        ' hidden-line test and without updating U or V.
        pen.Color = Color.Blue
        For i = 1 To W - 1
            Xp = Xs(i, L1)
            Yp = Ys(i, L1)
            Up = Xs(i + 1, L1)
            Vp = Ys(i + 1, L1)
            g.DrawLine(pen, Xp, Yp, Up, Vp)

            Xp = Xs(i, 1)
            Yp = Ys(i, 1)
            Up = Xs(i + 1, 1)
            Vp = Ys(i + 1, 1)
            g.DrawLine(pen, Xp, Yp, Up, Vp)
        Next
        For j = 1 To L1 - 1
            Xp = Xs(W, j)
            Yp = Ys(W, j)
            Up = Xs(W, j + 1)
            Vp = Ys(W, j + 1)
            g.DrawLine(pen, Xp, Yp, Up, Vp)

            Xp = Xs(1, j)
            Yp = Ys(1, j)
            Up = Xs(1, j + 1)
            Vp = Ys(1, j + 1)
            g.DrawLine(pen, Xp, Yp, Up, Vp)
        Next


        ' Resets the horizon for this frame: U starts at 0 and V at the picture height.
        For i = 0 To wt
            U(i) = 0
            V(i) = PictureBox1.Height

        Next

        pen.Color = Color.Blue

        ' Type 1 joins neighbours in j, drawing one line per grid column.
        If WaveType = 1 Then
            For i = 1 To W
                For j = 1 To L1 - 1
                    Xp = Xs(i, j)
                    Yp = Ys(i, j)
                    Up = Xs(i, j + 1)
                    Vp = Ys(i, j + 1)

                    ' Up is a screen x-coordinate used as an index into U and V, so it must fall
                    ' within 0..wt, the picture's width, or the lookup throws.
                    If (Vp < V(Up)) Or (Vp > U(Up)) Then
                        ' After a drawn segment, both bounds at column Up equal Vp. From a fresh
                        ' horizon (U = 0, V = 300), Vp = 150 draws and sets both to 150. A later
                        ' Vp = 150 at that column is skipped, and Vp = 140 draws.
                        V(Up) = Vp
                        U(Up) = Vp
                        g.DrawLine(pen, Xp, Yp, Up, Vp)
                    End If
                Next
            Next
        End If

        ' Type 2 joins neighbours in i, drawing one line per grid row.
        If WaveType = 2 Then
            For j = 1 To L1
                For i = 1 To W - 1
                    Xp = Xs(i, j)
                    Yp = Ys(i, j)
                    Up = Xs(i + 1, j)
                    Vp = Ys(i + 1, j)
                    If (Vp < V(Up)) Or (Vp > U(Up)) Then
                        V(Up) = Vp
                        U(Up) = Vp
                        g.DrawLine(pen, Xp, Yp, Up, Vp)
                    End If
                Next
            Next
        End If

        ' The second pass is tested against the U and V values the first pass left, because
        ' nothing resets them in between.
        If WaveType = 3 Then
            For i = 1 To W
                For j = 1 To L1 - 1
                    Xp = Xs(i, j)
                    Yp = Ys(i, j)
                    Up = Xs(i, j + 1)
                    Vp = Ys(i, j + 1)

                    If (Vp < V(Up)) Or (Vp > U(Up)) Then
                        V(Up) = Vp
                        U(Up) = Vp
                        g.DrawLine(pen, Xp, Yp, Up, Vp)
                    End If
                Next
            Next
            For j = 1 To L1
                For i = 1 To W - 1
                    Xp = Xs(i, j)
                    Yp = Ys(i, j)
                    Up = Xs(i + 1, j)
                    Vp = Ys(i + 1, j)
                    If (Vp < V(Up)) Or (Vp > U(Up)) Then
                        V(Up) = Vp
                        U(Up) = Vp
                        g.DrawLine(pen, Xp, Yp, Up, Vp)
                    End If
                Next
            Next
        End If


    End Sub

    ''' <summary>
    ''' Clears the picture to the form background colour, blanks the results and wave inputs, and
    ''' restores default view settings.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        '重新輸入
        If g IsNot Nothing Then
            g.Clear(Color.FromKnownColor(KnownColor.Control))
        End If
        ' A single space fails Double.Parse, so depth, periods and heights must be re-entered
        ' before Button1 or Button2 can draw again.
        Depth.Text = " "
        Freq1.Text = " "
        Length1.Text = " "
        velocity1.Text = " "
        group1.Text = " "
        period1.Text = " "
        Wheight1.Text = " "
        dToL1.Text = " "


        Freq2.Text = " "
        Length2.Text = " "
        velocity2.Text = " "
        group2.Text = " "
        period2.Text = " "
        Wheight2.Text = " "
        dToL2.Text = " "

        ' Defaults: incidence angles of 30 and -30 degrees, 5-pixel grid steps, view angles of 30
        ' degrees, Le 1000, Ls 800, and line type 1.
        incident1.Text = "30"
        incident2.Text = "-30"

        phasee1.Text = "0.0 "
        phasee2.Text = "0.0 "
        Xdis.Text = "5"
        Ydis.Text = "5"
        Thetaa.Text = "30"
        Phii.Text = "30"
        Lee.Text = "1000"
        Lss.Text = "800"
        Wtype.Text = "1"
    End Sub

    ''' <summary>
    ''' Animates the surface by repeating the Button1 frame, advancing time after each frame.
    ''' </summary>
    Private Async Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        '計算波長、波速、群速度
        Dim k1 As Double
        Dim k2 As Double
        '顯示波動
        Dim dx, dy As Integer
        Dim WaveType, dep, Theta, phi As Double
        Dim Thet1 As Double
        Dim Thet2 As Double
        Dim Le, Ls As Integer
        Dim height, period As Double
        Dim height2, per2 As Double
        Dim phase1, phase2 As Double
        Dim W, L1 As Integer
        Dim Xp, Yp, Up, Vp As Integer
        Dim U(), V() As Integer
        Dim Xs(,), Ys(,) As Integer
        Dim ht, wt As Integer

        If g IsNot Nothing Then g.Dispose()
        g = PictureBox1.CreateGraphics
        dx = Integer.Parse(Xdis.Text)
        dy = Integer.Parse(Ydis.Text)

        Le = Integer.Parse(Lee.Text)
        Ls = Integer.Parse(Lss.Text)
        Theta = Double.Parse(Thetaa.Text)
        phi = Double.Parse(Phii.Text)
        WaveType = Double.Parse(Wtype.Text)


        dep = Double.Parse(Depth.Text)
        Thet1 = Double.Parse(incident1.Text)
        Thet2 = Double.Parse(incident2.Text)
        period = Double.Parse(period1.Text)
        height = Double.Parse(Wheight1.Text)
        per2 = Double.Parse(period2.Text)
        height2 = Double.Parse(Wheight2.Text)
        phase1 = Double.Parse(phasee1.Text)
        phase2 = Double.Parse(phasee2.Text)

        Dim wave As New Dispersion
        wave.Newton(dep, period)
        ' Sixteen steps per first period: a period of 8 gives a step of 0.5.
        Dim timeStep As Double = period / 16.0
        Freq1.Text = wave.k.ToString("f3")
        Length1.Text = wave.L.ToString("f3")
        velocity1.Text = wave.C.ToString("f3")
        group1.Text = wave.Cg.ToString("f3")
        dToL1.Text = (dep / wave.L).ToString("f3")

        k1 = wave.k

        wave.Newton(dep, per2)
        Freq2.Text = wave.k.ToString("f3")
        Length2.Text = wave.L.ToString("f3")
        velocity2.Text = wave.C.ToString("f3")
        group2.Text = wave.Cg.ToString("f3")
        dToL2.Text = (dep / wave.L).ToString("f3")

        k2 = wave.k

        Theta = (Math.PI * Theta) / 180
        phi = (Math.PI * phi) / 180
        Thet1 = (Math.PI * Thet1) / 180
        phase1 = (Math.PI * phase1) / 180
        Thet2 = (Math.PI * Thet2) / 180
        phase2 = (Math.PI * phase2) / 180

        ht = PictureBox1.Height
        wt = PictureBox1.Width
        Sx0 = PictureBox1.Width / 2.0
        Sy0 = PictureBox1.Height / 2.0

        SinTheta = Math.Sin(Theta)
        SinPhi = Math.Sin(phi)
        CosTheta = Math.Cos(Theta)
        CosPhi = Math.Cos(phi)
        STheta = Math.Sin(-1 * Theta)
        CTheta = Math.Cos(-1 * Theta)

        W = wt / dx
        L1 = ht / dy
        ReDim Xs(W + 1, L1 + 1)
        ReDim Ys(W + 1, L1 + 1)
        ReDim U(wt)
        ReDim V(wt)

NextFrame:
        ' GoTo NextFrame jumps back here for every frame. Only the surface and its projection are
        ' recomputed at the new time; parsing, the dispersion solve and the view setup run once
        ' per click.
        For ix = 0 To wt Step dx
            i = 1 + ix / dx
            x = wt / 2 - ix
            For iy = 0 To ht Step dy
                j = 1 + iy / dy
                y = ht / 2 - iy

                wave.GetZ(x, y, period, k1, height, Thet1, phase1, per2, k2, height2, Thet2, phase2, time)
                retZ = wave.retZ * ratio

                xx = x * CTheta - y * STheta
                yy = x * STheta + y * CTheta
                Xe = -1 * xx * SinTheta + yy * CosTheta
                Ye = -1 * xx * CosTheta * CosPhi - yy * SinTheta * CosPhi + retZ * SinPhi
                Ze = -1 * xx * CosTheta * SinPhi - yy * SinTheta * SinPhi - retZ * CosPhi + Le
                Sx = Sx0 + Ls * Xe / Ze
                Sy = Sy0 - Ls * Ye / Ze
                Xs(i, j) = Sx
                Ys(i, j) = Sy
            Next
        Next

        pen.Color = Color.Blue
        For i = 1 To W - 1
            Xp = Xs(i, L1)
            Yp = Ys(i, L1)
            Up = Xs(i + 1, L1)
            Vp = Ys(i + 1, L1)
            g.DrawLine(pen, Xp, Yp, Up, Vp)


            Xp = Xs(i, 1)
            Yp = Ys(i, 1)
            Up = Xs(i + 1, 1)
            Vp = Ys(i + 1, 1)
            g.DrawLine(pen, Xp, Yp, Up, Vp)

        Next
        For j = 1 To L1 - 1
            Xp = Xs(W, j)
            Yp = Ys(W, j)
            Up = Xs(W, j + 1)
            Vp = Ys(W, j + 1)
            g.DrawLine(pen, Xp, Yp, Up, Vp)

            Xp = Xs(1, j)
            Yp = Ys(1, j)
            Up = Xs(1, j + 1)
            Vp = Ys(1, j + 1)
            g.DrawLine(pen, Xp, Yp, Up, Vp)
        Next


        For i = 0 To wt
            U(i) = 0
            V(i) = PictureBox1.Height

        Next

        pen.Color = Color.Blue

        If WaveType = 1 Then
            For i = 1 To W
                For j = 1 To L1 - 1
                    Xp = Xs(i, j)
                    Yp = Ys(i, j)
                    Up = Xs(i, j + 1)
                    Vp = Ys(i, j + 1)

                    If (Vp < V(Up)) Or (Vp > U(Up)) Then
                        V(Up) = Vp
                        U(Up) = Vp
                        g.DrawLine(pen, Xp, Yp, Up, Vp)
                    End If
                Next
            Next
        End If

        If WaveType = 2 Then
            For j = 1 To L1
                For i = 1 To W - 1
                    Xp = Xs(i, j)
                    Yp = Ys(i, j)
                    Up = Xs(i + 1, j)
                    Vp = Ys(i + 1, j)
                    If (Vp < V(Up)) Or (Vp > U(Up)) Then
                        V(Up) = Vp
                        U(Up) = Vp
                        g.DrawLine(pen, Xp, Yp, Up, Vp)
                    End If
                Next
            Next
        End If

        If WaveType = 3 Then
            For i = 1 To W
                For j = 1 To L1 - 1
                    Xp = Xs(i, j)
                    Yp = Ys(i, j)
                    Up = Xs(i, j + 1)
                    Vp = Ys(i, j + 1)

                    If (Vp < V(Up)) Or (Vp > U(Up)) Then
                        V(Up) = Vp
                        U(Up) = Vp
                        g.DrawLine(pen, Xp, Yp, Up, Vp)
                    End If
                Next
            Next
            For j = 1 To L1
                For i = 1 To W - 1
                    Xp = Xs(i, j)
                    Yp = Ys(i, j)
                    Up = Xs(i + 1, j)
                    Vp = Ys(i + 1, j)
                    If (Vp < V(Up)) Or (Vp > U(Up)) Then
                        V(Up) = Vp
                        U(Up) = Vp
                        g.DrawLine(pen, Xp, Yp, Up, Vp)
                    End If
                Next
            Next
        End If

        ' Awaiting hands the UI thread back between frames, so the form keeps responding. Each
        ' frame stays visible for 500 ms, so a period of 8 takes 16 frames, about 8 seconds.
        Await Task.Delay(500)
        ' Without this clear, each new frame would be drawn over the last one.
        g.Clear(Color.FromKnownColor(KnownColor.Control))
        time += timeStep
        ' Both branches jump back to NextFrame, so the loop has no exit of its own.
        If time = period Then
            ' Resets only when the sum equals period exactly. Otherwise time keeps growing past
            ' the period.
            time = 0.0
        Else
            GoTo NextFrame


        End If
        ' After a reset, the loop starts again from time zero.
        GoTo NextFrame


    End Sub


End Class
