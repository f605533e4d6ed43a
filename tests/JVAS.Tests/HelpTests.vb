''' <summary>
''' Checks the help window that the main window's about and instructions buttons open: which tab it
''' opens on, the first link of each tab's link label, and what the reference citations show when
''' clicked. Each test runs the program through Screen and reads the help form inside the answer
''' callback. The collected values are asserted only after the run has ended.
''' </summary>
Public Class HelpTests
    Const Site As String = "www.study-group.example"

    ''' <summary>Opens the help window with the given button and hands it to the test.</summary>
    Private Shared Sub OpenHelp(button As Func(Of JVASWindow, Button), read As Action(Of aboutJVAS))
        ' The answer returns False for every modal form, so Screen closes each one after seeing
        ' it, including the startup calibration message boxes. The help form is handed to read and
        ' then closed.
        Screen.Run(Function(f)
                       If TypeOf f IsNot aboutJVAS Then Return False
                       read(DirectCast(f, aboutJVAS))
                       Return False
                   End Function, Nothing, Sub(w) button(w).PerformClick())
    End Sub

    Private Shared Function Linked(l As LinkLabel, link As LinkLabel.Link) As String
        ' Gives the link's visible span, then " > " and its target, e.g. "Drover et al > Drover
        ' JR, ..." for the first reference link.
        Return l.Text.Substring(link.Start, link.Length) & " > " & CStr(link.LinkData)
    End Function

    <Fact>
    Public Sub Help_OpensOnInstructionsWithEachTabsTextAndLink()
        Dim seen As New List(Of String)
        OpenHelp(Function(w) w.Btn_about,
                 Sub(about)
                     seen.Add(about.tab_control_about.SelectedTab.Text)
                     For Each l In {about.ll_instructions, about.ll_faq, about.ll_about, about.ll_references, about.ll_contact}
                         ' l.Parent is the tab page holding the label, so the page's title
                         ' prefixes each entry.
                         seen.Add(l.Parent.Text & ": " & Linked(l, l.Links(0)))
                     Next
                 End Sub)
        Assert.Equal({"Instructions", "Instructions: " & Site & " > " & Site & "/JVAS.aspx", "FAQ: " & Site & " > " & Site & "/JVAS.aspx",
                      "About JVAS: " & Site & " > " & Site & "/JVAS.aspx", "References: Drover et al > Drover JR, Felius J, Cheng CS, Morale SE, Wyatt L, Birch EE. " &
                      "Normative pediatric visual acuity using single surrounded HOTV optotypes on the Electronic Visual Acuity Tester following the Amblyopia " &
                      "Treatment Study protocol. Journal of AAPOS: American Association for Pediatric Ophthalmology & Strabismus 2008;12:145-149.",
                      "Contact Us: JVAS@research > mailto:JVAS@research-center.example"}, seen)
    End Sub

    <Fact>
    Public Sub Instructions_OpensTheHelpOnItsFirstTab()
        ' Starts at -1 so the assertion also fails if the help form is never reached.
        Dim tab As Integer = -1
        OpenHelp(Function(w) w.btn_instructions, Sub(about) tab = about.tab_control_about.SelectedIndex)
        Assert.Equal(0, tab)
    End Sub

    <Fact>
    Public Sub References_CitationLinksShowTheirCitation()
        Dim links As New List(Of String)
        OpenHelp(Function(w) w.Btn_about,
                 Sub(about)
                     Dim refs = about.ll_references
                     For Each link As LinkLabel.Link In refs.Links
                         Dim text As String = Linked(refs, link)
                         ' Keeps the visible text, the three-character separator and the first
                         ' five characters of the target, e.g. "Pan et al > Pan Y".
                         links.Add(text.Substring(0, text.IndexOf(" > ") + 8))
                         ' Only citation links are clicked, and the www link is skipped. Each
                         ' click shows a message box with no title, so its entry in Said begins ":
                         ' Reference: ".
                         If Not CStr(link.LinkData).StartsWith("www") Then Screen.Raise(refs, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link))
                     Next
                 End Sub)
        Assert.Equal({"Drover et al > Drove", "Pan et al > Pan Y", "Doe et al., 2012 > Doe A", "Doe et al., 2013 > Doe A", "our web site > www.r"}, links)
        ' The four citation links give four reference boxes.
        Assert.Equal(4, Screen.Said.Where(Function(s) s.StartsWith(": Reference: ")).Count())
        Assert.Contains(": Reference: Doe A, Roe B, Smith C, Lee D, Kim E, Park F. Comparing failure criteria for a new PC-based pediatric vision-screening test. " &
                        "Invest Ophthalmol Vis Sci 2013;54:E-abstract 3985.", Screen.Said)
    End Sub
End Class
