''' <summary>
''' Traces, in metres and seconds, the path of a body released at a set height inside a circular
''' floor of given radius and angular speed, and draws it in pixels on a bitmap shown in a picture
''' box. StartSimulation copies the up-down values into fields, resets position and time, draws the
''' floor circle and starts the timer. Each tick runs ProcessSimulation, which takes 1000 steps of
''' dt using the closed-form CalculateNextX and CalculateNextY and chains line segments from
''' StartPoint to EndPoint. When a point falls outside the circle it reports the equivalent fall
''' time under g = rω² and calls StopSimulation. Every drawing routine opens a Graphics on
''' CanvasBitmap and disposes it before returning.
''' </summary>
Public Class MainForm

    'Circular motion simulation
    Private StartPoint As New System.Drawing.Point
    Private EndPoint As New System.Drawing.Point
    Private Canvas As System.Drawing.Graphics
    ''' <summary>
    ''' All drawing goes into this bitmap, which is then assigned to PictureBoxGraph.Image.
    ''' </summary>
    Private CanvasBitmap As New System.Drawing.Bitmap(1201, 620)
    Const decimalplaces As Integer = 2
    Private X As Double
    Private Y As Double 'actual displacement from origin x-y coordinates
    ''' <summary>
    ''' Simulated seconds, advanced by dt for each step taken.
    ''' </summary>
    Private clocktime As Double
    Private nextX As Double
    Private nextY As Double
    ''' <summary>
    ''' With these defaults g = rω² = 224.5 × 0.209² ≈ 9.81 m/s².
    ''' </summary>
    Private w As Double = 0.209 'rad/s
    Private radius As Double = 224.5 ' m
    Private initialHeight As Double = 1.7 'm
    ''' <summary>
    ''' With 1000 steps per tick, each tick advances the clock by 0.01 s.
    ''' </summary>
    Private dt As Double = 0.00001

    'screen scaling variables/constants
    Const ScreenHeight As Integer = 600
    ''' <summary>
    ''' Screen x = 600 + 125X, so X = 1 m maps to pixel 725.
    ''' </summary>
    Const ScreenScaleFactor As Double = 125
    Const Xmargin As Integer = 600
    'for calculating screen locations 0,0 is top of picture box
    'max screen height limited by picture box
    'the scaling factor is the number of pixels in a metre

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Text = Application.ProductName & " v. " & Application.ProductVersion & " (c) 2012 Sample Author"

        'reset controls
        ButtonStop.Enabled = False
        TimerClock.Stop()
        Me.Show()

        ClearGraph()

        SetDefaultOptions()

    End Sub

    Private Sub SetDefaultOptions()
        'set default numericupdowns
        UpDowndt.Value = dt
        UpDownY0.Value = initialHeight
        UpDownRadius.Value = radius
        UpDownOmega.Value = w

    End Sub

    Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStart.Click

        StartSimulation()

        ButtonStop.Focus()

    End Sub

    Public Sub StartSimulation()
        TimerClock.Stop()

        dt = UpDowndt.Value
        initialHeight = UpDownY0.Value
        radius = UpDownRadius.Value
        w = UpDownOmega.Value

        'disable option changing
        UpDownY0.Enabled = False
        UpDownRadius.Enabled = False
        UpDownOmega.Enabled = False
        UpDowndt.Enabled = False

        'enable stop button
        ButtonStop.Enabled = True

        'clear screen
        ClearGraph()

        clocktime = 0
        X = 0
        Y = 0
        StartPoint.X = Xmargin + X * ScreenScaleFactor
        ' With the default height of 1.7 m this is 600 − 212.5 = 387.5, which the conversion to
        ' Integer rounds to 388.
        StartPoint.Y = ScreenHeight - (initialHeight + Y) * ScreenScaleFactor

        LabelX.Text = "X: " & FormatNumber(X, decimalplaces, TriState.True) & " m"
        LabelY.Text = "Y: " & FormatNumber(Y, decimalplaces, TriState.True) & " m"
        LabelTime.Text = "Time: " & FormatNumber(clocktime, decimalplaces, TriState.True) & " s"
        LabelEquivalentTime.Text = "Equivalent time taken in a constant gravitational field of strength g:"
        Me.Refresh()

        DrawCircle()

        'start the clock
        TimerClock.Interval = 1
        TimerClock.Start()

    End Sub

    ''' <summary>
    ''' The bounding square is 2r × 125 px with its bottom edge at ScreenHeight, so the lowest point
    ''' of the circle sits at pixel (600, 600), directly below the release point.
    ''' </summary>
    Private Sub DrawCircle()
        Dim rect As Rectangle

        Canvas = Graphics.FromImage(CanvasBitmap)
        Canvas.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        rect.Width = radius * 2 * ScreenScaleFactor
        rect.Height = radius * 2 * ScreenScaleFactor
        rect.X = Xmargin - radius * ScreenScaleFactor
        rect.Y = ScreenHeight - 2 * radius * ScreenScaleFactor

        Canvas.DrawEllipse(Pens.DarkGray, rect)

        'map canvas image to screen
        PictureBoxGraph.Image = CanvasBitmap

        'dispose graphics to allow painting
        Canvas.Dispose()

    End Sub

    Private Sub TimerClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerClock.Tick

        ProcessSimulation()

    End Sub

    Private Sub ProcessSimulation()
        Dim stepNumber As Integer

        ' The timer stays stopped while a batch runs and restarts at the end only if the body has
        ' not reached the floor.
        TimerClock.Stop()

        Canvas = Graphics.FromImage(CanvasBitmap)
        Canvas.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        For stepNumber = 1 To 1000
            'work out next positions
            nextX = CalculateNextX()
            nextY = CalculateNextY()
            ' The circle's centre lies at X = 0, Y = r − h relative to the release point. For
            ' defaults at t = 0 the left side is 222.8² < 224.5², so the body starts inside.
            If ((nextY - radius + initialHeight) ^ 2 + nextX ^ 2) > radius ^ 2 Then
                UpdateDataDisplay()
                LabelEquivalentTime.Text = "Equivalent time taken in a constant " & _
                    "gravitational field of strength g: " & _
                    Format(CalculateEquivalentTime(), "f") & " s"
                ' Disposed here because StopSimulation opens its own Graphics.
                Canvas.Dispose()
                StopSimulation()
                Exit Sub
            End If
            ' Position and time advance only after the test passes, so the drawn path and labels
            ' end at the last point inside the circle.
            X = nextX
            Y = nextY
            ' CalculateNextX and CalculateNextY read clocktime before this increment, so the first
            ' step yields X = 0, Y = 0.
            clocktime = clocktime + dt

            EndPoint.X = Xmargin + X * ScreenScaleFactor
            EndPoint.Y = ScreenHeight - (initialHeight + Y) * ScreenScaleFactor

            Canvas.DrawLine(Pens.Blue, StartPoint, EndPoint)

            ' Moving StartPoint to the new end chains each segment onto the previous one.
            StartPoint.X = Xmargin + X * ScreenScaleFactor
            StartPoint.Y = ScreenHeight - (initialHeight + Y) * ScreenScaleFactor

        Next

        ' Labels refresh once per 1000-step batch rather than every step.
        UpdateDataDisplay()

        'map canvas image to screen
        PictureBoxGraph.Image = CanvasBitmap

        'dispose graphics to allow painting
        Canvas.Dispose()

        TimerClock.Start()

    End Sub

    Private Sub UpdateDataDisplay()
        LabelX.Text = "X: " & FormatNumber(X, decimalplaces, TriState.True) & " m"
        LabelY.Text = "Y: " & FormatNumber(Y, decimalplaces, TriState.True) & " m"
        LabelTime.Text = "Time: " & FormatNumber(clocktime, decimalplaces, TriState.True) & " s"

    End Sub

    Private Function CalculateNextX() As Double
        ' For small θ = ωt, the bracket ≈ −θ³/3, so X drifts slowly negative.
        Return (radius - initialHeight) * (w * clocktime * Math.Cos(w * clocktime) - Math.Sin(w * clocktime))

    End Function

    Private Function CalculateNextY() As Double
        ' For small θ the bracket ≈ θ²/2, so Y ≈ −(r − h)ω²t²/2, close to free fall under g = rω².
        Return (initialHeight - radius) * (Math.Cos(w * clocktime) + w * clocktime * Math.Sin(w * clocktime) - 1)

    End Function

    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click

        StopSimulation()

        ButtonStart.Focus()

    End Sub

    ''' <summary>
    ''' Reached both from the stop button and from a floor hit; it leaves the drawn path on the
    ''' bitmap.
    ''' </summary>
    Private Sub StopSimulation()
        TimerClock.Stop()

        Canvas = Graphics.FromImage(CanvasBitmap)
        Canvas.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        'disable stop button
        ButtonStop.Enabled = False

        'enable option changing
        UpDownY0.Enabled = True
        UpDownRadius.Enabled = True
        UpDowndt.Enabled = True
        UpDownOmega.Enabled = True

        'map canvas image to screen
        PictureBoxGraph.Image = CanvasBitmap

        'dispose graphics to allow painting
        Canvas.Dispose()

    End Sub

    ''' <summary>
    ''' Only the bitmap and labels are reset; the simulation fields keep their values until
    ''' StartSimulation.
    ''' </summary>
    Private Sub ClearGraph()
        Canvas = Graphics.FromImage(CanvasBitmap)
        Canvas.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        'clear form
        Canvas.Clear(PictureBoxGraph.BackColor)

        LabelX.Text = "X: " & FormatNumber(0, decimalplaces, TriState.True) & " m"
        LabelY.Text = "Y: " & FormatNumber(0, decimalplaces, TriState.True) & " m"
        LabelTime.Text = "Time: " & FormatNumber(0, decimalplaces, TriState.True) & " s"

        'map canvas image to screen
        PictureBoxGraph.Image = CanvasBitmap

        'dispose graphics to allow painting
        Canvas.Dispose()

    End Sub

    ''' <summary>
    ''' Reads the controls, not the fields, so the label tracks edits before a run starts.
    ''' </summary>
    Private Sub ParametersChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpDownOmega.ValueChanged, UpDownRadius.ValueChanged
        Dim g As Double
        g = UpDownRadius.Value * UpDownOmega.Value ^ 2
        Labelg.Text = "g = rω^2 = " & Format(g, "f") & " m/s^2"
    End Sub

    ''' <summary>
    ''' Uses the values fixed at start. Defaults give sqrt(3.4 / 9.81) ≈ 0.59 s.
    ''' </summary>
    Private Function CalculateEquivalentTime() As Double
        Dim g As Double
        g = radius * w ^ 2
        Return Math.Sqrt(2 * initialHeight / g)
    End Function

End Class
