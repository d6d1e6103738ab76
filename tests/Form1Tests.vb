' Drives Rensei.exe as a user does: its own entry point opens the window, the inputs are typed and
' the buttons clicked. What 開始 draws is read back from the screen, so these run under Xvfb.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly program As Thread
    Private ReadOnly window As Form
    Private failure As Exception

    ' Runs the program's own Main on an STA thread and waits for its window. Should the program end
    ' first (no X display, say), the test fails with what ended it.
    Public Sub New()
        program = New Thread(Sub()
                                 Try
                                     GetType(Rensei.Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                             End Sub)
        program.IsBackground = True
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        For wait As Integer = 1 To 600
            If Application.OpenForms.Count > 0 AndAlso Application.OpenForms(0).Visible Then Exit For
            If Not program.IsAlive Then Exit For
            Thread.Sleep(100)
        Next
        If Application.OpenForms.Count = 0 Then
            Throw New InvalidOperationException("Form1 did not open on DISPLAY " & Environment.GetEnvironmentVariable("DISPLAY"), failure)
        End If
        window = Application.OpenForms(0)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not window.IsDisposed Then window.Invoke(Sub() window.Close())
        program.Join(10000)
    End Sub

    ' Types the inputs k1, k0, k2, m1, m2 and the t-axis scale, clicks 開始 and reads the window back.
    Private Function RunStart(ParamArray typed() As String) As Bitmap
        Dim names() As String = {"K1NumericUpDown", "K2NumericUpDown", "K3NumericUpDown", "M1NumericUpDown", "M2NumericUpDown", "TbNumericUpDown"}
        Dim shot As Bitmap = Nothing
        window.Invoke(Sub()
                          For i As Integer = 0 To 5
                              window.Controls(names(i)).Text = typed(i)
                          Next
                          CType(window.Controls("StartButton"), Button).PerformClick()
                      End Sub)
        window.Invoke(Sub()
                          Dim area As New Rectangle(window.PointToScreen(Point.Empty), window.ClientSize)
                          shot = New Bitmap(area.Width, area.Height)
                          Using g As Graphics = Graphics.FromImage(shot)
                              g.CopyFromScreen(area.Location, Point.Empty, area.Size)
                          End Using
                      End Sub)
        Return shot
    End Function

    ' Displacements in pixels of m1 and m2 at time t, from the normal modes of the equations of
    ' motion, with m2 released 50 pixels to the right and both at rest.
    Private Shared Function Expected(k1 As Double, k0 As Double, k2 As Double, m1 As Double, m2 As Double, t As Double) As Double()
        Dim a As Double = (k1 + k0) / m1, d As Double = (k0 + k2) / m2
        Dim root As Double = Math.Sqrt(((a - d) / 2) ^ 2 + k0 * k0 / (m1 * m2))
        Dim high As Double = (a + d) / 2 + root, low As Double = (a + d) / 2 - root
        Dim c As Double = 50 / (high - low)
        Dim fast As Double = Math.Cos(Math.Sqrt(high) * t), slow As Double = Math.Cos(Math.Sqrt(low) * t)
        Return {-c * k0 / m1 * (fast - slow), c * ((high - a) * fast - (low - a) * slow)}
    End Function

    ' True where a pixel that passes the colour test lies within 2 pixels of x in row y.
    Private Shared Function Near(shot As Bitmap, x As Double, y As Integer, colour As Func(Of Color, Boolean)) As Boolean
        For px As Integer = CInt(x) - 2 To CInt(x) + 2
            If colour(shot.GetPixel(px, y)) Then Return True
        Next
        Return False
    End Function

    ' The traces (red m1, blue m2) below the strip and the masses in PictureBox1 at the end of the run,
    ' t = 6 with a t-axis scale of 50, stand where the equations put them. The masses rest at 245 and 395.
    Private Sub AssertDrawn(shot As Bitmap, k1 As Double, k0 As Double, k2 As Double, m1 As Double, m2 As Double)
        For Each y As Integer In {150, 250, 350}
            Dim x() As Double = Expected(k1, k0, k2, m1, m2, (y - 100) / 50)
            Assert.True(Near(shot, 245 + x(0), y, Function(c) c.R > 200 AndAlso c.G < 80 AndAlso c.B < 80), "red trace at y = " & y)
            Assert.True(Near(shot, 395 + x(1), y, Function(c) c.B > 200 AndAlso c.R < 80 AndAlso c.G < 80), "blue trace at y = " & y)
        Next
        Dim strip As Point = window.Controls("PictureBox1").Location
        Dim last() As Double = Expected(k1, k0, k2, m1, m2, 6)
        For i As Integer = 0 To 1
            Assert.True(Near(shot, strip.X + 245 + 150 * i + last(i), strip.Y + 7, Function(c) c.R < 80 AndAlso c.G < 80 AndAlso c.B < 80), "mass m" & i + 1)
        Next
    End Sub

    <Fact>
    Public Sub EntryPointOpensForm1()
        Assert.IsType(Of Rensei.Form1)(window)
        Assert.Equal("開始", window.Controls("StartButton").Text)
        Assert.Equal("終了", window.Controls("StopButton").Text)
    End Sub

    <Fact>
    Public Sub StartDrawsSpringsAndTracesFromTheInputs()
        AssertDrawn(RunStart("0.02", "0.03", "0.01", "0.01", "0.02", "50"), 0.02, 0.03, 0.01, 0.01, 0.02)
    End Sub

    <Fact>
    Public Sub MassTypedAsZeroOrEmptiedInputStillRuns()
        AssertDrawn(RunStart("0.02", "", "0.01", "0", "0.02", "50"), 0.02, 0.01, 0.01, 0.01, 0.02)
        Assert.Equal(0.01D, CType(window.Controls("M1NumericUpDown"), NumericUpDown).Value)
    End Sub

    <Fact>
    Public Sub StopClosesTheWindowAndEndsTheProgram()
        window.Invoke(Sub() CType(window.Controls("StopButton"), Button).PerformClick())
        Assert.True(program.Join(10000))
        Assert.True(window.IsDisposed)
    End Sub

    ' With the default inputs (t-axis scale 1) a run takes some 60000 steps; 終了 ends it at once.
    <Fact>
    Public Sub StopDuringARunEndsTheProgram()
        window.BeginInvoke(New MethodInvoker(Sub() CType(window.Controls("StartButton"), Button).PerformClick()))
        window.BeginInvoke(New MethodInvoker(Sub() CType(window.Controls("StopButton"), Button).PerformClick()))
        Assert.True(program.Join(10000))
        Assert.True(window.IsDisposed)
    End Sub

End Class
