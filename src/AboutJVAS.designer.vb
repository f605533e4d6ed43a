<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aboutJVAS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(aboutJVAS))
        Me.tab_control_about = New System.Windows.Forms.TabControl
        Me.tab_instructions = New System.Windows.Forms.TabPage
        Me.ll_instructions = New System.Windows.Forms.LinkLabel
        Me.tab_FAQ = New System.Windows.Forms.TabPage
        Me.ll_faq = New System.Windows.Forms.LinkLabel
        Me.tab_About_JVAS = New System.Windows.Forms.TabPage
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.ll_about = New System.Windows.Forms.LinkLabel
        Me.tab_references = New System.Windows.Forms.TabPage
        Me.ll_references = New System.Windows.Forms.LinkLabel
        Me.tab_contact = New System.Windows.Forms.TabPage
        Me.ll_contact = New System.Windows.Forms.LinkLabel
        Me.tab_control_about.SuspendLayout()
        Me.tab_instructions.SuspendLayout()
        Me.tab_FAQ.SuspendLayout()
        Me.tab_About_JVAS.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_references.SuspendLayout()
        Me.tab_contact.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab_control_about
        '
        Me.tab_control_about.Controls.Add(Me.tab_instructions)
        Me.tab_control_about.Controls.Add(Me.tab_FAQ)
        Me.tab_control_about.Controls.Add(Me.tab_About_JVAS)
        Me.tab_control_about.Controls.Add(Me.tab_references)
        Me.tab_control_about.Controls.Add(Me.tab_contact)
        Me.tab_control_about.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_control_about.Location = New System.Drawing.Point(12, 12)
        Me.tab_control_about.Name = "tab_control_about"
        Me.tab_control_about.SelectedIndex = 0
        Me.tab_control_about.Size = New System.Drawing.Size(710, 488)
        Me.tab_control_about.TabIndex = 0
        '
        'tab_instructions
        '
        Me.tab_instructions.Controls.Add(Me.ll_instructions)
        Me.tab_instructions.Location = New System.Drawing.Point(4, 25)
        Me.tab_instructions.Name = "tab_instructions"
        Me.tab_instructions.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_instructions.Size = New System.Drawing.Size(702, 459)
        Me.tab_instructions.TabIndex = 4
        Me.tab_instructions.Text = "Instructions"
        Me.tab_instructions.UseVisualStyleBackColor = True
        '
        'll_instructions
        '
        Me.ll_instructions.LinkArea = New System.Windows.Forms.LinkArea(17, 23)
        Me.ll_instructions.Location = New System.Drawing.Point(6, 3)
        Me.ll_instructions.Name = "ll_instructions"
        Me.ll_instructions.Size = New System.Drawing.Size(693, 441)
        Me.ll_instructions.TabIndex = 8
        Me.ll_instructions.TabStop = True
        Me.ll_instructions.Text = resources.GetString("ll_instructions.Text")
        Me.ll_instructions.UseCompatibleTextRendering = True
        '
        'tab_FAQ
        '
        Me.tab_FAQ.Controls.Add(Me.ll_faq)
        Me.tab_FAQ.Location = New System.Drawing.Point(4, 25)
        Me.tab_FAQ.Name = "tab_FAQ"
        Me.tab_FAQ.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_FAQ.Size = New System.Drawing.Size(702, 459)
        Me.tab_FAQ.TabIndex = 2
        Me.tab_FAQ.Text = "FAQ"
        Me.tab_FAQ.UseVisualStyleBackColor = True
        '
        'll_faq
        '
        Me.ll_faq.LinkArea = New System.Windows.Forms.LinkArea(345, 23)
        Me.ll_faq.Location = New System.Drawing.Point(6, 3)
        Me.ll_faq.Name = "ll_faq"
        Me.ll_faq.Size = New System.Drawing.Size(693, 379)
        Me.ll_faq.TabIndex = 4
        Me.ll_faq.TabStop = True
        Me.ll_faq.Text = resources.GetString("ll_faq.Text")
        Me.ll_faq.UseCompatibleTextRendering = True
        '
        'tab_About_JVAS
        '
        Me.tab_About_JVAS.Controls.Add(Me.PictureBox8)
        Me.tab_About_JVAS.Controls.Add(Me.PictureBox7)
        Me.tab_About_JVAS.Controls.Add(Me.ll_about)
        Me.tab_About_JVAS.Location = New System.Drawing.Point(4, 25)
        Me.tab_About_JVAS.Name = "tab_About_JVAS"
        Me.tab_About_JVAS.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_About_JVAS.Size = New System.Drawing.Size(702, 459)
        Me.tab_About_JVAS.TabIndex = 0
        Me.tab_About_JVAS.Text = "About JVAS"
        Me.tab_About_JVAS.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox8.Image = My.Resources.Resources.jchr
        Me.PictureBox8.InitialImage = My.Resources.Resources.jchr
        Me.PictureBox8.Location = New System.Drawing.Point(583, 385)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(113, 68)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 4
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox7.Image = My.Resources.Resources.SOLSATO_logo
        Me.PictureBox7.InitialImage = My.Resources.Resources.SOLSATO_logo
        Me.PictureBox7.Location = New System.Drawing.Point(6, 385)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(279, 68)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 3
        Me.PictureBox7.TabStop = False
        '
        'll_about
        '
        Me.ll_about.LinkArea = New System.Windows.Forms.LinkArea(400, 23)
        Me.ll_about.Location = New System.Drawing.Point(6, 3)
        Me.ll_about.Name = "ll_about"
        Me.ll_about.Size = New System.Drawing.Size(693, 379)
        Me.ll_about.TabIndex = 1
        Me.ll_about.TabStop = True
        Me.ll_about.Text = resources.GetString("ll_about.Text")
        Me.ll_about.UseCompatibleTextRendering = True
        '
        'tab_references
        '
        Me.tab_references.Controls.Add(Me.ll_references)
        Me.tab_references.Location = New System.Drawing.Point(4, 25)
        Me.tab_references.Name = "tab_references"
        Me.tab_references.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_references.Size = New System.Drawing.Size(702, 459)
        Me.tab_references.TabIndex = 1
        Me.tab_references.Text = "References"
        Me.tab_references.UseVisualStyleBackColor = True
        '
        'll_references
        '
        Me.ll_references.LinkArea = New System.Windows.Forms.LinkArea(577, 12)
        Me.ll_references.Location = New System.Drawing.Point(6, 3)
        Me.ll_references.Name = "ll_references"
        Me.ll_references.Size = New System.Drawing.Size(693, 438)
        Me.ll_references.TabIndex = 3
        Me.ll_references.TabStop = True
        Me.ll_references.Text = resources.GetString("ll_references.Text")
        Me.ll_references.UseCompatibleTextRendering = True
        '
        'tab_contact
        '
        Me.tab_contact.Controls.Add(Me.ll_contact)
        Me.tab_contact.Location = New System.Drawing.Point(4, 25)
        Me.tab_contact.Name = "tab_contact"
        Me.tab_contact.Padding = New System.Windows.Forms.Padding(3)
        Me.tab_contact.Size = New System.Drawing.Size(702, 459)
        Me.tab_contact.TabIndex = 3
        Me.tab_contact.Text = "Contact Us"
        Me.tab_contact.UseVisualStyleBackColor = True
        '
        'll_contact
        '
        Me.ll_contact.LinkArea = New System.Windows.Forms.LinkArea(83, 13)
        Me.ll_contact.Location = New System.Drawing.Point(6, 3)
        Me.ll_contact.Name = "ll_contact"
        Me.ll_contact.Size = New System.Drawing.Size(693, 379)
        Me.ll_contact.TabIndex = 5
        Me.ll_contact.TabStop = True
        Me.ll_contact.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you have any q" & _
            "uestions about the application, please contact us by email at JVAS@research-center.example." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.ll_contact.UseCompatibleTextRendering = True
        '
        'aboutJVAS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 512)
        Me.Controls.Add(Me.tab_control_about)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "aboutJVAS"
        Me.Text = "About JVAS"
        Me.tab_control_about.ResumeLayout(False)
        Me.tab_instructions.ResumeLayout(False)
        Me.tab_FAQ.ResumeLayout(False)
        Me.tab_About_JVAS.ResumeLayout(False)
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_references.ResumeLayout(False)
        Me.tab_contact.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tab_control_about As System.Windows.Forms.TabControl
    Friend WithEvents tab_About_JVAS As System.Windows.Forms.TabPage
    Friend WithEvents tab_references As System.Windows.Forms.TabPage
    Friend WithEvents tab_FAQ As System.Windows.Forms.TabPage
    Friend WithEvents tab_contact As System.Windows.Forms.TabPage
    Friend WithEvents ll_about As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_references As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_faq As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_contact As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents tab_instructions As System.Windows.Forms.TabPage
    Friend WithEvents ll_instructions As System.Windows.Forms.LinkLabel
End Class
