<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class testrun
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(testrun))
        Me.pnl_answer = New System.Windows.Forms.Panel
        Me.EyeLabel = New System.Windows.Forms.Label
        Me.SizeLabel = New System.Windows.Forms.Label
        Me.btn_abort_test = New System.Windows.Forms.Button
        Me.btn_nextletter = New System.Windows.Forms.Button
        Me.rb_incorrect = New System.Windows.Forms.RadioButton
        Me.rb_correct = New System.Windows.Forms.RadioButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnl_answer.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_answer
        '
        Me.pnl_answer.AutoSize = True
        Me.pnl_answer.BackColor = System.Drawing.Color.Transparent
        Me.pnl_answer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_answer.Controls.Add(Me.EyeLabel)
        Me.pnl_answer.Controls.Add(Me.SizeLabel)
        Me.pnl_answer.Controls.Add(Me.btn_abort_test)
        Me.pnl_answer.Controls.Add(Me.btn_nextletter)
        Me.pnl_answer.Controls.Add(Me.rb_incorrect)
        Me.pnl_answer.Controls.Add(Me.rb_correct)
        Me.pnl_answer.Controls.Add(Me.PictureBox2)
        Me.pnl_answer.Controls.Add(Me.PictureBox1)
        Me.pnl_answer.Location = New System.Drawing.Point(24, 163)
        Me.pnl_answer.Name = "pnl_answer"
        Me.pnl_answer.Size = New System.Drawing.Size(272, 55)
        Me.pnl_answer.TabIndex = 0
        '
        'EyeLabel
        '
        Me.EyeLabel.AutoSize = True
        Me.EyeLabel.Location = New System.Drawing.Point(103, 7)
        Me.EyeLabel.Name = "EyeLabel"
        Me.EyeLabel.Size = New System.Drawing.Size(0, 13)
        Me.EyeLabel.TabIndex = 7
        '
        'SizeLabel
        '
        Me.SizeLabel.AutoSize = True
        Me.SizeLabel.Location = New System.Drawing.Point(184, 7)
        Me.SizeLabel.Name = "SizeLabel"
        Me.SizeLabel.Size = New System.Drawing.Size(0, 13)
        Me.SizeLabel.TabIndex = 6
        '
        'btn_abort_test
        '
        Me.btn_abort_test.AutoSize = True
        Me.btn_abort_test.Location = New System.Drawing.Point(180, 25)
        Me.btn_abort_test.Name = "btn_abort_test"
        Me.btn_abort_test.Size = New System.Drawing.Size(87, 23)
        Me.btn_abort_test.TabIndex = 5
        Me.btn_abort_test.Text = "Quit Screening"
        Me.btn_abort_test.UseVisualStyleBackColor = True
        '
        'btn_nextletter
        '
        Me.btn_nextletter.AutoSize = True
        Me.btn_nextletter.Location = New System.Drawing.Point(99, 25)
        Me.btn_nextletter.Name = "btn_nextletter"
        Me.btn_nextletter.Size = New System.Drawing.Size(75, 23)
        Me.btn_nextletter.TabIndex = 4
        Me.btn_nextletter.Text = "Next Letter"
        Me.btn_nextletter.UseVisualStyleBackColor = True
        '
        'rb_incorrect
        '
        Me.rb_incorrect.AutoSize = True
        Me.rb_incorrect.Location = New System.Drawing.Point(26, 29)
        Me.rb_incorrect.Name = "rb_incorrect"
        Me.rb_incorrect.Size = New System.Drawing.Size(67, 17)
        Me.rb_incorrect.TabIndex = 3
        Me.rb_incorrect.TabStop = True
        Me.rb_incorrect.Text = "Incorrect"
        Me.rb_incorrect.UseVisualStyleBackColor = True
        '
        'rb_correct
        '
        Me.rb_correct.AutoSize = True
        Me.rb_correct.ImageKey = "(none)"
        Me.rb_correct.Location = New System.Drawing.Point(26, 5)
        Me.rb_correct.Name = "rb_correct"
        Me.rb_correct.Size = New System.Drawing.Size(59, 17)
        Me.rb_correct.TabIndex = 2
        Me.rb_correct.TabStop = True
        Me.rb_correct.Text = "Correct"
        Me.rb_correct.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.JVAS.My.Resources.Resources.incorrect
        Me.PictureBox2.Location = New System.Drawing.Point(4, 29)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(19, 18)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.JVAS.My.Resources.Resources.correct2
        Me.PictureBox1.Location = New System.Drawing.Point(4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 18)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'testrun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.pnl_answer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "testrun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "under_seven"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnl_answer.ResumeLayout(False)
        Me.pnl_answer.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_answer As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents EyeLabel As System.Windows.Forms.Label
    Friend WithEvents SizeLabel As System.Windows.Forms.Label
    Friend WithEvents btn_abort_test As System.Windows.Forms.Button
    Friend WithEvents btn_nextletter As System.Windows.Forms.Button
    Friend WithEvents rb_incorrect As System.Windows.Forms.RadioButton
    Friend WithEvents rb_correct As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
