' Drives the real MainForm as a user does: set the fields, click the buttons and let the form's
' messages run, so that TimerClock ticks run the simulation. Forms share one UI thread, so the
' runner is started without parallelism (see README.md).
Public Class MainFormTests

    ''' <summary>
    ''' Looks up a direct child of the form by its name and casts it, so it throws if that control
    ''' is not a NumericUpDown.
    ''' </summary>
    Private Shared Function UpDown(form As Form, name As String) As NumericUpDown
        Return CType(form.Controls(name), NumericUpDown)
    End Function

    ''' <summary>
    ''' Runs queued window messages, and with them the timer ticks, until done returns True or the
    ''' time runs out. It does not fail on timeout, so callers assert afterwards; when done is
    ''' Function() False, it is simply a fixed pause.
    ''' </summary>
    Private Shared Sub PumpUntil(done As Func(Of Boolean), seconds As Double)
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until done() OrElse DateTime.Now > limit
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' True if any pixel across row y meets fits. GetPixel throws when y lies outside the bitmap.
    ''' </summary>
    Private Shared Function RowHas(bmp As Bitmap, y As Integer, fits As Func(Of Color, Boolean)) As Boolean
        Return Enumerable.Range(0, bmp.Width).Any(Function(x) fits(bmp.GetPixel(x, y)))
    End Function

    <Fact>
    Public Sub OpeningTheWindowShowsTheDefaults()
        Using form As New PhysicsApplicationTemplate1.MainForm()
            ' The form sets this exact title, so a changed caption fails here.
            Assert.Equal("PhysicsApplicationTemplate1 v. 1.0.0 (c) 2012 Sample Author", form.Text)
            Assert.Equal(1.7D, UpDown(form, "UpDownY0").Value)
            Assert.Equal(224.5D, UpDown(form, "UpDownRadius").Value)
            Assert.Equal(0.209D, UpDown(form, "UpDownOmega").Value)
            Assert.Equal(0.00001D, UpDown(form, "UpDowndt").Value)
            Assert.Equal("g = rω^2 = 9.81 m/s^2", form.Controls("Labelg").Text)
            Assert.Equal("Time: 0.00 s", form.Controls("LabelTime").Text)
            Assert.Equal("X: 0.00 m", form.Controls("LabelX").Text)
            Assert.Equal("Y: 0.00 m", form.Controls("LabelY").Text)
            Assert.False(form.Controls("ButtonStop").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ChangingRadiusOrOmegaUpdatesG()
        Using form As New PhysicsApplicationTemplate1.MainForm()
            ' Setting Value updates Labelg straight away, with no message pumping; g = 100 ×
            ' 0.209² = 4.3681, shown as 4.37.
            UpDown(form, "UpDownRadius").Value = 100D
            Assert.Equal("g = rω^2 = 4.37 m/s^2", form.Controls("Labelg").Text)
            ' With r still at 100, g = 100 × 0.5² = 25, shown as 25.00.
            UpDown(form, "UpDownOmega").Value = 0.5D
            Assert.Equal("g = rω^2 = 25.00 m/s^2", form.Controls("Labelg").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ARunStopsByItselfAtTheFloor()
        Using form As New PhysicsApplicationTemplate1.MainForm()
            Dim buttonStop As Control = form.Controls("ButtonStop")
            ' Start locks the inputs and enables Stop before any tick runs.
            CType(form.Controls("ButtonStart"), Button).PerformClick()
            Assert.True(buttonStop.Enabled)
            Assert.False(UpDown(form, "UpDownY0").Enabled)

            ' The run ends by itself when Stop turns disabled; if that never happens, the wait
            ' gives up after 60 s and the next assert fails.
            PumpUntil(Function() Not buttonStop.Enabled, 60)

            Assert.False(buttonStop.Enabled)
            ' These readings rest on the default inputs checked in
            ' OpeningTheWindowShowsTheDefaults.
            Assert.Equal("Time: 0.59 s", form.Controls("LabelTime").Text)
            Assert.Equal("X: -0.14 m", form.Controls("LabelX").Text)
            Assert.Equal("Y: -1.70 m", form.Controls("LabelY").Text)
            Assert.EndsWith("strength g: 0.59 s", form.Controls("LabelEquivalentTime").Text)
            For Each name As String In {"UpDownY0", "UpDownRadius", "UpDownOmega", "UpDowndt"}
                Assert.True(UpDown(form, name).Enabled, name)
            Next
            ' The floor arc (dark grey) touches row 600; halfway down, row 494 crosses the blue path.
            Dim bmp As Bitmap = CType(CType(form.Controls("PictureBoxGraph"), PictureBox).Image, Bitmap)
            ' Grey here means equal red and blue with red below 200.
            Assert.True(RowHas(bmp, 600, Function(c) c.R < 200 AndAlso c.R = c.B))
            ' Blue means blue exceeds red by more than 60.
            Assert.True(RowHas(bmp, 494, Function(c) c.B > c.R + 60))
        End Using
    End Sub

    <Fact>
    Public Sub StopHaltsARunThatNeverReachesTheFloor()
        Using form As New PhysicsApplicationTemplate1.MainForm()
            Dim buttonStart As Button = CType(form.Controls("ButtonStart"), Button)
            Dim buttonStop As Button = CType(form.Controls("ButtonStop"), Button)
            Dim labelTime As Control = form.Controls("LabelTime")
            ' With ω = 0, Labelg's formula gives g = 0, and this run is not expected to reach the
            ' floor.
            UpDown(form, "UpDownOmega").Value = 0D
            buttonStart.PerformClick()

            ' First waits for the first tick to move the clock, then pauses another half second,
            ' so Stop is tested mid-run.
            PumpUntil(Function() labelTime.Text <> "Time: 0.00 s", 30)
            PumpUntil(Function() False, 0.5)
            Assert.True(buttonStop.Enabled)
            Assert.NotEqual("Time: 0.00 s", labelTime.Text)

            buttonStop.PerformClick()
            Assert.False(buttonStop.Enabled)
            Assert.True(UpDown(form, "UpDownOmega").Enabled)
            Dim stoppedAt As String = labelTime.Text
            ' After Stop, further pumping must leave the clock unchanged.
            PumpUntil(Function() False, 0.5)
            Assert.Equal(stoppedAt, labelTime.Text)

            buttonStart.PerformClick()
            ' Start resets the time label within the click itself.
            Assert.Equal("Time: 0.00 s", labelTime.Text)
            ' Ends the second run before the Using block disposes the form.
            buttonStop.PerformClick()
        End Using
    End Sub

End Class
