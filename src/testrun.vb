Public Class testrun
    Dim letters As New PictureBox
    Dim imgs As New List(Of Image)
    Dim num_correct As Integer = 0
    Dim num_incorrect As Integer = 0
    Dim num_shown As Integer = 0
    Dim total_shown As Integer = 0
    Dim rnd As New Random()

    'stage variables
    Dim stage As String = "20_100"
    Dim eye As String = ""
    ''' <summary>
    ''' These strings are compared literally later, e.g. "7 and over" selects the letter ranges.
    ''' </summary>
    Friend age As String = ""

    'private results
    Friend pass34r As Boolean = False
    Friend pass34l As Boolean = False
#Region "Form constructor, destructor, events"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitImgList()
        'scale for resolution
        Me.Width = JVASWindow.scr_width
        Me.Height = JVASWindow.scr_height
        ' Must follow the Height assignment so the panel sits at the bottom edge of the resized
        ' form.
        pnl_answer.Location = New Point(0, Me.Height - pnl_answer.Height)

        'add a picture box for displaying the box
        letters.Image = imgs(0)
        ' If no age option is checked, InitImgList adds nothing and imgs(0) throws.
        Me.Controls.Add(letters)

        'get age
        If JVASWindow.RB_3years.Checked = True Then
            age = "3 years"
        ElseIf JVASWindow.RB_4years.Checked = True Then
            age = "4 years"
        ElseIf JVASWindow.RB_5or6.Checked = True Then
            age = "5 or 6 years"
        ElseIf JVASWindow.RB_seven_and_up.Checked = True Then
            age = "7 and over"
        End If

        eye = "RIGHT"

        'begin the test
        btn_nextletter_Click(Me, EventArgs.Empty) 'start the test

    End Sub
#End Region
#Region "Buttons"

    Private prev_letter As String = ""
    Dim img_size As String = "20/100"
    Friend thresh_size As String = ""
    ''' <summary>
    ''' Advances through 20/100, then 20/80, then the threshold line; only answers at the threshold
    ''' line are counted, while the earlier letters just need an answer marked before moving on.
    ''' </summary>
    Private Sub btn_nextletter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_nextletter.Click

        'if answer not selected and stage!= 20/100 and num_shown=0 (first image)
        If rb_correct.Checked = False And rb_incorrect.Checked = False Then
            ' The first 20/100 letter of each eye needs no answer, since nothing has been shown
            ' yet; EndTest resets stage and num_shown so the left eye gets the same exemption.
            If ((stage.Equals("20_100") And num_shown = 0) = False) Then
                MsgBox("Correct or incorrect must be selected before continuing.", , "Selection needed.")
                Exit Sub
            Else
                'do nothing
            End If
        End If
        'get the next image
        Dim rnd_idx As Integer = 0


        Select Case stage
            Case "20_100"
                'initial test at 20/100
                If age.Equals("7 and over") Then
                    ' Next excludes its upper bound: 0..2 covers the three 20/100 letters for 7
                    ' and over, 0..3 the four for younger ages.
                    rnd_idx = rnd.Next(0, 3)
                Else
                    rnd_idx = rnd.Next(0, 4)
                End If

                'check if prev letter is the same for initial test on left eye
                If eye.Equals("LEFT") Then
                    ' The last character of a tag is the letter; on the left eye prev_letter still
                    ' holds the right eye's last letter, so the two eyes never start with the same
                    ' letter.
                    While (prev_letter.Equals(imgs(rnd_idx).Tag.ToString.Substring(imgs(rnd_idx).Tag.ToString.Length - 1)))
                        If age.Equals("7 and over") Then
                            rnd_idx = rnd.Next(0, 3)
                        Else
                            rnd_idx = rnd.Next(0, 4)
                        End If
                    End While
                End If

                'display the image
                DispLetter(rnd_idx)
                'adjust global vars
                img_size = "20/80"
                stage = "20_80"
                num_shown = 0
                prev_letter = imgs(rnd_idx).Tag.ToString.Substring(imgs(rnd_idx).Tag.ToString.Length - 1)
            Case "20_80"
                'initial test at 20/80
                If age.Equals("7 and over") Then
                    ' Shifts into the 20/80 block: indices 3..5 for 7 and over, 4..7 otherwise.
                    rnd_idx = rnd.Next(0, 3) + 3
                Else
                    rnd_idx = (rnd.Next(0, 4) + 4)
                End If

                ' Keeps the new letter different from the one now on screen.
                While letters.Image.Tag.ToString.EndsWith(imgs(rnd_idx).Tag.ToString.Substring(imgs(rnd_idx).Tag.ToString.Length - 1))
                    If age.Equals("7 and over") Then
                        rnd_idx = rnd.Next(0, 3) + 3
                    Else
                        rnd_idx = (rnd.Next(0, 4) + 4)
                    End If
                End While

                'display the letter
                DispLetter(rnd_idx)

                'set global variables
                num_shown = 0
                ' Set after DispLetter, so the size label shows the threshold size only from the
                ' next letter on.
                img_size = thresh_size
                stage = "threshold"
                prev_letter = imgs(rnd_idx).Tag.ToString.Substring(imgs(rnd_idx).Tag.ToString.Length - 1)
            Case "threshold"
                'level where the children are tested

                'determine if the letter was answered correctly, and if there were previous images
                If num_shown > 0 Then
                    ' An empty selection never reaches here, because the check at the top exits
                    ' first, so Else always means Incorrect was chosen.
                    If rb_correct.Checked = True Then
                        num_correct += 1
                    Else : num_incorrect += 1
                    End If
                End If

                'check for end of test condition:
                ' wrong answers=2 or 3 correct answers
                If num_incorrect = 2 Then
                    'end test
                    EndTest()
                    Exit Sub
                Else 'was not 2 wrong answers
                    ' Reaching 3 correct is the only place a pass flag is set; if the eye ends
                    ' with 2 wrong, its flag stays False.
                    If num_correct = 3 Then
                        If eye.Equals("RIGHT") Then
                            pass34r = True
                        Else
                            pass34l = True
                        End If
                        'end test
                        EndTest()
                        Exit Sub
                    End If
                End If

                'if the end condition was not satisfied, display the next letter
                'for ages >= 7: find next letter at current level
                If age.Equals("7 and over") Then
                    ' Gives indices 6..15, the ten threshold letters for 7 and over.
                    rnd_idx = rnd.Next(0, 10) + 6
                    'must not be same ending letter as the previous picture was
                    'if end is the same (last letter) then regenerate random number
                    'start w/current letter ending
                    Dim prev_end As String = letters.Image.Tag.ToString.Substring(letters.Image.Tag.ToString.Length - 1)
                    Dim image_end As String = imgs(rnd_idx).Tag.ToString.Substring(imgs(rnd_idx).Tag.ToString.Length - 1)
                    'while end match
                    While prev_end.Equals(image_end)
                        rnd_idx = rnd.Next(0, 10) + 6
                        image_end = imgs(rnd_idx).Tag.ToString.Substring(imgs(rnd_idx).Tag.ToString.Length - 1)
                    End While
                    prev_letter = imgs(rnd_idx).Tag.ToString.Substring(imgs(rnd_idx).Tag.ToString.Length - 1)

                    'if 'O' or 'C', disallow the letter from being picked again
                    If imgs(rnd_idx).Tag.ToString.EndsWith("O") Or imgs(rnd_idx).Tag.ToString.EndsWith("C") Then
                        imgs(14).Tag = "used"
                        imgs(15).Tag = "used"
                    End If
                    imgs(rnd_idx).Tag = "used"
                    DispLetter(rnd_idx)
                Else
                    'For ages <=6 use the threshold letters (indices 8-11)

                    rnd_idx = rnd.Next(0, 4) + 8
                    'must not be same ending letter as the previous picture was
                    'if end is the same (last letter) then regenerate random number
                    'start w/current letter ending
                    While letters.Image.Tag.ToString.EndsWith(imgs(rnd_idx).Tag.ToString.Substring(imgs(rnd_idx).Tag.ToString.Length - 1))
                        rnd_idx = rnd.Next(0, 4) + 8
                    End While
                    prev_letter = imgs(rnd_idx).Tag.ToString.Substring(imgs(rnd_idx).Tag.ToString.Length - 1)
                    DispLetter(rnd_idx)
                End If
        End Select

    End Sub


    ''' <summary>
    ''' After the right eye, resets counters and restarts at 20/100 for the left eye; after the left
    ''' eye, shows the summary and closes.
    ''' </summary>
    Private Sub EndTest()
        'if right, reset
        'if left, go to end
        If eye.Equals("RIGHT") Then
            MsgBox("Uncover LEFT eye." + vbNewLine + "Cover RIGHT eye.", , "Begin Left Eye Screening.")
            stage = "20_100"
            img_size = "20/100"
            imgs.Clear()
            InitImgList()
            num_correct = 0
            num_incorrect = 0
            num_shown = 0
            total_shown = 0
            eye = "LEFT"
            ' Calls the handler from inside itself; the caller exits right after EndTest returns.
            btn_nextletter_Click(Me, EventArgs.Empty)
            Exit Sub
        End If
        'display a summary form
        Dim result As New testresult
        ' Both eyes are judged at the same thresh_size.
        result.set_text(age, pass34r, pass34l, thresh_size)
        result.ShowDialog()
        result.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Scales the letter by the screen factors, centres it, clears the answer, and counts it as
    ''' shown.
    ''' </summary>
    Private Sub DispLetter(ByVal idx As Integer)
        letters.Image = imgs(idx)
        ' Height and width are scaled separately; StretchImage makes the image fill the scaled
        ' box.
        letters.Height = letters.Image.Height * JVASWindow.v_scale
        letters.Width = letters.Image.Width * JVASWindow.h_scale
        letters.SizeMode = PictureBoxSizeMode.StretchImage
        letters.Location = New Point(Me.Width / 2 - letters.Width / 2, Me.Height / 2 - letters.Height / 2)
        letters.Visible = True
        rb_correct.Checked = False
        rb_incorrect.Checked = False
        num_shown += 1
        total_shown += 1
        SizeLabel.Text = "Size: " + img_size
        EyeLabel.Text = "Eye: " + eye
    End Sub

    ''' <summary>
    ''' Closes without a summary, so the pass flags are not reported.
    ''' </summary>
    Private Sub btn_abort_test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abort_test.Click
        Dim result As MsgBoxResult
        result = MsgBox("Quit screening and return to Home Screen?", MsgBoxStyle.OkCancel, "Quit Screening?")
        If result = MsgBoxResult.Ok Then
            Me.Close()
        End If
    End Sub

