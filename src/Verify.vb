Public Class Verify

    ''' <summary>
    ''' Needs XXX in lbl_age's designer text; otherwise Replace leaves the label unchanged.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If JVASWindow.RB_3years.Checked Then
            lbl_age.Text = Replace(lbl_age.Text, "XXX", "3 years")
        ElseIf JVASWindow.RB_4years.Checked Then
            lbl_age.Text = Replace(lbl_age.Text, "XXX", "4 years")
        ElseIf JVASWindow.RB_5or6.Checked Then
            lbl_age.Text = Replace(lbl_age.Text, "XXX", "5 or 6 years")
        Else
            ' Also taken when no age button is checked.
            lbl_age.Text = Replace(lbl_age.Text, "XXX", "7 years or older")
        End If

    End Sub

End Class
