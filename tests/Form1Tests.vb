Imports System.Reflection
Imports System.Threading

' Runs Form1 in a real window, so it needs a display (xvfb-run where there is none).
Public Class Form1Tests

    Private Shared Function FilledForm() As Form1
        Dim form As New Form1
        form.Show()
        form.Depth.Text = "10"
        form.Wheight1.Text = "1"
        form.period1.Text = "8"
        form.Wheight2.Text = "1.5"
        form.period2.Text = "6"
        Application.DoEvents()
        Return form
    End Function

    ' The wireframe is drawn straight to the window, so it is read back from the screen.
    Private Shared Function BluePixels(form As Form1) As Integer
        Application.DoEvents()
        Dim area As Rectangle = form.PictureBox1.RectangleToScreen(form.PictureBox1.ClientRectangle)
        Dim count As Integer
        Using shot As New Bitmap(area.Width, area.Height), screen As Graphics = Graphics.FromImage(shot)
            screen.CopyFromScreen(area.Location, Point.Empty, area.Size)
            For px As Integer = 0 To area.Width - 1
                For py As Integer = 0 To area.Height - 1
                    If shot.GetPixel(px, py).ToArgb() = Color.Blue.ToArgb() Then count += 1
                Next
            Next
        End Using
        Return count
    End Function

    ' Seen from straight above, the surface spreads over the picture rather than lying on one line.
    ' The 25-pixel grid has fewer points than the picture is wide.
    Private Shared Sub TopViewOnWideGrid(form As Form1)
        form.Thetaa.Text = "0"
        form.Phii.Text = "0"
        form.Xdis.Text = "25"
        form.Ydis.Text = "25"
    End Sub

    <Fact>
    Public Sub Start_OpensForm1AndRunsUntilClosed()
        Dim exe As String = GetType(Form1).Assembly.Location
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            ' with no main form named, My.Application throws at once and the program ends
            Dim ended As Boolean = program.WaitForExit(5000)
            If Not ended Then program.Kill()
            Assert.False(ended)
        End Using
    End Sub

    <Fact>
    Public Sub Button1_ShowsBothWavesAndDrawsEachType()
        Dim form As Form1 = FilledForm()
        TopViewOnWideGrid(form)
        form.Button1.PerformClick()
        Assert.True(BluePixels(form) > 1000)
        For Each waveType As String In {"4", "1", "2", "3"}
            form.Wtype.Text = waveType
            form.Button1.PerformClick()
        Next
        Assert.Equal({"70.854", "0.089", "8.857", "7.174", "0.141", "48.371", "0.130", "8.062", "5.598", "0.207"},
                     {form.Length1.Text, form.Freq1.Text, form.velocity1.Text, form.group1.Text, form.dToL1.Text,
                      form.Length2.Text, form.Freq2.Text, form.velocity2.Text, form.group2.Text, form.dToL2.Text})
        Assert.True(BluePixels(form) > 1000)
        form.Close()
    End Sub

    <Fact>
    Public Sub Button2_ShowsResultsThenAnimatesEvery500ms()
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim form As Form1 = FilledForm()
        Dim time As FieldInfo = GetType(Form1).GetField("time", BindingFlags.NonPublic Or BindingFlags.Instance)
        TopViewOnWideGrid(form)
        Dim clock As Stopwatch = Stopwatch.StartNew()
        form.Button2.PerformClick()
        Assert.Equal("70.854", form.Length1.Text)
        Assert.Equal("48.371", form.Length2.Text)
        Do While CDbl(time.GetValue(form)) = 0 AndAlso clock.ElapsedMilliseconds < 10000
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        ' the next frame comes after the 500 ms wait, at a time T1/16 later
        Assert.InRange(clock.ElapsedMilliseconds, 450, 10000)
        Assert.Equal(8 / 16, CDbl(time.GetValue(form)))
        Assert.True(BluePixels(form) > 1000)
        ' the frame loop has no exit, so the form is left open
    End Sub

    <Fact>
    Public Sub Button6_ClearsPictureAndResetsFields()
        Dim fresh As New Form1
        fresh.Show()
        fresh.Button6.PerformClick()
        fresh.Close()

        Dim form As Form1 = FilledForm()
        form.Button1.PerformClick()
        form.Button6.PerformClick()
        Assert.Equal(0, BluePixels(form))
        For Each box As TextBox In {form.Depth, form.period1, form.Wheight1, form.Freq1, form.Length1, form.velocity1,
                                    form.group1, form.dToL1, form.period2, form.Wheight2, form.Freq2, form.Length2,
                                    form.velocity2, form.group2, form.dToL2}
            Assert.Equal(" ", box.Text)
        Next
        Assert.Equal({"30", "-30", "0.0 ", "0.0 ", "5", "5", "30", "30", "1000", "800", "1"},
                     {form.incident1.Text, form.incident2.Text, form.phasee1.Text, form.phasee2.Text, form.Xdis.Text,
                      form.Ydis.Text, form.Thetaa.Text, form.Phii.Text, form.Lee.Text, form.Lss.Text, form.Wtype.Text})
        form.Close()
    End Sub

End Class
