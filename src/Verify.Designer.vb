<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Verify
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Verify))
        Me.verify_lbl = New System.Windows.Forms.Label
        Me.lbl_cal_perf = New System.Windows.Forms.Label
        Me.lbl_dist = New System.Windows.Forms.Label
        Me.lbl_age = New System.Windows.Forms.Label
        Me.lbl_left_eye = New System.Windows.Forms.Label
        Me.btn_ver_start = New System.Windows.Forms.Button
        Me.btn_ver_goback = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'verify_lbl
        '
        Me.verify_lbl.AutoSize = True
        Me.verify_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.verify_lbl.Location = New System.Drawing.Point(13, 13)
        Me.verify_lbl.Name = "verify_lbl"
        Me.verify_lbl.Size = New System.Drawing.Size(118, 22)
        Me.verify_lbl.TabIndex = 0
        Me.verify_lbl.Text = "Please verify:"
        '
        'lbl_cal_perf
        '
        Me.lbl_cal_perf.AutoSize = True
        Me.lbl_cal_perf.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cal_perf.Location = New System.Drawing.Point(26, 39)
        Me.lbl_cal_perf.Name = "lbl_cal_perf"
        Me.lbl_cal_perf.Size = New System.Drawing.Size(266, 22)
        Me.lbl_cal_perf.TabIndex = 1
        Me.lbl_cal_perf.Text = "Calibration has been performed."
        '
        'lbl_dist
        '
        Me.lbl_dist.AutoSize = True
        Me.lbl_dist.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dist.Location = New System.Drawing.Point(26, 65)
        Me.lbl_dist.Name = "lbl_dist"
        Me.lbl_dist.Size = New System.Drawing.Size(364, 22)
        Me.lbl_dist.TabIndex = 2
        Me.lbl_dist.Text = "Patient is 1.5 meters/59 inches from monitor."
        '
        'lbl_age
        '
        Me.lbl_age.AutoSize = True
        Me.lbl_age.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_age.Location = New System.Drawing.Point(26, 91)
        Me.lbl_age.Name = "lbl_age"
        Me.lbl_age.Size = New System.Drawing.Size(106, 22)
        Me.lbl_age.TabIndex = 3
        Me.lbl_age.Text = "Age is XXX."
        '
        'lbl_left_eye
        '
        Me.lbl_left_eye.AutoSize = True
        Me.lbl_left_eye.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_left_eye.Location = New System.Drawing.Point(26, 117)
        Me.lbl_left_eye.Name = "lbl_left_eye"
        Me.lbl_left_eye.Size = New System.Drawing.Size(181, 22)
        Me.lbl_left_eye.TabIndex = 4
        Me.lbl_left_eye.Text = "LEFT eye is covered."
        '
        'btn_ver_start
        '
        Me.btn_ver_start.AutoSize = True
        Me.btn_ver_start.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_ver_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ver_start.Location = New System.Drawing.Point(17, 161)
        Me.btn_ver_start.Name = "btn_ver_start"
        Me.btn_ver_start.Size = New System.Drawing.Size(144, 32)
        Me.btn_ver_start.TabIndex = 5
        Me.btn_ver_start.Text = "Start Screening"
        Me.btn_ver_start.UseVisualStyleBackColor = True
        '
        'btn_ver_goback
        '
        Me.btn_ver_goback.AutoSize = True
        Me.btn_ver_goback.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_ver_goback.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ver_goback.Location = New System.Drawing.Point(216, 161)
        Me.btn_ver_goback.Name = "btn_ver_goback"
        Me.btn_ver_goback.Size = New System.Drawing.Size(76, 32)
        Me.btn_ver_goback.TabIndex = 6
        Me.btn_ver_goback.Text = "Cancel"
        Me.btn_ver_goback.UseVisualStyleBackColor = True
        '
        'Verify
        '
        Me.AcceptButton = Me.btn_ver_start
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.btn_ver_goback
        Me.ClientSize = New System.Drawing.Size(412, 221)
        Me.Controls.Add(Me.btn_ver_goback)
        Me.Controls.Add(Me.btn_ver_start)
        Me.Controls.Add(Me.lbl_left_eye)
        Me.Controls.Add(Me.lbl_age)
        Me.Controls.Add(Me.lbl_dist)
        Me.Controls.Add(Me.lbl_cal_perf)
        Me.Controls.Add(Me.verify_lbl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Verify"
        Me.Text = "Begin Right Eye Screening"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents verify_lbl As System.Windows.Forms.Label
    Friend WithEvents lbl_cal_perf As System.Windows.Forms.Label
    Friend WithEvents lbl_dist As System.Windows.Forms.Label
    Friend WithEvents lbl_age As System.Windows.Forms.Label
    Friend WithEvents lbl_left_eye As System.Windows.Forms.Label
    Friend WithEvents btn_ver_start As System.Windows.Forms.Button
    Friend WithEvents btn_ver_goback As System.Windows.Forms.Button
End Class
