' Runs the main window of a screening program that shows a reference square and lets the user
' calibrate it to a physical size before a screening can start. The square is a label whose pixel
' size is a 634-pixel base multiplied by vertical and horizontal scale factors. The constructor
' reads saved scales from an XML file, and the Load handler then checks the saved monitor size
' against the current one. The Calibrate button switches the window into a calibration mode where
' four hold-to-repeat timers grow or shrink the square, and a second press saves the new scales to
' the file. Starting a screening requires a finished calibration, a matching monitor size, an age
' selection and a confirmed verification dialog.
Imports System.IO
Imports System.Xml
Public Class JVASWindow

    ''' <summary>
    ''' Both the width and height fields are read once, when the form is built, and all later layout
    ''' uses them.
    ''' </summary>
    Friend scr_height As Integer = Windows.Forms.SystemInformation.PrimaryMonitorSize.Height
    Friend scr_width As Integer = Windows.Forms.SystemInformation.PrimaryMonitorSize.Width
    ''' <summary>
    ''' These are the fallback scales used when no calibration file loads; each is a fraction of the
    ''' 634-pixel base side of the square.
    ''' </summary>
    Friend v_scale As Double = 0.545741324921136
    Friend h_scale As Double = 0.454258675078864

    ''' <summary>
    ''' Shown inside the square as the time of the last calibration; it stays "N/A" until a file is
    ''' read or written.
    ''' </summary>
    Dim cal_datetime As String = "N/A"
    Dim calibrated As Boolean = False
    Dim calibrating As Boolean = False
    ''' <summary>
    ''' Each timer repeats one resize step while its button is held down; WithEvents lets the Tick
    ''' handlers below attach through Handles clauses.
    ''' </summary>
    Private WithEvents taller_click_timer As Timer
    Private WithEvents shorter_click_timer As Timer
    Private WithEvents wider_click_timer As Timer
    Private WithEvents narrower_click_timer As Timer
    ''' <summary>
    ''' The reference square is built in code rather than in the designer, so all of its setup
    ''' happens in the constructor.
    ''' </summary>
    Dim ref_square As Label = New Label


    ''' <summary>
    ''' These hold the monitor size saved with the last calibration; they stay 0 when no file is
    ''' read, so any later size check fails and calibration is required.
    ''' </summary>
    Dim last_height As Integer = 0
    Dim last_width As Integer = 0
    ''' <summary>
    ''' The square size captured when calibration mode opens, so Cancel can put it back.
    ''' </summary>
    Dim ref_square_orig_height As Integer = 0
    Dim ref_square_orig_width As Integer = 0

    <STAThread()> _
    Public Shared Sub Main()

        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        ' Passing the form's type name uses Visual Basic's default form instance, so the New below
        ' runs once, when Run first touches it.
        Application.Run(JVASWindow)
    End Sub

    Sub New()
        Me.InitializeComponent()


        Me.Width = Me.scr_width
        Me.Height = Me.scr_height
        Ctrl_panel.Width = Me.scr_width

        'The graphic calibration and control buttons use a series of squares, with specific sizes needed for each.
        'A label is used to create the square located in the control panel to explain the calibration process.
        'Calibrate a second square using labels and allow the user to change the size until they measure 114mm x 114mm exactly.

        ref_square.TextAlign = ContentAlignment.TopCenter
        ref_square.Text = ""
        ref_square.Height = 634
        ref_square.Width = 634
        ' Dividing with "/" gives a Double that is rounded when it becomes a Point coordinate; on
        ' a 1920-pixel-wide screen a 634-wide square is placed at X 960 - 317 = 643, with its top
        ' at 50.
        ref_square.Location = New Point(Me.scr_width / 2 - ref_square.Width / 2, 50)
        ref_square.BorderStyle = BorderStyle.FixedSingle
        Me.Controls.Add(ref_square)
        ref_square.Visible = True
        ref_square.Font = New Font("Arial", 11)
        ref_square.ForeColor = Color.Crimson
        ' This must run before the branches below, because they read calibrated, v_scale, h_scale
        ' and cal_datetime as the file leaves them.
        CalFileCheck()
        If Me.calibrated = False Then
            ref_square.Text = "NOT CALIBRATED!" + vbCrLf + vbCrLf + "Press the ""Calibrate"" button..."
            ' The scaled size is rounded to whole pixels; with a saved scale of 0.631 the side is
            ' 0.631 × 634 = 400.05, which becomes 400.
            ref_square.Height = Me.v_scale * 634
            ref_square.Width = Me.h_scale * 634
            ref_square.Location = New Point(Me.scr_width / 2 - ref_square.Width / 2, 50)
        Else
            ref_square.Text = "Last Calibration: " + cal_datetime + vbCrLf + vbCrLf + "IMPORTANT!" + vbCrLf + "This square should measure 114mm" + vbCrLf + "on all sides." + vbCrLf + vbCrLf + "YOU MUST CALIBRATE if you change your monitor, screen resolution, or computer to avoid INACCURATE results."
            ref_square.Height = Me.v_scale * 634
            ref_square.Width = Me.h_scale * 634
            ref_square.Location = New Point(Me.scr_width / 2 - ref_square.Width / 2, 50)
        End If
        '******************************************
        'Start control buttons
        'Start button location
        Btn_start.Location = New Point(Me.Width / 2 - Btn_start.Width / 2, 10)

        'Instructions button placement
        btn_instructions.Location = New Point(Me.Width / 2 - btn_instructions.Width / 2, Btn_start.Location.Y + Btn_start.Height + 20)

        'Cal button placement
        Btn_calibrate.Location = New Point(Me.Width / 2 - Btn_calibrate.Width / 2, btn_instructions.Location.Y + btn_instructions.Height + 20)

        'cal instuction label
        lbl_cal_btn.Location = New Point(Me.Width / 2 - lbl_cal_btn.Width / 2, Btn_calibrate.Location.Y + Btn_calibrate.Height + 5)

        'Cancel button
        Cancel_Button.Location = New Point(Me.Width / 2 - Cancel_Button.Width / 2, Btn_calibrate.Location.Y - Btn_calibrate.Height - 5)
        ' Cancel is only shown while calibration mode is open.
        Cancel_Button.Visible = False

        'version location
        ver_lbl.Location = New Point(Me.Width - ver_lbl.Width - 10, Ctrl_panel.Height - ver_lbl.Height - 10)

        'Exit button placement
        Btn_exit.Location = New Point(ver_lbl.Location.X + ver_lbl.Width / 2 - Btn_exit.Width / 2, ver_lbl.Location.Y - ver_lbl.Height - Btn_exit.Height + 10)

        'About button placement
        Btn_about.Location = New Point(ver_lbl.Location.X + ver_lbl.Width / 2 - Btn_about.Width / 2, 10)


        'END cal screen control buttons
        Grp_calibration.Location = New Point(Btn_calibrate.Location.X + Btn_calibrate.Width + 100, Ctrl_panel.Height - Grp_calibration.Height - 10)

        ' The resize controls stay hidden until calibration mode opens.
        Grp_calibration.Visible = False
        lbl_help.Location = New Point(Me.Width - lbl_help.Width - 10, Btn_about.Location.Y + Btn_about.Height + lbl_help.Height - 10)

        Me.taller_click_timer = New Timer()
        Me.shorter_click_timer = New Timer()

        Me.wider_click_timer = New Timer()
        Me.narrower_click_timer = New Timer()


    End Sub
    Private Sub CalFileCheck()
        'We want to check first for the calibration file
        If System.IO.File.Exists("c:\JVAS2013\pcalnew.xml") = True Then
            'read the values from it
            'open the read stream
            Dim calib_stream As FileStream = Nothing
            Dim xmlFile As XmlReader
            Try
                calib_stream = New FileStream("c:\JVAS2013\pcalnew.xml", FileMode.Open, FileAccess.Read, FileShare.Read)
                xmlFile = XmlReader.Create(calib_stream)
                ' This moves the reader to the root element; the loop then walks every node after
                ' it and matches them only by element name.
                xmlFile.MoveToContent()
                'read each value and set to it's object, skipping xml content
                Do While (xmlFile.Read())
                    Select Case xmlFile.Name
                        Case "hor"
                            'set the horizontal scale
                            h_scale = Double.Parse(xmlFile.ReadString())
                        Case "vert"
                            'set the vertical scale
                            v_scale = Double.Parse(xmlFile.ReadString())
                        Case "datetime"
                            cal_datetime = xmlFile.ReadString()
                        Case "last_height"
                            last_height = CInt(xmlFile.ReadString())
                        Case "last_width"
                            last_width = CInt(xmlFile.ReadString())
                    End Select
                Loop
                xmlFile.Close()
                calib_stream.Dispose()
                ' This is reached only if every value parsed; a failure partway leaves the earlier
                ' fields updated but calibrated still False.
                calibrated = True
            Catch ex As Exception
                ' The stream is disposed here as well, so a failed read does not leave the file
                ' open.
                If calib_stream IsNot Nothing Then calib_stream.Dispose()
                Dim message As String = ex.GetBaseException.Message
                MessageBox.Show(message)
            End Try

        End If


    End Sub
    Private Sub Btn_calibrate_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_calibrate.Click

        Dim msg As String
        '#### BEGIN CALIBRATION ###########

        If calibrating = False Then
            'Calibration has not been started yet. 
            Me.ref_square_orig_height = ref_square.Height
            Me.ref_square_orig_width = ref_square.Width

            Me.calibrating = True
            'setup user instructions in the square: CALIBRATION starting
            ref_square.Font = New Font("Arial", 11)
            ref_square.Text = "Measure the square with a ruler and make adjustment if necessary.  Press ""Save Calibration"" button." + vbCrLf + "The square should measure 114mm tall by 114mm wide when you are done."
            Btn_calibrate.Text = "Save Calibration"
            ' The button is placed again because its text changes here.
            Btn_calibrate.Location = New Point(Me.Width / 2 - Btn_calibrate.Width / 2, btn_instructions.Location.Y + btn_instructions.Height + 20)

            'Get rid of all the buttons (hide them) 
            lbl_cal_btn.Visible = False
            ver_lbl.Visible = False
            Btn_exit.Visible = False
            Btn_start.Visible = False
            Grp_age.Visible = False
            btn_instructions.Visible = False

            'cancel button
            Btn_about.Visible = False
            Cancel_Button.Visible = True

            ref_square.Visible = True
            Grp_calibration.Visible = True

            msg = "Click and hold the buttons to change the size of the square."
            MessageBox.Show(msg)
        Else
            'End calibration here

            v_scale = ref_square.Height / 634
            h_scale = ref_square.Width / 634

            'write values to cal file
            last_height = Windows.Forms.SystemInformation.PrimaryMonitorSize.Height
            last_width = Windows.Forms.SystemInformation.PrimaryMonitorSize.Width
            ' Resizing only moves the right and bottom edges, so the square is centred again using
            ' its new width.
            ref_square.Location = New Point(Me.scr_width / 2 - ref_square.Width / 2, 50)
            write_to_cal_file(last_height, last_width)
            ' calibrated is set True even if write_to_cal_file reported an error, because that
            ' method handles its own failures and returns normally.
            calibrated = True

            'prompt and close window
            MsgBox("Calibration Saved.", , "Finished")
            CloseCalibrationScreen()
        End If

    End Sub


    Private Sub write_to_cal_file(ByVal h As Integer, ByVal w As Integer)
        'write the values to a xml file here
        Try

            ' The old file is deleted first, so the writer below always starts a new file.
            If System.IO.File.Exists("c:\JVAS2013\pcalnew.xml") = True Then
                'If already exists, kill it
                System.IO.File.Delete("c:\JVAS2013\pcalnew.xml")

            End If
            'Create the directory if it is missing
            If Directory.Exists("c:\JVAS2013") Then
                'Dir exists, we're good
            Else
                'dir not there, try to create it
                Directory.CreateDirectory("c:\JVAS2013")
            End If

            Dim filename As String = "c:\JVAS2013\pcalnew.xml"
            ' There is no WriteStartDocument call, so the file holds only the cal_values element
            ' and its five children, which CalFileCheck reads by name.
            Dim doc As XmlTextWriter = New XmlTextWriter(filename, Nothing)
            doc.Formatting = Formatting.Indented
            doc.WriteStartElement("cal_values")
            doc.WriteElementString("hor", Me.h_scale.ToString)
            doc.WriteElementString("vert", Me.v_scale.ToString)
            Dim dt As DateTime = DateTime.Now
            doc.WriteElementString("datetime", dt.ToString)
            ' The in-memory time and monitor size are updated along with the file, so
            ' CloseCalibrationScreen can show the new date without reading the file again.
            cal_datetime = dt.ToString
            doc.WriteElementString("last_height", h.ToString)
            Me.last_height = h
            doc.WriteElementString("last_width", w.ToString)
            Me.last_width = w
            doc.WriteEndElement()
            doc.Flush()
            doc.Close()
        Catch ex As System.Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub Btn_taller_down(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_taller.MouseDown
        'we want to handle when the button is held down on and keep it active
        '###############
        taller_click_timer.Interval = 50
        taller_click_timer.Start()
    End Sub

    Private Sub Btn_taller_up(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_taller.MouseUp
        ' The timer stops when the mouse is released over the button; until then, the tick handler
        ' keeps resizing.
        Me.taller_click_timer.Stop()

    End Sub

    Private Sub taller_tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taller_click_timer.Tick
        ' Height grows downward, because the top of the label stays fixed at 50.
        ref_square.Height += 1
    End Sub

    Private Sub Btn_shorter_down(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_shorter.MouseDown
        'we want to handle when the button is held down on and keep it active
        '###############

        shorter_click_timer.Interval = 50
        shorter_click_timer.Start()
    End Sub

    Private Sub Btn_shorter_up(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_shorter.MouseUp
        Me.shorter_click_timer.Stop()
    End Sub
    Private Sub shorter_tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shorter_click_timer.Tick
        ' The shorter and narrower steps have no lower limit in this code.
        ref_square.Height -= 1
    End Sub
    Private Sub Btn_wider_down(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_wider.MouseDown
        'we want to handle when the button is held down on and keep it active
        '###############
        wider_click_timer.Interval = 50
        wider_click_timer.Start()
    End Sub

    Private Sub Btn_wider_up(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_wider.MouseUp
        Me.wider_click_timer.Stop()

    End Sub
    Private Sub wider_tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wider_click_timer.Tick
        ref_square.Width += 1
    End Sub
    Private Sub Btn_narrower_down(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_narrower.MouseDown
        ' Unlike the other three buttons, this one has no comment of its own, but it works the
        ' same way: hold to repeat, release to stop.
        narrower_click_timer.Interval = 50
        narrower_click_timer.Start()
    End Sub

    Private Sub Btn_narrower_up(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_narrower.MouseUp
        Me.narrower_click_timer.Stop()
    End Sub
    Private Sub narrower_tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles narrower_click_timer.Tick
        ref_square.Width -= 1
    End Sub
    Private Sub app_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Check if this is the same resolution as the one used for last cal, just in case.
        If Windows.Forms.SystemInformation.PrimaryMonitorSize.Height <> last_height Or Windows.Forms.SystemInformation.PrimaryMonitorSize.Width <> last_width Then
            MsgBox("CAUTION! Calibration has not been performed or monitor resolution has changed since last calibration! The program must be calibrated.", , "Calibration Required")
            Me.calibrated = False
            Me.ref_square.Text = "NOT CALIBRATED!" + vbCrLf + vbCrLf + "Press the ""Calibrate"" button..."

        End If
        ' The welcome text depends on the outcome of the check above.
        If Me.calibrated = True Then
            MsgBox("Select age and click ""Start Screening!""", , "Welcome")
        Else
            MsgBox("Perform calibration, select age, and click ""Start Screening!""", , "Welcome")

        End If

    End Sub

    Private Sub Btn_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_start.Click

        'Check if this is the same resolution as the one used for last cal, just in case. We should already know we are but just in case

        If Windows.Forms.SystemInformation.PrimaryMonitorSize.Height <> last_height Or Windows.Forms.SystemInformation.PrimaryMonitorSize.Width <> last_width Then
            MsgBox("CAUTION! Monitor resolution has changed since last calibration! The program must be re-calibrated.", , "Calibration Required")
            Me.ref_square.Text = "NOT CALIBRATED!" + vbCrLf + vbCrLf + "Press the ""Calibrate"" button..."
            Me.calibrated = False
        End If

        ' The checks run in order, so calibration mode takes priority over a missing calibration,
        ' and that over a missing age.
        If calibrating = True Then
            MsgBox("Please click ""Finish Calibration"" before attempting to start a screening.", , "Not Finished Calibrating")

        ElseIf calibrated = False Then
            MsgBox("Program has not been calibrated! You must click ""Calibrate"" and follow the instructions before running a screening.", , "Not Calibrated")
        ElseIf RB_3years.Checked = False And RB_4years.Checked = False And RB_5or6.Checked = False And RB_seven_and_up.Checked = False Then
            MsgBox("You must select age before proceeding.", , "Must Select Options")
        Else
            'Show the verification dialog first

            Dim frm_Verify As New Verify

            ' The screening opens only if the verification dialog returns OK; any other result
            ' disposes it and leaves the age selection as it is.
            If frm_Verify.ShowDialog = Windows.Forms.DialogResult.OK Then
                frm_Verify.Dispose()

                'Show the test screen and don't show this screen
                Dim Test As New testrun
                ' The test form is hidden before ShowDialog, because ShowDialog can't be called on
                ' a form that is already visible; this window then waits until the test form
                ' closes.
                Test.Visible = False
                Test.ShowDialog()
                'Dispose of the form after it's closed
                Test.Dispose()

            Else
                frm_Verify.Dispose()
                Exit Sub
            End If

            'Clear the age boxes just in case, because "pass" is the basic assumption
            RB_3years.Checked = False
            RB_4years.Checked = False
            RB_5or6.Checked = False
            RB_seven_and_up.Checked = False
        End If

    End Sub

    Private Sub Btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_exit.Click
        Dim iAnswer As Integer
        ' MsgBox returns the button the user pressed, and only OK closes the window.
        iAnswer = MsgBox("Quit JVAS?", vbOKCancel, "Quit Program?")
        If iAnswer = vbOK Then
            Me.Close()
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        ' The scales are left as they were, because they only change when a calibration is saved;
        ' since the square was never moved while resizing, restoring its size also restores its
        ' centred position.
        Me.ref_square.Height = Me.ref_square_orig_height
        Me.ref_square.Width = Me.ref_square_orig_width
        Me.CloseCalibrationScreen()
    End Sub
    ''' <summary>
    ''' Both Save and Cancel end calibration mode here, bringing back the normal controls and
    ''' setting the square's text.
    ''' </summary>
    Private Sub CloseCalibrationScreen()
        Me.calibrating = False

        'close the calibration screen here
        Cancel_Button.Visible = False
        Btn_calibrate.Text = "Calibrate"
        ' The button is placed again because its text changes back to "Calibrate".
        Btn_calibrate.Location = New Point(Me.Width / 2 - Btn_calibrate.Width / 2, btn_instructions.Location.Y + btn_instructions.Height + 20)

        ref_square.Visible = True
        Grp_calibration.Visible = False


        lbl_cal_btn.Visible = True
        ver_lbl.Visible = True
        Btn_exit.Visible = True
        Btn_start.Visible = True
        Grp_age.Visible = True
        Btn_about.Visible = True
        btn_instructions.Visible = True


        ' After a save, last_height and last_width match the current monitor, so the
        ' last-calibration text is shown; after a cancel with no earlier calibration, the values
        ' are still 0 and the square reads NOT CALIBRATED.
        If Windows.Forms.SystemInformation.PrimaryMonitorSize.Height <> last_height Or Windows.Forms.SystemInformation.PrimaryMonitorSize.Width <> last_width Then
            Me.ref_square.Text = "NOT CALIBRATED!" + vbCrLf + vbCrLf + "Press the ""Calibrate"" button..."
            Me.calibrated = False
        Else
            'show the last calibration info in the square
            Me.ref_square.Text = "Last Calibration: " + cal_datetime + vbCrLf + vbCrLf + "IMPORTANT!" + vbCrLf + "This square should measure 114mm on all sides." + vbCrLf + vbCrLf + "YOU MUST CALIBRATE if you change your monitor, screen resolution, or computer to avoid INACCURATE results."

        End If
    End Sub

    Private Sub Btn_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_about.Click
        Dim aboutJVAS_Window As New aboutJVAS
        aboutJVAS_Window.ShowDialog()
        ' ShowDialog waits until the dialog closes, so disposing it right after is safe.
        aboutJVAS_Window.Dispose()
    End Sub

    Private Sub btn_instructions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_instructions.Click
        Dim aboutJVAS_Window As New aboutJVAS
        ' The instructions use the same dialog as About, with its first tab selected before it is
        ' shown.
        aboutJVAS_Window.tab_control_about.SelectTab(0)
        aboutJVAS_Window.ShowDialog()
        aboutJVAS_Window.Dispose()
    End Sub
End Class