#End Region
#Region "Init images"
    ''' <summary>
    ''' Layout by age: under 7 uses indices 0-3 (20/100), 4-7 (20/80), 8-11 (threshold); 7 and over
    ''' uses 0-2, 3-5 and 6-15. Tags name the line shown and end in the letter, whatever the
    ''' resource name.
    ''' </summary>
    Private Sub InitImgList()

        If JVASWindow.RB_3years.Checked = True Then
            'Full Range Test 
            'At threshold: fail if >= 2 wrong, pass if >=3 correct

            'add 20_50
            imgs.Add(My.Resources._20_50_H)
            imgs(0).Tag = "20_100_H"
            imgs.Add(My.Resources._20_50_O)
            imgs(1).Tag = "20_100_O"
            imgs.Add(My.Resources._20_50_T)
            imgs(2).Tag = "20_100_T"
            imgs.Add(My.Resources._20_50_V)
            imgs(3).Tag = "20_100_V"

            'add 20_40
            imgs.Add(My.Resources._20_40_H)
            imgs(4).Tag = "20_80_H"
            imgs.Add(My.Resources._20_40_O)
            imgs(5).Tag = "20_80_O"
            imgs.Add(My.Resources._20_40_T)
            imgs(6).Tag = "20_80_T"
            imgs.Add(My.Resources._20_40_V)
            imgs(7).Tag = "20_80_V"

            'add 20_25
            imgs.Add(My.Resources._20_25_H)
            imgs(8).Tag = "20_50_H"
            imgs.Add(My.Resources._20_25_O)
            imgs(9).Tag = "20_50_O"
            imgs.Add(My.Resources._20_25_T)
            imgs(10).Tag = "20_50_T"
            imgs.Add(My.Resources._20_25_V)
            imgs(11).Tag = "20_50_V"

            ' thresh_size is both the size label at threshold and the line reported in the
            ' summary.
            thresh_size = "20/50"

        End If
        If JVASWindow.RB_4years.Checked = True Then
            'Full Range Test 
            'At threshold: fail if >= 2 wrong, pass if >=3 correct

            'add 20_50
            imgs.Add(My.Resources._20_50_H)
            imgs(0).Tag = "20_100_H"
            imgs.Add(My.Resources._20_50_O)
            imgs(1).Tag = "20_100_O"
            imgs.Add(My.Resources._20_50_T)
            imgs(2).Tag = "20_100_T"
            imgs.Add(My.Resources._20_50_V)
            imgs(3).Tag = "20_100_V"

            'add 20_40
            imgs.Add(My.Resources._20_40_H)
            imgs(4).Tag = "20_80_H"
            imgs.Add(My.Resources._20_40_O)
            imgs(5).Tag = "20_80_O"
            imgs.Add(My.Resources._20_40_T)
            imgs(6).Tag = "20_80_T"
            imgs.Add(My.Resources._20_40_V)
            imgs(7).Tag = "20_80_V"

            'add 20_20
            imgs.Add(My.Resources._20_20_H)
            imgs(8).Tag = "20_40_H"
            imgs.Add(My.Resources._20_20_O)
            imgs(9).Tag = "20_40_O"
            imgs.Add(My.Resources._20_20_T)
            imgs(10).Tag = "20_40_T"
            imgs.Add(My.Resources._20_20_V)
            imgs(11).Tag = "20_40_V"

            thresh_size = "20/40"

        End If
        If JVASWindow.RB_5or6.Checked = True Then
            'Full Range Test 
            'At threshold: fail if >= 2 wrong, pass if >=3 correct

            'add 20_50
            imgs.Add(My.Resources._20_50_H)
            imgs(0).Tag = "20_100_H"
            imgs.Add(My.Resources._20_50_O)
            imgs(1).Tag = "20_100_O"
            imgs.Add(My.Resources._20_50_T)
            imgs(2).Tag = "20_100_T"
            imgs.Add(My.Resources._20_50_V)
            imgs(3).Tag = "20_100_V"

            'add 20_40
            imgs.Add(My.Resources._20_40_H)
            imgs(4).Tag = "20_80_H"
            imgs.Add(My.Resources._20_40_O)
            imgs(5).Tag = "20_80_O"
            imgs.Add(My.Resources._20_40_T)
            imgs(6).Tag = "20_80_T"
            imgs.Add(My.Resources._20_40_V)
            imgs(7).Tag = "20_80_V"

            'add 20_32
            imgs.Add(My.Resources._20_16_H)
            imgs(8).Tag = "20_32_H"
            imgs.Add(My.Resources._20_16_O)
            imgs(9).Tag = "20_32_O"
            imgs.Add(My.Resources._20_16_T)
            imgs(10).Tag = "20_32_T"
            imgs.Add(My.Resources._20_16_V)
            imgs(11).Tag = "20_32_V"

            thresh_size = "20/32"

        End If
        If JVASWindow.RB_seven_and_up.Checked = True Then
            'return the smallest line as threshold
            'note: 0 indexing

            'Threshold Test:
            'for 7 and up: threshold test @ 20/25

            'add 20_50
            imgs.Add(My.Resources.S_20_50_Z)
            imgs(0).Tag = "20_100_Z"
            imgs.Add(My.Resources.S_20_50_N)
            imgs(1).Tag = "20_100_N"
            imgs.Add(My.Resources.S_20_50_H)
            imgs(2).Tag = "20_100_H"

            'add 20_40
            imgs.Add(My.Resources.S_20_40_Z)
            imgs(3).Tag = "20_80_Z"
            imgs.Add(My.Resources.S_20_40_N)
            imgs(4).Tag = "20_80_N"
            imgs.Add(My.Resources.S_20_40_H)
            imgs(5).Tag = "20_80_H"

            'add 20_25
            imgs.Add(My.Resources.S_20_12_Z)
            imgs(6).Tag = "20_25_Z"
            imgs.Add(My.Resources.S_20_12_N)
            imgs(7).Tag = "20_25_N"
            imgs.Add(My.Resources.S_20_12_H)
            imgs(8).Tag = "20_25_H"
            imgs.Add(My.Resources.S_20_12_V)
            imgs(9).Tag = "20_25_V"
            imgs.Add(My.Resources.S_20_12_R)
            imgs(10).Tag = "20_25_R"
            imgs.Add(My.Resources.S_20_12_K)
            imgs(11).Tag = "20_25_K"
            imgs.Add(My.Resources.S_20_12_D)
            imgs(12).Tag = "20_25_D"
            imgs.Add(My.Resources.S_20_12_S)
            imgs(13).Tag = "20_25_S"
            imgs.Add(My.Resources.S_20_12_O)
            imgs(14).Tag = "20_25_O"
            imgs.Add(My.Resources.S_20_12_C)
            imgs(15).Tag = "20_25_C"

            thresh_size = "20/25"

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Clicking an icon selects the matching answer.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        rb_correct.Checked = True
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        rb_incorrect.Checked = True
    End Sub
End Class
