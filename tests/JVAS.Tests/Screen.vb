Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test as the program runs: JVASWindow.Main on its own thread, in a new working directory (so
''' calibration files don't leak between tests), with a timer that hands the newest modal form the
''' program opens to the test's answer, and closes it when the answer returns False.
''' </summary>
Friend NotInheritable Class Screen
    Friend Const CalFile As String = "c:\JVAS2013\pcalnew.xml"
    ''' <summary>Each modal form's title, in order; a message box adds ": " and its text.</summary>
    Friend Shared Said As New List(Of String)
    Private Shared answer As Func(Of Form, Boolean)
    Private Shared pending As Boolean
    Private Shared seen As New List(Of Form)
    Private Shared failures As New List(Of Exception)

    ''' <summary>
    ''' Starts the program once per start, each handed the shown main window, which closes after it.
    ''' A given calibration file is written before the first start.
    ''' </summary>
    Friend Shared Sub Run(answerer As Func(Of Form, Boolean), calibration As String, ParamArray starts As Action(Of JVASWindow)())
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Dim home As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = dir
        If calibration IsNot Nothing Then File.WriteAllText(CalFile, calibration)
        Said.Clear() : seen.Clear() : failures.Clear()
        answer = answerer : pending = False
        Dim ui As New Thread(Sub()
                                 Dim onError As ThreadExceptionEventHandler = Sub(s, e) failures.Add(e.Exception)
                                 AddHandler Application.ThreadException, onError
                                 Dim ticker As New Windows.Forms.Timer With {.Interval = 30}
                                 AddHandler ticker.Tick, AddressOf Tick
                                 ticker.Start()
                                 Try
                                     For Each start In starts
                                         Dim w = Main
                                         AddHandler w.Shown, Sub() w.BeginInvoke(New MethodInvoker(Sub()
                                                                                                       start(w)
                                                                                                       If Not w.IsDisposed Then w.Close()
                                                                                                   End Sub))
                                         JVASWindow.Main()
                                     Next
                                 Catch ex As Exception
                                     failures.Add(ex)
                                 Finally
                                     ticker.Dispose()
                                     RemoveHandler Application.ThreadException, onError
                                 End Try
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        Dim ended As Boolean = ui.Join(TimeSpan.FromSeconds(60))
        Environment.CurrentDirectory = home
        Directory.Delete(dir, True)
        If Not ended Then Throw New TimeoutException("The program did not end after: " & String.Join(" / ", Said), failures.FirstOrDefault())
        If failures.Count > 0 Then Throw New Exception("UI thread failed", failures(0))
    End Sub

    Private Shared Sub Tick(sender As Object, e As EventArgs)
        If pending Then Return
        ' The newest modal form is the one seen last, as OpenForms may list a form again after it.
        Dim open As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
        Dim top As Form = If(open.FirstOrDefault(Function(f) Not seen.Contains(f)), seen.LastOrDefault(Function(f) open.Contains(f)))
        If top Is Nothing Then Return
        If Not seen.Contains(top) Then
            seen.Add(top)
            Dim text As FieldInfo = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Said.Add(If(text Is Nothing, top.Text, top.Text & ": " & CStr(text.GetValue(top))))
        End If
        pending = True
        top.BeginInvoke(New MethodInvoker(Sub()
                                              pending = False
                                              If Not answer(top) Then top.Close()
                                          End Sub))
    End Sub

    ''' <summary>The default instance: the main window that Main runs and the other forms read.</summary>
    Friend Shared ReadOnly Property Main As JVASWindow
        Get
            Return Global.JVAS.My.MyProject.Forms.JVASWindow
        End Get
    End Property

    ''' <summary>Clicks the button with this text on the form.</summary>
    Friend Shared Function Click(f As Form, text As String) As Boolean
        All(f).OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
        Return True
    End Function

    Friend Shared Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ''' <summary>Raises a protected event raiser such as OnClick or OnMouseDown, for what PerformClick can't reach.</summary>
    Friend Shared Sub Raise(c As Control, raiser As String, e As EventArgs)
        c.GetType().GetMethod(raiser, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>Lets the program's own timers run for this long.</summary>
    Friend Shared Sub Wait(ms As Integer)
        Dim clock = Diagnostics.Stopwatch.StartNew()
        While clock.ElapsedMilliseconds < ms
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>A calibration file with these scales, for this screen or one so many pixels taller.</summary>
    Friend Shared Function Calibration(vert As Double, hor As Double, Optional taller As Integer = 0) As String
        Return "<cal_values><hor>" & hor & "</hor><vert>" & vert & "</vert><datetime>today</datetime><last_height>" &
            SystemInformation.PrimaryMonitorSize.Height + taller & "</last_height><last_width>" & SystemInformation.PrimaryMonitorSize.Width & "</last_width></cal_values>"
    End Function

    Friend Shared Function Square(w As JVASWindow) As Label
        Return w.Controls.OfType(Of Label)().Single()
    End Function
End Class
