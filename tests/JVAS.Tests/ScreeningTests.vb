Imports System.Reflection

Public Class ScreeningTests
    ''' <summary>
    ''' Plays the examiner: starts the screening in Verify, then for each letter takes the next step
    ''' of the script (C or I: answer and Next Letter; c or i: the same through the tick or cross
    ''' icon; -: Next Letter with no answer; Q: Quit Screening), and reads and closes the results.
    ''' </summary>
    Private Class Examiner
        ''' <summary>
        ''' The queue gives up one step per letter. Once it is empty, testrun forms fall through
        ''' Answer and are closed.
        ''' </summary>
        Friend ReadOnly Script As Queue(Of Char)
        ''' <summary>
        ''' Image is the letter image's own size and Box is the picture box's size, so tests can
        ''' check the calibration scales. Index is the image's place in testrun's private imgs list.
        ''' </summary>
        Friend ReadOnly Shown As New List(Of (Eye As String, Size As String, Index As Integer, Image As Size, Box As Size))
        Friend ReadOnly Ages As New List(Of String)
        Friend ReadOnly Results As New List(Of String)
        ''' <summary>
        ''' While this is False, a Quit Screening? dialog is closed without OK, which declines the
        ''' quit.
        ''' </summary>
        Friend QuitOk As Boolean
        ''' <summary>
        ''' When set, the results form is closed with Escape through ProcessDialogKey instead of the
        ''' Close button.
        ''' </summary>
        Friend EscapeResults As Boolean

        Sub New(script As String)
            Me.Script = New Queue(Of Char)(script)
        End Sub

        Friend Function Answer(f As Form) As Boolean
            ' For Verify, the age text is recorded and Start Screening is pressed; returning True
            ' keeps Screen from closing the form itself.
            If TypeOf f Is Verify Then
                Ages.Add(DirectCast(f, Verify).lbl_age.Text)
                Return Screen.Click(f, "Start Screening")
            ElseIf TypeOf f Is testrun AndAlso Script.Count > 0 Then
                Dim run = DirectCast(f, testrun)
                ' The letter's picture box must be the only PictureBox placed directly on the
                ' form, or Single throws.
                Dim pic = run.Controls.OfType(Of PictureBox)().Single()
                ' imgs is private, so it is read by reflection. IndexOf finds the shown image by
                ' Image's default equality, which compares references.
                Dim imgs = DirectCast(GetType(testrun).GetField("imgs", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(run), List(Of Image))
                Dim stepTaken As Char = Script.Dequeue()
                ' A Q step records no letter, so Lines and Lists skip it.
                If stepTaken = "Q"c Then Return Screen.Click(f, "Quit Screening")
                ' The letter is recorded before answering, so a letter shown again after a refused
                ' Next Letter appears twice.
                Shown.Add((run.EyeLabel.Text, run.SizeLabel.Text, imgs.IndexOf(pic.Image), pic.Image.Size, pic.Size))
                Select Case stepTaken
                    Case "C"c : run.rb_correct.PerformClick()
                    Case "I"c : run.rb_incorrect.PerformClick()
                    ' The tick and cross icons are clicked by raising OnClick, since PictureBox
                    ' has no PerformClick.
                    Case "c"c : Screen.Raise(run.PictureBox1, "OnClick", EventArgs.Empty)
                    Case "i"c : Screen.Raise(run.PictureBox2, "OnClick", EventArgs.Empty)
                End Select
                ' A '-' step matches no case, so Next Letter is pressed with no answer chosen,
                ' which in the tests brings up the Selection needed. message box.
                run.btn_nextletter.PerformClick()
                ' True keeps testrun open for the next letter.
                Return True
            ElseIf TypeOf f Is testresult Then
                Dim r = DirectCast(f, testresult)
                Results.Add(String.Join("|", r.lbl_val_age.Text, r.lbl_pf_result_right.Text, r.lbl_result_right.Text, r.lbl_pf_result_left.Text, r.lbl_result_left.Text, r.lbl_warn.Text))
                If Not EscapeResults Then Return Screen.Click(f, "Close")
                ' This returns whether the form handled Escape. If it returns False, Screen closes
                ' the form itself.
                Return CBool(GetType(Form).GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Keys.Escape}))
            End If
            ' Any other form gets False and is closed by Screen, and so does a Quit Screening?
            ' dialog while QuitOk is False.
            Return f.Text = "Quit Screening?" AndAlso QuitOk AndAlso Screen.Click(f, "OK")
        End Function

        ''' <summary>The eye and size label of each letter shown.</summary>
        Friend Function Lines() As String
            ' Drops the fixed prefixes of the eye and size labels, giving entries such as "RIGHT
            ' 20/100".
            Return String.Join(", ", Shown.Select(Function(s) s.Eye.Substring(5) & " " & s.Size.Substring(6)))
        End Function

        ''' <summary>
        ''' The list each letter came from (0: 20/100, 1: 20/80, 2: threshold), by its place in the
        ''' screening's images, where the first two lists hold so many letters each.
        ''' </summary>
        Friend Function Lists(per As Integer) As String
            ' Integer division, then a cap at 2: with per = 4, indices 0–3 give 0, indices 4–7
            ' give 1, and index 9 gives 2.
            Return String.Concat(Shown.Select(Function(s) Math.Min(s.Index \ per, 2)))
        End Function

        ''' <summary>True when no threshold letter is the one shown just before it.</summary>
        Friend Function NoneTwiceInARow(per As Integer) As Boolean
            Dim list As String = Lists(per)
            ' At least one letter must have been shown; with none, Range gets a count of -1 and
            ' throws. A pair fails only when both letters are threshold letters with the same
            ' index.
            Return Enumerable.Range(1, Shown.Count - 1).All(Function(i) list(i) <> "2"c OrElse list(i - 1) <> "2"c OrElse Shown(i).Index <> Shown(i - 1).Index)
        End Function
    End Class

    Private Shared Sub Screening(examiner As Examiner, age As Func(Of JVASWindow, RadioButton))
        ' Vertical scale 1.3 and horizontal scale 0.7 at this screen's resolution, so the program
        ' starts calibrated.
        Screen.Run(AddressOf examiner.Answer, Screen.Calibration(1.3, 0.7),
                   Sub(w)
                       age(w).Checked = True
                       w.Btn_start.PerformClick()
                       ' This runs after the modal screening has returned, so the age choice must
                       ' have been cleared by then.
                       Assert.False(w.RB_3years.Checked Or w.RB_4years.Checked Or w.RB_5or6.Checked Or w.RB_seven_and_up.Checked)
                   End Sub)
    End Sub

    <Fact>
    Public Sub StartScreening_ChecksResolutionCalibratingCalibrationAndAgeInOrder()
        Dim examiner As New Examiner("")
        Dim kept As Boolean
        ' For Verify, the answer presses Start Screening and then Cancel; both clicks return True,
        ' so the comparison is True. Every other form is closed. The file is for a taller screen,
        ' so the program starts uncalibrated.
        Screen.Run(Function(f) TypeOf f Is Verify AndAlso examiner.Answer(f) = Screen.Click(f, "Cancel"), Screen.Calibration(1, 1, taller:=1),
                   Sub(w)
                       ' Drops the startup messages so that Said holds only what the clicks below
                       ' bring up.
                       Screen.Said.Clear()
                       w.Btn_start.PerformClick()
                       w.Btn_calibrate.PerformClick()
                       ' Btn_start is hidden while calibrating, and PerformClick does nothing on a
                       ' hidden button. Raising OnClick reaches its handler anyway.
                       Screen.Raise(w.Btn_start, "OnClick", EventArgs.Empty)
                       w.Btn_calibrate.PerformClick()
                       w.Btn_start.PerformClick()
                       w.RB_3years.PerformClick()
                       w.Btn_start.PerformClick()
                       ' This is read after the screening was cancelled at Verify, so it checks
                       ' that the age choice survives a cancel.
                       kept = w.RB_3years.Checked
                   End Sub)
        ' Only titles are compared. The empty entry is a message box shown with no title.
        Assert.Equal({"Calibration Required", "Not Calibrated", "", "Calibration Required", "Not Finished Calibrating", "Finished", "Must Select Options", "Begin Right Eye Screening"},
                     Screen.Said.Select(Function(s) s.Split(":"c)(0)))
        Assert.Contains("Must Select Options: You must select age before proceeding.", Screen.Said)
        Assert.Equal({"Age is 3 years."}, examiner.Ages)
        Assert.True(kept)
    End Sub

    <Fact>
    Public Sub Screening_ShowsEachEyeFrom20_100To20_80ToTheThresholdLine()
        ' Right eye: C at 20/100, then '-' and C at 20/80 (the same letter twice), then i c c c at
        ' the threshold. Left eye: C, C, then three correct at the threshold.
        Dim examiner As New Examiner("C-Ciccc" & "CCCCC")
        Screening(examiner, Function(w) w.RB_3years)
        Assert.Equal("RIGHT 20/100, RIGHT 20/80, RIGHT 20/80, RIGHT 20/50, RIGHT 20/50, RIGHT 20/50, RIGHT 20/50, LEFT 20/100, LEFT 20/80, LEFT 20/50, LEFT 20/50, LEFT 20/50", examiner.Lines())
        ' With four letters per list: 0 for 20/100, 1 twice for the repeated 20/80 letter, four
        ' threshold 2s, then 0, 1 and three 2s for the left eye.
        Assert.Equal("011222201222", examiner.Lists(4))
        Assert.True(examiner.NoneTwiceInARow(4))
        ' Each picture box is its image scaled by the calibration: width × 0.7 and height × 1.3.
        Assert.All(examiner.Shown, Sub(s) Assert.Equal(New Size(CInt(s.Image.Width * 0.7), CInt(s.Image.Height * 1.3)), s.Box))
        ' Shown(3) is a threshold letter, Shown(2) is a 20/80 letter and Shown(0) is the 20/100
        ' letter, so letter width must shrink line by line.
        Assert.True(examiner.Shown(3).Image.Width < examiner.Shown(2).Image.Width And examiner.Shown(2).Image.Width < examiner.Shown(0).Image.Width)
        ' Skip(1) drops the welcome message. The Begin Right Eye Screening entry has no text part,
        ' so it is the Verify form's title.
        Assert.Equal({"Begin Right Eye Screening", "Selection needed.: Correct or incorrect must be selected before continuing.",
                      "Begin Left Eye Screening.: Uncover LEFT eye." & vbCrLf & "Cover RIGHT eye.", "Screening Results"}, Screen.Said.Skip(1).Where(Function(s) s <> "under_seven"))
    End Sub

    <Fact>
    Public Sub Results_ShowAgeAndEachEyeAndEscClosesThemAndClearsTheAge()
        ' The right eye passes with three correct threshold letters after 20/100 and 20/80. The
        ' left eye fails on two incorrect threshold letters.
        Dim examiner As New Examiner("CCCCC" & "CCII") With {.EscapeResults = True}
        Screening(examiner, Function(w) w.RB_3years)
        ' The fields are: age, right pass/fail and text, left pass/fail and text, then the
        ' warning.
        Assert.Equal({"3 years|PASS|Vision meets age appropriate visual acuity of 20/50 or better.|FAIL|Vision DOES NOT meet age appropriate visual acuity of 20/50" &
                      vbCrLf & " or better.  Patient should be referred to an eye care provider " & vbCrLf & "with experience examining children.|" &
                      "RESULTS WILL NOT BE SAVED." & vbCrLf & vbCrLf & "Record the results before clicking Close."}, examiner.Results)
    End Sub

    <Fact>
    Public Sub QuitScreening_ClosesTheScreeningOnlyOnOk()
        ' The first Q is declined, one C records RIGHT 20/100, and the second Q is confirmed.
        Dim examiner As New Examiner("QCQ")
        Screen.Run(Function(f)
                       ' Tick adds a dialog to Said before calling the answer. So the count is 1
                       ' at the first Quit dialog, which is declined, and 2 at the second, which
                       ' is confirmed.
                       examiner.QuitOk = Screen.Said.Where(Function(s) s.StartsWith("Quit Screening?")).Count() = 2
                       Return examiner.Answer(f)
                   End Function, Screen.Calibration(1.3, 0.7),
                   Sub(w)
                       w.RB_4years.Checked = True
                       w.Btn_start.PerformClick()
                   End Sub)
        Assert.Equal("RIGHT 20/100", examiner.Lines())
        Assert.Equal(2, Screen.Said.Where(Function(s) s = "Quit Screening?: Quit screening and return to Home Screen?").Count())
        ' Quitting ends the screening without a results form.
        Assert.Empty(examiner.Results)
    End Sub

    <Fact>
    Public Sub OnlyThresholdAnswersCount_ThreeCorrectPassAndTwoIncorrectFail()
        Dim examiner As New Examiner("CIICCC" & "IICII")
        Screening(examiner, Function(w) w.RB_5or6)
        Assert.Equal({"Age is 5 or 6 years."}, examiner.Ages)
        Assert.Equal("RIGHT 20/100, RIGHT 20/80, RIGHT 20/32, RIGHT 20/32, RIGHT 20/32, RIGHT 20/32, LEFT 20/100, LEFT 20/80, LEFT 20/32, LEFT 20/32, LEFT 20/32", examiner.Lines())
        ' PASS and FAIL are the only fields four characters long.
        Assert.Equal({"PASS", "FAIL"}, examiner.Results.Single().Split("|"c).Where(Function(s) s.Length = 4))
    End Sub

    <Fact>
    Public Sub TheAgeDecidesTheLettersAndTheThresholdLine()
        ' Ten all-correct steps for each of the two screenings run in one start, so each eye ends
        ' after three threshold letters.
        Dim examiner As New Examiner(New String("C"c, 20))
        Screen.Run(AddressOf examiner.Answer, Screen.Calibration(1.3, 0.7),
                   Sub(w)
                       For Each age In {w.RB_4years, w.RB_seven_and_up}
                           age.Checked = True
                           w.Btn_start.PerformClick()
                       Next
                   End Sub)
        Assert.Equal({"Age is 4 years.", "Age is 7 years or older."}, examiner.Ages)
        ' Word 7 of the right eye's result text is its line: "Vision meets age appropriate visual
        ' acuity of 20/50 ..." splits so that 20/50 sits at index 7.
        Assert.Equal({"20/40", "20/25"}, examiner.Results.Select(Function(r) r.Split("|"c)(2).Split(" "c)(7)))
        Assert.Equal("RIGHT 20/100, RIGHT 20/80, RIGHT 20/40, RIGHT 20/40, RIGHT 20/40, LEFT 20/100, LEFT 20/80, LEFT 20/40, LEFT 20/40, LEFT 20/40, " &
                     "RIGHT 20/100, RIGHT 20/80, RIGHT 20/25, RIGHT 20/25, RIGHT 20/25, LEFT 20/100, LEFT 20/80, LEFT 20/25, LEFT 20/25, LEFT 20/25", examiner.Lines())
        ' At 4 years the first two lists hold four letters each; at 7 and older they hold three.
        Assert.Equal("0122201222", examiner.Lists(4).Substring(0, 10))
        Assert.Equal("0122201222", examiner.Lists(3).Substring(10))
        ' The repeat check runs over both screenings' letters, with three letters per list.
        Assert.True(examiner.NoneTwiceInARow(3))
    End Sub
End Class
