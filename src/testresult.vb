''' <summary>
''' Results form for one screening. Nothing here stores the values, and Close is also the form's
''' cancel button, so Esc dismisses the form as well.
''' </summary>
Public Class testresult

    ''' <summary>
    ''' Sets the text and locations for each control.
    ''' </summary>
    ''' <param name="age">The age of the patient.</param>
    ''' <param name="res_right">True if the right eye passed.</param>
    ''' <param name="res_left">True if the left eye passed.</param>
    ''' <param name="thresh_size">The age appropriate visual acuity threshold.</param>
    Friend Sub set_text(ByVal age As String, ByVal res_right As Boolean, ByVal res_left As Boolean, ByVal thresh_size As String)
        ' All Text must be set before the layout steps below, because every position is derived
        ' from AutoSize widths and heights that follow the text.
        lbl_val_age.Text = age

        ' Set text for right eye result.
        If res_right Then
            lbl_pf_result_right.Text = "PASS"
            lbl_result_right.Text = "Vision meets age appropriate visual acuity of " + thresh_size + " or better."
        Else
            lbl_pf_result_right.Text = "FAIL"
            ' AutoSize labels do not wrap, so the explicit line breaks keep this message from
            ' widening the form.
            lbl_result_right.Text = "Vision DOES NOT meet age appropriate visual acuity of " + thresh_size + _
                                    vbCrLf + " or better.  Patient should be referred to an eye care provider " + _
                                    vbCrLf + "with experience examining children."
        End If

        ' Set text for left eye result.
        If res_left Then
            lbl_pf_result_left.Text = "PASS"
            lbl_result_left.Text = "Vision meets age appropriate visual acuity of " + thresh_size + " or better."
        Else
            lbl_pf_result_left.Text = "FAIL"
            lbl_result_left.Text = "Vision DOES NOT meet age appropriate visual acuity of " + thresh_size + _
                                   vbCrLf + " or better.  Patient should be referred to an eye care provider " + _
                                   vbCrLf + "with experience examining children."
        End If


        lbl_info.Text = vbCrLf + "The age appropriate visual acuity thresholds used in this  " + vbCrLf + _
                               "program are consistent with AAP/AAO/AAPOS pediatric vision  " + vbCrLf + _
                               "screening policy statements."

        lbl_info.Text += vbCrLf + vbCrLf + "AAP - American Academy of Pediatrics"
        lbl_info.Text += vbCrLf + "AAO - American Academy of Ophthalmology"
        lbl_info.Text += vbCrLf + "AAPOS - American Association for Pediatric Ophthalmology"
        lbl_info.Text += vbCrLf + "                  and Strabismus"

        lbl_warn.Text = "RESULTS WILL NOT BE SAVED." + vbCrLf + vbCrLf + "Record the results before clicking Close."

        'Set location for the age and val_age labels.
        lbl_age.Location = New Point(10, 10)
        ' The trailing spaces in the "Age:" text give the gap before the value.
        lbl_val_age.Location = New Point(lbl_age.Location.X + lbl_age.Width, 10)

        'Set location for the right eye result labels.
        lbl_eye_right.Location = New Point(lbl_age.Location.X, lbl_age.Location.Y + lbl_age.Height + 20)
        lbl_pf_result_right.Location = New Point(lbl_eye_right.Location.X + lbl_eye_right.Width, lbl_eye_right.Location.Y)
        lbl_result_right.Location = New Point(lbl_eye_right.Location.X, lbl_eye_right.Location.Y + lbl_pf_result_right.Height)

        'Set location for the left eye result labels.
        lbl_eye_left.Location = New Point(lbl_result_right.Location.X, lbl_result_right.Location.Y + lbl_result_right.Height + 5)
        lbl_pf_result_left.Location = New Point(lbl_eye_left.Location.X + lbl_eye_left.Width, lbl_eye_left.Location.Y)
        lbl_result_left.Location = New Point(lbl_eye_left.Location.X, lbl_eye_left.Location.Y + lbl_pf_result_left.Height)

        'Set location for the info box.
        lbl_info.Location = New Point(lbl_result_left.Location.X, lbl_result_left.Location.Y + lbl_result_left.Height + 20)

        'Set the location for the warning label and the close button.
        lbl_warn.Location = New Point(CInt((lbl_info.Location.X + lbl_info.Width) / 2 - lbl_warn.Width / 2), _
                                      lbl_info.Location.Y + lbl_info.Height + 35)
        ' Centred on half the info label's right edge, not on the info label's own centre.
        ' Example: info at X 10 with width 400 and button width 75 gives 205 - 37.5 = 167.5, which
        ' CInt rounds to 168.
        btn_close.Location = New Point(CInt((lbl_info.Location.X + lbl_info.Width) / 2 - btn_close.Width / 2), _
                                       lbl_warn.Location.Y + lbl_warn.Height + 25)

        Me.Width = lbl_pf_result_left.Width

    End Sub

End Class
