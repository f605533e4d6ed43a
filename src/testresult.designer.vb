<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class testresult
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(testresult))
        Me.btn_close = New System.Windows.Forms.Button
        Me.lbl_age = New System.Windows.Forms.Label
        Me.lbl_val_age = New System.Windows.Forms.Label
        Me.lbl_eye_right = New System.Windows.Forms.Label
        Me.lbl_pf_result_right = New System.Windows.Forms.Label
        Me.lbl_result_right = New System.Windows.Forms.Label
        Me.lbl_eye_left = New System.Windows.Forms.Label
        Me.lbl_pf_result_left = New System.Windows.Forms.Label
        Me.lbl_result_left = New System.Windows.Forms.Label
        Me.lbl_info = New System.Windows.Forms.Label
        Me.lbl_warn = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btn_close
        '
        Me.btn_close.AutoSize = True
        Me.btn_close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_close.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_close.Location = New System.Drawing.Point(124, 454)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 32)
        Me.btn_close.TabIndex = 0
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'lbl_age
        '
        Me.lbl_age.AutoSize = True
        Me.lbl_age.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_age.Location = New System.Drawing.Point(5, 5)
        Me.lbl_age.Name = "lbl_age"
        Me.lbl_age.Size = New System.Drawing.Size(45, 18)
        Me.lbl_age.TabIndex = 1
        Me.lbl_age.Text = "Age:  "
        '
        'lbl_val_age
        '
        Me.lbl_val_age.AutoSize = True
        Me.lbl_val_age.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_val_age.Location = New System.Drawing.Point(75, 9)
        Me.lbl_val_age.Name = "lbl_val_age"
        Me.lbl_val_age.Size = New System.Drawing.Size(51, 18)
        Me.lbl_val_age.TabIndex = 2
        Me.lbl_val_age.Text = "Label1"
        '
        'lbl_eye_right
        '
        Me.lbl_eye_right.AutoSize = True
        Me.lbl_eye_right.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_eye_right.Location = New System.Drawing.Point(12, 54)
        Me.lbl_eye_right.Name = "lbl_eye_right"
        Me.lbl_eye_right.Size = New System.Drawing.Size(85, 18)
        Me.lbl_eye_right.TabIndex = 3
        Me.lbl_eye_right.Text = "Right Eye:"
        '
        'lbl_pf_result_right
        '
        Me.lbl_pf_result_right.AutoSize = True
        Me.lbl_pf_result_right.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pf_result_right.Location = New System.Drawing.Point(121, 54)
        Me.lbl_pf_result_right.Name = "lbl_pf_result_right"
        Me.lbl_pf_result_right.Size = New System.Drawing.Size(57, 18)
        Me.lbl_pf_result_right.TabIndex = 4
        Me.lbl_pf_result_right.Text = "Label1"
        '
        'lbl_result_right
        '
        Me.lbl_result_right.AutoSize = True
        Me.lbl_result_right.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_result_right.Location = New System.Drawing.Point(12, 76)
        Me.lbl_result_right.Name = "lbl_result_right"
        Me.lbl_result_right.Size = New System.Drawing.Size(51, 18)
        Me.lbl_result_right.TabIndex = 5
        Me.lbl_result_right.Text = "Label1"
        '
        'lbl_eye_left
        '
        Me.lbl_eye_left.AutoSize = True
        Me.lbl_eye_left.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_eye_left.Location = New System.Drawing.Point(12, 137)
        Me.lbl_eye_left.Name = "lbl_eye_left"
        Me.lbl_eye_left.Size = New System.Drawing.Size(74, 18)
        Me.lbl_eye_left.TabIndex = 6
        Me.lbl_eye_left.Text = "Left Eye:"
        '
        'lbl_pf_result_left
        '
        Me.lbl_pf_result_left.AutoSize = True
        Me.lbl_pf_result_left.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_pf_result_left.Location = New System.Drawing.Point(109, 137)
        Me.lbl_pf_result_left.Name = "lbl_pf_result_left"
        Me.lbl_pf_result_left.Size = New System.Drawing.Size(57, 18)
        Me.lbl_pf_result_left.TabIndex = 7
        Me.lbl_pf_result_left.Text = "Label1"
        '
        'lbl_result_left
        '
        Me.lbl_result_left.AutoSize = True
        Me.lbl_result_left.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_result_left.Location = New System.Drawing.Point(12, 159)
        Me.lbl_result_left.Name = "lbl_result_left"
        Me.lbl_result_left.Size = New System.Drawing.Size(51, 18)
        Me.lbl_result_left.TabIndex = 8
        Me.lbl_result_left.Text = "Label1"
        '
        'lbl_info
        '
        Me.lbl_info.AutoSize = True
        Me.lbl_info.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_info.Location = New System.Drawing.Point(12, 235)
        Me.lbl_info.Name = "lbl_info"
        Me.lbl_info.Size = New System.Drawing.Size(51, 18)
        Me.lbl_info.TabIndex = 9
        Me.lbl_info.Text = "Label1"
        '
        'lbl_warn
        '
        Me.lbl_warn.AutoSize = True
        Me.lbl_warn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_warn.Location = New System.Drawing.Point(129, 298)
        Me.lbl_warn.Name = "lbl_warn"
        Me.lbl_warn.Size = New System.Drawing.Size(51, 18)
        Me.lbl_warn.TabIndex = 10
        Me.lbl_warn.Text = "Label1"
        Me.lbl_warn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'testresult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.btn_close
        Me.ClientSize = New System.Drawing.Size(374, 462)
        Me.Controls.Add(Me.lbl_warn)
        Me.Controls.Add(Me.lbl_info)
        Me.Controls.Add(Me.lbl_result_left)
        Me.Controls.Add(Me.lbl_pf_result_left)
        Me.Controls.Add(Me.lbl_eye_left)
        Me.Controls.Add(Me.lbl_result_right)
        Me.Controls.Add(Me.lbl_pf_result_right)
        Me.Controls.Add(Me.lbl_eye_right)
        Me.Controls.Add(Me.lbl_val_age)
        Me.Controls.Add(Me.lbl_age)
        Me.Controls.Add(Me.btn_close)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "testresult"
        Me.Padding = New System.Windows.Forms.Padding(0, 0, 0, 20)
        Me.ShowInTaskbar = False
        Me.Text = "Screening Results"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents lbl_age As System.Windows.Forms.Label
    Friend WithEvents lbl_val_age As System.Windows.Forms.Label
    Friend WithEvents lbl_eye_right As System.Windows.Forms.Label
    Friend WithEvents lbl_pf_result_right As System.Windows.Forms.Label
    Friend WithEvents lbl_result_right As System.Windows.Forms.Label
    Friend WithEvents lbl_eye_left As System.Windows.Forms.Label
    Friend WithEvents lbl_pf_result_left As System.Windows.Forms.Label
    Friend WithEvents lbl_result_left As System.Windows.Forms.Label
    Friend WithEvents lbl_info As System.Windows.Forms.Label
    Friend WithEvents lbl_warn As System.Windows.Forms.Label
End Class
