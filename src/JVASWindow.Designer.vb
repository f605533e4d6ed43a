<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JVASWindow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JVASWindow))
        Me.Ctrl_panel = New System.Windows.Forms.Panel
        Me.Grp_calibration = New System.Windows.Forms.GroupBox
        Me.Btn_wider = New System.Windows.Forms.Button
        Me.Btn_narrower = New System.Windows.Forms.Button
        Me.Btn_shorter = New System.Windows.Forms.Button
        Me.Btn_taller = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.lbl_help = New System.Windows.Forms.Label
        Me.ver_lbl = New System.Windows.Forms.Label
        Me.lbl_cal_btn = New System.Windows.Forms.Label
        Me.Btn_calibrate = New System.Windows.Forms.Button
        Me.Btn_about = New System.Windows.Forms.Button
        Me.Btn_exit = New System.Windows.Forms.Button
        Me.btn_instructions = New System.Windows.Forms.Button
        Me.Btn_start = New System.Windows.Forms.Button
        Me.Grp_age = New System.Windows.Forms.GroupBox
        Me.RB_seven_and_up = New System.Windows.Forms.RadioButton
        Me.RB_5or6 = New System.Windows.Forms.RadioButton
        Me.RB_4years = New System.Windows.Forms.RadioButton
        Me.RB_3years = New System.Windows.Forms.RadioButton
        Me.Ctrl_panel.SuspendLayout()
        Me.Grp_calibration.SuspendLayout()
        Me.Grp_age.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ctrl_panel
        '
        Me.Ctrl_panel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ctrl_panel.BackColor = System.Drawing.Color.Silver
        Me.Ctrl_panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ctrl_panel.Controls.Add(Me.Grp_calibration)
        Me.Ctrl_panel.Controls.Add(Me.Cancel_Button)
        Me.Ctrl_panel.Controls.Add(Me.lbl_help)
        Me.Ctrl_panel.Controls.Add(Me.ver_lbl)
        Me.Ctrl_panel.Controls.Add(Me.lbl_cal_btn)
        Me.Ctrl_panel.Controls.Add(Me.Btn_calibrate)
        Me.Ctrl_panel.Controls.Add(Me.Btn_about)
        Me.Ctrl_panel.Controls.Add(Me.Btn_exit)
        Me.Ctrl_panel.Controls.Add(Me.btn_instructions)
        Me.Ctrl_panel.Controls.Add(Me.Btn_start)
        Me.Ctrl_panel.Controls.Add(Me.Grp_age)
        Me.Ctrl_panel.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctrl_panel.Location = New System.Drawing.Point(0, 597)
        Me.Ctrl_panel.Name = "Ctrl_panel"
        Me.Ctrl_panel.Size = New System.Drawing.Size(1123, 182)
        Me.Ctrl_panel.TabIndex = 0
        '
        'Grp_calibration
        '
        Me.Grp_calibration.AutoSize = True
        Me.Grp_calibration.Controls.Add(Me.Btn_wider)
        Me.Grp_calibration.Controls.Add(Me.Btn_narrower)
        Me.Grp_calibration.Controls.Add(Me.Btn_shorter)
        Me.Grp_calibration.Controls.Add(Me.Btn_taller)
        Me.Grp_calibration.Location = New System.Drawing.Point(747, 46)
        Me.Grp_calibration.Name = "Grp_calibration"
        Me.Grp_calibration.Size = New System.Drawing.Size(200, 149)
        Me.Grp_calibration.TabIndex = 13
        Me.Grp_calibration.TabStop = False
        Me.Grp_calibration.Text = "Make the square..."
        '
        'Btn_wider
        '
        Me.Btn_wider.AutoSize = True
        Me.Btn_wider.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_wider.Location = New System.Drawing.Point(119, 64)
        Me.Btn_wider.Name = "Btn_wider"
        Me.Btn_wider.Size = New System.Drawing.Size(75, 27)
        Me.Btn_wider.TabIndex = 3
        Me.Btn_wider.Text = "Wider"
        Me.Btn_wider.UseVisualStyleBackColor = True
        '
        'Btn_narrower
        '
        Me.Btn_narrower.AutoSize = True
        Me.Btn_narrower.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_narrower.Location = New System.Drawing.Point(6, 65)
        Me.Btn_narrower.Name = "Btn_narrower"
        Me.Btn_narrower.Size = New System.Drawing.Size(76, 27)
        Me.Btn_narrower.TabIndex = 2
        Me.Btn_narrower.Text = "Narrower"
        Me.Btn_narrower.UseVisualStyleBackColor = True
        '
        'Btn_shorter
        '
        Me.Btn_shorter.AutoSize = True
        Me.Btn_shorter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_shorter.Location = New System.Drawing.Point(64, 97)
        Me.Btn_shorter.Name = "Btn_shorter"
        Me.Btn_shorter.Size = New System.Drawing.Size(75, 26)
        Me.Btn_shorter.TabIndex = 1
        Me.Btn_shorter.Text = "Shorter"
        Me.Btn_shorter.UseVisualStyleBackColor = True
        '
        'Btn_taller
        '
        Me.Btn_taller.AutoSize = True
        Me.Btn_taller.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_taller.Location = New System.Drawing.Point(64, 36)
        Me.Btn_taller.Name = "Btn_taller"
        Me.Btn_taller.Size = New System.Drawing.Size(75, 26)
        Me.Btn_taller.TabIndex = 0
        Me.Btn_taller.Text = "Taller"
        Me.Btn_taller.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AutoSize = True
        Me.Cancel_Button.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Cancel_Button.Location = New System.Drawing.Point(871, 62)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(76, 32)
        Me.Cancel_Button.TabIndex = 12
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'lbl_help
        '
        Me.lbl_help.AutoSize = True
        Me.lbl_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_help.Location = New System.Drawing.Point(966, 51)
        Me.lbl_help.Name = "lbl_help"
        Me.lbl_help.Size = New System.Drawing.Size(152, 13)
        Me.lbl_help.TabIndex = 11
        Me.lbl_help.Text = "FAQ, References, About JVAS"
        '
        'ver_lbl
        '
        Me.ver_lbl.AutoSize = True
        Me.ver_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ver_lbl.Location = New System.Drawing.Point(966, 157)
        Me.ver_lbl.Name = "ver_lbl"
        Me.ver_lbl.Size = New System.Drawing.Size(138, 13)
        Me.ver_lbl.TabIndex = 11
        Me.ver_lbl.Text = "JVAS v1.2 September 2013"
        '
        'lbl_cal_btn
        '
        Me.lbl_cal_btn.AutoSize = True
        Me.lbl_cal_btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cal_btn.Location = New System.Drawing.Point(522, 155)
        Me.lbl_cal_btn.Name = "lbl_cal_btn"
        Me.lbl_cal_btn.Size = New System.Drawing.Size(157, 13)
        Me.lbl_cal_btn.TabIndex = 10
        Me.lbl_cal_btn.Text = "(Change calibration square size)"
        '
        'Btn_calibrate
        '
        Me.Btn_calibrate.AutoSize = True
        Me.Btn_calibrate.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_calibrate.Location = New System.Drawing.Point(554, 120)
        Me.Btn_calibrate.Name = "Btn_calibrate"
        Me.Btn_calibrate.Size = New System.Drawing.Size(92, 32)
        Me.Btn_calibrate.TabIndex = 8
        Me.Btn_calibrate.Text = "Calibrate"
        Me.Btn_calibrate.UseVisualStyleBackColor = True
        '
        'Btn_about
        '
        Me.Btn_about.AutoSize = True
        Me.Btn_about.Location = New System.Drawing.Point(978, 16)
        Me.Btn_about.Name = "Btn_about"
        Me.Btn_about.Size = New System.Drawing.Size(117, 32)
        Me.Btn_about.TabIndex = 7
        Me.Btn_about.Text = "Help"
        Me.Btn_about.UseVisualStyleBackColor = True
        '
        'Btn_exit
        '
        Me.Btn_exit.AutoSize = True
        Me.Btn_exit.Location = New System.Drawing.Point(998, 120)
        Me.Btn_exit.Name = "Btn_exit"
        Me.Btn_exit.Size = New System.Drawing.Size(82, 32)
        Me.Btn_exit.TabIndex = 6
        Me.Btn_exit.Text = "Exit"
        Me.Btn_exit.UseVisualStyleBackColor = True
        '
        'btn_instructions
        '
        Me.btn_instructions.AutoSize = True
        Me.btn_instructions.Location = New System.Drawing.Point(516, 76)
        Me.btn_instructions.Name = "btn_instructions"
        Me.btn_instructions.Size = New System.Drawing.Size(149, 32)
        Me.btn_instructions.TabIndex = 0
        Me.btn_instructions.Text = "Instructions"
        Me.btn_instructions.UseVisualStyleBackColor = True
        '
        'Btn_start
        '
        Me.Btn_start.AutoSize = True
        Me.Btn_start.Location = New System.Drawing.Point(516, 18)
        Me.Btn_start.Name = "Btn_start"
        Me.Btn_start.Size = New System.Drawing.Size(149, 32)
        Me.Btn_start.TabIndex = 0
        Me.Btn_start.Text = "Start Screening!"
        Me.Btn_start.UseVisualStyleBackColor = True
        '
        'Grp_age
        '
        Me.Grp_age.Controls.Add(Me.RB_seven_and_up)
        Me.Grp_age.Controls.Add(Me.RB_5or6)
        Me.Grp_age.Controls.Add(Me.RB_4years)
        Me.Grp_age.Controls.Add(Me.RB_3years)
        Me.Grp_age.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grp_age.Location = New System.Drawing.Point(3, 7)
        Me.Grp_age.Name = "Grp_age"
        Me.Grp_age.Size = New System.Drawing.Size(185, 163)
        Me.Grp_age.TabIndex = 5
        Me.Grp_age.TabStop = False
        Me.Grp_age.Text = "Age In Years"
        '
        'RB_seven_and_up
        '
        Me.RB_seven_and_up.AutoSize = True
        Me.RB_seven_and_up.Location = New System.Drawing.Point(6, 102)
        Me.RB_seven_and_up.Name = "RB_seven_and_up"
        Me.RB_seven_and_up.Size = New System.Drawing.Size(113, 26)
        Me.RB_seven_and_up.TabIndex = 2
        Me.RB_seven_and_up.TabStop = True
        Me.RB_seven_and_up.Text = "7 and over"
        Me.RB_seven_and_up.UseVisualStyleBackColor = True
        '
        'RB_5or6
        '
        Me.RB_5or6.AutoSize = True
        Me.RB_5or6.Location = New System.Drawing.Point(6, 76)
        Me.RB_5or6.Name = "RB_5or6"
        Me.RB_5or6.Size = New System.Drawing.Size(74, 26)
        Me.RB_5or6.TabIndex = 0
        Me.RB_5or6.TabStop = True
        Me.RB_5or6.Text = "5 or 6"
        Me.RB_5or6.UseVisualStyleBackColor = True
        '
        'RB_4years
        '
        Me.RB_4years.AutoSize = True
        Me.RB_4years.Location = New System.Drawing.Point(6, 53)
        Me.RB_4years.Name = "RB_4years"
        Me.RB_4years.Size = New System.Drawing.Size(38, 26)
        Me.RB_4years.TabIndex = 5
        Me.RB_4years.TabStop = True
        Me.RB_4years.Text = "4"
        Me.RB_4years.UseVisualStyleBackColor = True
        '
        'RB_3years
        '
        Me.RB_3years.AutoSize = True
        Me.RB_3years.Location = New System.Drawing.Point(6, 28)
        Me.RB_3years.Name = "RB_3years"
        Me.RB_3years.Size = New System.Drawing.Size(38, 26)
        Me.RB_3years.TabIndex = 4
        Me.RB_3years.TabStop = True
        Me.RB_3years.Text = "3"
        Me.RB_3years.UseVisualStyleBackColor = True
        '
        'JVASWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1123, 780)
        Me.Controls.Add(Me.Ctrl_panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "JVASWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JVAS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Ctrl_panel.ResumeLayout(False)
        Me.Ctrl_panel.PerformLayout()
        Me.Grp_calibration.ResumeLayout(False)
        Me.Grp_calibration.PerformLayout()
        Me.Grp_age.ResumeLayout(False)
        Me.Grp_age.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ctrl_panel As System.Windows.Forms.Panel
    Friend WithEvents Grp_age As System.Windows.Forms.GroupBox
    Friend WithEvents ver_lbl As System.Windows.Forms.Label
    Friend WithEvents lbl_cal_btn As System.Windows.Forms.Label
    Friend WithEvents Btn_calibrate As System.Windows.Forms.Button
    Friend WithEvents Btn_about As System.Windows.Forms.Button
    Friend WithEvents Btn_exit As System.Windows.Forms.Button
    Friend WithEvents Btn_start As System.Windows.Forms.Button
    Friend WithEvents RB_seven_and_up As System.Windows.Forms.RadioButton
    Friend WithEvents RB_5or6 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_4years As System.Windows.Forms.RadioButton
    Friend WithEvents RB_3years As System.Windows.Forms.RadioButton
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Grp_calibration As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_taller As System.Windows.Forms.Button
    Friend WithEvents Btn_shorter As System.Windows.Forms.Button
    Friend WithEvents Btn_narrower As System.Windows.Forms.Button
    Friend WithEvents Btn_wider As System.Windows.Forms.Button
    Friend WithEvents btn_instructions As System.Windows.Forms.Button
    Friend WithEvents lbl_help As System.Windows.Forms.Label
End Class
