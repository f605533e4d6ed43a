Imports System.Xml

Public Class MainWindowTests
    ''' <summary>Holds a resize button for the given time and returns how much the square changed.</summary>
    Private Shared Function Hold(button As Button, ms As Integer, size As Func(Of Integer)) As Integer
        Dim before As Integer = size()
        ' The mouse events are raised directly because PerformClick gives no press-and-hold. Wait
        ' pumps messages so the program's timers can resize the square while the button is held.
        Screen.Raise(button, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Screen.Wait(ms)
        Screen.Raise(button, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Dim held As Integer = size() - before
        ' After release the size must not change for a further 150 ms, so this fails if resizing
        ' goes on after mouse up.
        Screen.Wait(150)
        Assert.Equal(before + held, size())
        Return held
    End Function

    <Fact>
    Public Sub Start_WithoutCalibration_ShowsFullScreenSquareAndAsksForCalibration()
        Dim seen As String = Nothing
        Screen.Run(Function(f) False, Nothing,
                   Sub(w) seen = Screen.Square(w).Text & "|" & Screen.Square(w).Size.ToString() & "|" & (w.Width = SystemInformation.PrimaryMonitorSize.Width) & "|" & w.Ctrl_panel.Visible)
        ' There is no calibration file, so startup shows the calibration warning and then the
        ' welcome prompt that includes the calibrate step.
        Assert.Equal({"Calibration Required: CAUTION! Calibration has not been performed or monitor resolution has changed since last calibration! The program must be calibrated.",
                      "Welcome: Perform calibration, select age, and click ""Start Screening!"""}, Screen.Said)
        Assert.Equal("NOT CALIBRATED!" & vbCrLf & vbCrLf & "Press the ""Calibrate"" button...|{Width=288, Height=346}|True|True", seen)
    End Sub

    <Fact>
    Public Sub Exit_ClosesOnlyOnOk()
        Dim stayed As Boolean = False
        Dim closed As Boolean = False
        ' At the first Quit dialog stayed is still False, so the answer returns False and Screen
        ' closes the dialog without OK, leaving the window open. The second dialog is answered
        ' with OK. AndAlso keeps Click from running on the first.
        Screen.Run(Function(f) f.Text = "Quit Program?" AndAlso stayed AndAlso Screen.Click(f, "OK"), Nothing,
                   Sub(w)
                       w.Btn_exit.PerformClick()
                       stayed = Not w.IsDisposed
                       w.Btn_exit.PerformClick()
                       closed = w.IsDisposed
                   End Sub)
        Assert.True(stayed And closed)
        ' Skip(2) drops the two startup messages that appear when there is no calibration file.
        Assert.Equal({"Quit Program?: Quit JVAS?", "Quit Program?: Quit JVAS?"}, Screen.Said.Skip(2))
    End Sub

    <Fact>
    Public Sub Calibrate_ResizesWhileHeldAndSaveIsReadBackAtNextStart()
        Dim saved As New XmlDocument()
        Dim size As Size
        Screen.Run(Function(f) False, Nothing,
                   Sub(w)
                       Dim sq = Screen.Square(w)
                       w.Btn_calibrate.PerformClick()
                       Assert.Equal("Save Calibration", w.Btn_calibrate.Text)
                       Assert.False(w.Btn_start.Visible Or w.btn_instructions.Visible Or w.Btn_about.Visible Or w.Btn_exit.Visible Or w.Grp_age.Visible)
                       Assert.True(w.Grp_calibration.Visible And w.Cancel_Button.Visible)
                       ' Each tuple holds the button, the expected sign of the change, and whether
                       ' the button moves height rather than width.
                       For Each b In {(w.Btn_taller, 1, True), (w.Btn_shorter, -1, True), (w.Btn_wider, 1, False), (w.Btn_narrower, -1, False)}
                           ' Multiplying by the sign turns shrinking into a positive count, so
                           ' every button must move its side by 3 to 10 pixels in 500 ms.
                           Dim held As Integer = Hold(b.Item1, 500, Function() If(b.Item3, sq.Height, sq.Width)) * b.Item2
                           Assert.InRange(held, 3, 10)
                       Next
                       ' These extra holds leave the square at a size unlike the one it started
                       ' with, so the second start proves the saved size is read back.
                       Hold(w.Btn_taller, 300, Function() sq.Height)
                       Hold(w.Btn_wider, 200, Function() sq.Width)
                       size = sq.Size
                       w.Btn_calibrate.PerformClick()
                       Assert.Contains("Finished: Calibration Saved.", Screen.Said)
                       Assert.Equal("Calibrate", w.Btn_calibrate.Text)
                       Assert.True(w.Btn_start.Visible And Not w.Grp_calibration.Visible)
                       saved.Load(Screen.CalFile)
                       ' The file stores each side as a scale of 634 pixels, compared to 12
                       ' decimal places; a height of 317 is saved as 0.5.
                       Assert.Equal(size.Height / 634, Double.Parse(saved.SelectSingleNode("//vert").InnerText), 12)
                       Assert.Equal(size.Width / 634, Double.Parse(saved.SelectSingleNode("//hor").InnerText), 12)
                       Assert.Equal(SystemInformation.PrimaryMonitorSize.Height.ToString(), saved.SelectSingleNode("//last_height").InnerText)
                       Assert.Equal(SystemInformation.PrimaryMonitorSize.Width.ToString(), saved.SelectSingleNode("//last_width").InnerText)
                       ' Clearing here leaves only the second start's messages for the final
                       ' assertion.
                       Screen.Said.Clear()
                   End Sub,
                   Sub(w)
                       ' The second start reads the file written above: the square has the same
                       ' size, and its label quotes the saved datetime.
                       Assert.Equal(size, Screen.Square(w).Size)
                       Assert.StartsWith("Last Calibration: " & saved.SelectSingleNode("//datetime").InnerText & vbCrLf, Screen.Square(w).Text)
                   End Sub)
        ' A matching file means no calibration warning, and the welcome prompt leaves out the
        ' calibrate step.
        Assert.Equal({"Welcome: Select age and click ""Start Screening!"""}, Screen.Said)
    End Sub

    <Fact>
    Public Sub CalibrationFileForAnotherResolution_IsUncalibrated()
        ' The file's last_height is one pixel more than this screen, which the program treats as
        ' another resolution.
        Screen.Run(Function(f) False, Screen.Calibration(0.5, 0.75, taller:=1),
                   Sub(w)
                       ' The file's scales still size the square: width is CInt(634 × 0.75) =
                       ' CInt(475.5) = 476 under banker's rounding, and height is 634 × 0.5 = 317.
                       Assert.Equal(New Size(CInt(634 * 0.75), 317), Screen.Square(w).Size)
                       Assert.StartsWith("NOT CALIBRATED!", Screen.Square(w).Text)
                   End Sub)
        Assert.StartsWith("Calibration Required: ", Screen.Said(0))
        Assert.Equal("Welcome: Perform calibration, select age, and click ""Start Screening!""", Screen.Said(1))
    End Sub

    <Fact>
    Public Sub Cancel_RestoresSizeAndKeepsTheSavedCalibration()
        ' Cancel is clicked on the Begin Right Eye Screening dialog, so the screening stops as
        ' soon as it would start. Every other form is closed.
        Screen.Run(Function(f) f.Text = "Begin Right Eye Screening" AndAlso Screen.Click(f, "Cancel"), Nothing,
                   Sub(w)
                       Dim sq = Screen.Square(w)
                       w.Btn_calibrate.PerformClick()
                       Hold(w.Btn_shorter, 200, Function() sq.Height)
                       ' Saving once creates a calibration file to compare against after the
                       ' cancel.
                       w.Btn_calibrate.PerformClick()
                       Dim saved As String = File.ReadAllText(Screen.CalFile)
                       Dim size As Size = sq.Size
                       w.Btn_calibrate.PerformClick()
                       Hold(w.Btn_taller, 300, Function() sq.Height)
                       Hold(w.Btn_narrower, 300, Function() sq.Width)
                       Assert.NotEqual(size, sq.Size)
                       ' Cancel must restore the last saved size and leave the file's text
                       ' unchanged.
                       w.Cancel_Button.PerformClick()
                       Assert.Equal(size, sq.Size)
                       Assert.Equal(saved, File.ReadAllText(Screen.CalFile))
                       Assert.StartsWith("Last Calibration: ", sq.Text)
                       w.RB_4years.Checked = True
                       ' Start reaches the screening dialog only if cancelling left the program
                       ' calibrated.
                       w.Btn_start.PerformClick()
                   End Sub)
        Assert.Equal("Begin Right Eye Screening", Screen.Said.Last())
    End Sub
End Class
