Public Class Form1Tests

    ' The colours, as ARGB, found in column x between y0 and y1 of the client area.
    Private Shared Function ColumnColors(form As Form, x As Integer, y0 As Integer, y1 As Integer) As HashSet(Of Integer)
        Dim found As New HashSet(Of Integer)
        Using bmp As New Bitmap(1, y1 - y0 + 1), gr As Graphics = Graphics.FromImage(bmp)
            gr.CopyFromScreen(form.PointToScreen(New Point(x, y0)), Point.Empty, bmp.Size)
            For y As Integer = 0 To bmp.Height - 1
                found.Add(bmp.GetPixel(0, y).ToArgb())
            Next
        End Using
        Return found
    End Function

    <Fact>
    Public Sub Main_OpensTheWindowAndEndButtonEndsTheProgram()
        Dim shown As Form = Nothing, closedByEnd As Boolean
        Dim onIdle As EventHandler =
            Sub(sender, e)
                RemoveHandler Application.Idle, onIdle
                shown = Application.OpenForms(0)
                Assert.True(shown.Visible)
                For Each name In {"MassNumericUpDown", "SpringConstNumericUpDown", "MyuNumericUpDown", "NTNumericUpDown", "Omega", "ZetaValue", "StartButton"}
                    Assert.NotNull(shown.Controls(name))
                Next
                CType(shown.Controls("EndButton"), Button).PerformClick()
                closedByEnd = shown.IsDisposed
                If Not closedByEnd Then shown.Close()
            End Sub
        AddHandler Application.Idle, onIdle
        DmpSpr1.Form1.Main()
        Assert.IsType(Of DmpSpr1.Form1)(shown)
        Assert.True(closedByEnd)
    End Sub

    <Fact>
    Public Sub StartButton_ShowsOmegaAndZetaAndDrawsBothCurves()
        Using form As New DmpSpr1.Form1()
            form.Show()
            CType(form.Controls("MassNumericUpDown"), NumericUpDown).Value = 0.01D
            CType(form.Controls("SpringConstNumericUpDown"), NumericUpDown).Value = 0.1D
            CType(form.Controls("MyuNumericUpDown"), NumericUpDown).Value = 0.05D
            CType(form.Controls("NTNumericUpDown"), NumericUpDown).Value = 1
            Application.DoEvents()

            CType(form.Controls("StartButton"), Button).PerformClick()

            Assert.Equal("3.16", form.Controls("Omega").Text)
            Assert.Equal("2.5", form.Controls("ZetaValue").Text)
            ' Equilibrium is 2.98 m (298 px), the run starts 1 m below it, and one period spans 600 px.
            ' The undamped curve swings to the top at half a period; the damped one has settled by 5/6.
            Assert.Contains(Color.Red.ToArgb(), ColumnColors(form, 380, 196, 201))
            Dim restColumn = ColumnColors(form, 580, 296, 301)
            Assert.Contains(Color.SeaGreen.ToArgb(), restColumn)
            Assert.DoesNotContain(Color.Red.ToArgb(), restColumn)
        End Using
    End Sub

    ' Runge steps y'' = -(μ/m)y' - (k/m)y; the exact solution from y=1, v=0 is
    ' y = e^(-γt)(cos ωt + γ/ω sin ωt), v = -e^(-γt) ω0²/ω sin ωt with γ = μ/2m and ω² = ω0² - γ².
    <Theory>
    <InlineData(0.0)>
    <InlineData(0.05)>
    Public Sub Runge_FollowsTheExactSolutionOverOnePeriod(myu As Double)
        Dim runge = GetType(DmpSpr1.Form1).GetMethod("Runge", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim m = 0.01, k = 0.1, steps = 10000
        Dim w0Sq = k / m, gamma = myu / (2 * m)
        Dim w = Math.Sqrt(w0Sq - gamma * gamma)
        Dim period = 2 * Math.PI / Math.Sqrt(w0Sq)
        Dim args() As Object = {myu, m, k, 1.0, 0.0, 0.0, period / steps}
        Using form As New DmpSpr1.Form1()
            For i = 1 To steps
                runge.Invoke(form, args)
            Next
        End Using
        Dim t = CDbl(args(5))
        Assert.Equal(period, t, 9)
        Dim decay = Math.Exp(-gamma * t)
        Assert.Equal(decay * (Math.Cos(w * t) + gamma / w * Math.Sin(w * t)), CDbl(args(3)), 6)
        Assert.Equal(-decay * w0Sq / w * Math.Sin(w * t), CDbl(args(4)), 6)
    End Sub

End Class
