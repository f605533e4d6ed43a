''' <summary>
''' Shows an about window whose link labels carry web addresses, a mail link or literature citations
''' as link data. The constructor attaches that data once the designer has built the labels. Every
''' click handler reads the clicked link's data back and passes it to DispLinks, which opens
''' addresses through the shell and shows any other text as a reference in a message box.
''' </summary>
Public Class aboutJVAS

    Sub New()
        InitializeComponent()

        ' InitializeComponent must run first, because each label and its default first link exist
        ' only after it. This replaces that first link's data.
        Me.ll_about.Links(0).LinkData = "www.study-group.example/JVAS.aspx"
        Me.ll_references.Links(0).LinkData = _
           "Drover JR, Felius J, Cheng CS, Morale SE, Wyatt L, Birch EE. Normative pediatric visual acuity using " & _
          "single surrounded HOTV optotypes on the Electronic Visual Acuity Tester following the Amblyopia Treatment " & _
          "Study protocol. Journal of AAPOS: American Association for Pediatric Ophthalmology & Strabismus 2008;12:145-149."
        ' Each Add marks a further clickable range by start character and length, so (594, 9)
        ' makes characters 594 to 602 of the label text open this citation. These offsets must
        ' match the designer text.
        Me.ll_references.Links.Add(594, 9, "Pan Y, Tarczy-Hornoch K, Cotter SA, et al. Visual acuity norms in " & _
                                "pre-school children: the Multi-Ethnic Pediatric Eye Disease Study. Optom Vis Sci 2009;86:607-12.")
        Me.ll_references.Links.Add(607, 16, "Doe A, Roe B, Smith C, Lee D, Kim E, Park F. " & _
                                 "A New PC-based pediatric vision-screening test. Invest Ophthalmol Vis Sci 2012;53:E-abstract 3886.")
        Me.ll_references.Links.Add(627, 16, "Doe A, Roe B, Smith C, Lee D, Kim E, Park F. " & _
                                 "Comparing failure criteria for a new PC-based pediatric vision-screening test. " & _
                                 "Invest Ophthalmol Vis Sci 2013;54:E-abstract 3985.")
        Me.ll_references.Links.Add(865, 12, "www.research-center.example")

        Me.ll_faq.Links(0).LinkData = "www.study-group.example/JVAS.aspx"
        ' The mailto prefix sends this link to the default mail handler through DispLinks.
        Me.ll_contact.Links(0).LinkData = "mailto:JVAS@research-center.example"
        Me.ll_instructions.Links(0).LinkData = "www.study-group.example/JVAS.aspx"
    End Sub

    Private Sub ll_about_click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_about.LinkClicked
        Dim data As String = CType(e.Link.LinkData, String)
        DispLinks(data)
    End Sub

    Private Sub ll_references_click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_references.LinkClicked
        Dim data As String = CType(e.Link.LinkData, String)
        DispLinks(data)
    End Sub

    Private Sub ll_faq_click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_faq.LinkClicked
        Dim data As String = CType(e.Link.LinkData, String)
        DispLinks(data)
    End Sub

    Private Sub ll_contact_click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_contact.LinkClicked
        Dim data As String = CType(e.Link.LinkData, String)
        DispLinks(data)
    End Sub

    Private Sub ll_instructions_click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_instructions.LinkClicked
        Dim data As String = CType(e.Link.LinkData, String)
        ' Only the link that starts at character 17 shows the offline notice. After OK, DispLinks
        ' still tries to open the browser.
        If e.Link.Start = 17 Then
            MessageBox.Show("If this computer does not have internet access, you can find a copy of the HOTV " & _
            "Matching Card in the zip file that was used to install JVAS." & vbCrLf & vbCrLf & _
            "Click OK to attempt to open web browser.")
        End If
        DispLinks(data)
    End Sub

    Private Shared Sub DispLinks(ByVal data As String)
        ' The prefix checks are case-sensitive, so a citation that starts with an author name
        ' falls through to the message box.
        If data IsNot Nothing AndAlso data.StartsWith("www") Then
            System.Diagnostics.Process.Start(data)
        ElseIf data IsNot Nothing AndAlso data.StartsWith("http") Then
            System.Diagnostics.Process.Start(data)
        ElseIf data IsNot Nothing AndAlso data.StartsWith("mailto") Then
            System.Diagnostics.Process.Start(data)
        Else
            ' If data is Nothing, this shows only "Reference: ", because the & operator treats
            ' Nothing as an empty string.
            MessageBox.Show("Reference: " & data)
        End If
    End Sub
End Class
