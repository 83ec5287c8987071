Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' Drives the real forms as the program joins them: handlers get MouseEventArgs at form
''' coordinates, modal boxes are answered by a timer, and the participant's copy is read back.
''' One class, so the tests run one at a time.
''' </summary>
Public Class ExperimentTests
    Implements IDisposable

    ''' <summary>
    ''' Collects the private string fields of each modal box answered, joined with "|". Tests search
    ''' it with Contains for a message a box showed.
    ''' </summary>
    Private ReadOnly Said As New List(Of String)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes every form left open, so later lookups in OpenForms find no windows from this
        ' test. The list is copied first because closing a form changes the collection.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>Answers each modal box with result, typing text into an InputBox, and keeps what it said.</summary>
    Private Function Answer(ByVal result As DialogResult, Optional ByVal text As String = "") As Timer
        ' Polls every 100 ms because the box exists only after the modal call has started. The
        ' ticks are handled inside the box's own message loop.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Only modal forms are answered, so the experiment forms and the
                               ' grid stay untouched.
                               For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                   Said.Add(String.Join("|", f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).
                                       Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                                   ' An InputBox takes the text through its TextBox. A box with no
                                   ' TextBox ignores it.
                                   For Each box In f.Controls.OfType(Of TextBox)()
                                       box.Text = text
                                   Next
                                   ' Setting DialogResult closes the modal form and makes the
                                   ' waiting ShowDialog return this value.
                                   f.DialogResult = result
                               Next
                           End Sub
        t.Start()
        ' Returned still running, so the caller's Using block disposes it and answering stops when
        ' that block ends.
        Return t
    End Function

    Private Shared Sub Mouse(ByVal m As main, ByVal handler As String, ByVal a1 As Integer, ByVal a2 As Integer)
        ' Each unit of a1 moves 7 pixels right and each unit of a2 moves 7 pixels up. For example,
        ' 20, 30 gives X 432, Y 495. The click count of 2 fits the double-click handler.
        Dim e As New MouseEventArgs(MouseButtons.Left, 2, 292 + 7 * a1, 705 - 7 * a2, 0)
        ' Calls Control's protected method by name on the form, so the form's handlers for that
        ' event run as if Windows had raised it.
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m, {e})
    End Sub

    Private Sub Choose(ByVal m As main, ByVal a1 As Integer, ByVal a2 As Integer, ByVal result As DialogResult)
        ' Moves first, as a pointer would before a double-click.
        Mouse(m, "OnMouseMove", a1, a2)
        ' The answering timer covers only the double-click, since that is when boxes may appear.
        Using Answer(result)
            Mouse(m, "OnMouseDoubleClick", a1, a2)
        End Using
    End Sub

    Private Shared Function CopyOf(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, name & ".mdb")
    End Function

    Private Shared Function Open(ByVal name As String, ByVal r As Integer) As main
        ' Set before the form is built, since the copy read back later is named after it.
        subname = name
        ' Deleting the copy first means nothing left by an earlier run is read back.
        File.Delete(CopyOf(name))
        Dim m As New main(r)
        m.Show()
        Return m
    End Function

    Private Shared Function Problem(ByVal n As Integer) As main
        ' Visible skips forms already moved past, and LastOrDefault takes the newest match. It
        ' returns Nothing if none matches, so the caller's member access then fails.
        Return Application.OpenForms.OfType(Of main)().LastOrDefault(Function(m) m.Visible AndAlso m.pr.Text = CStr(n))
    End Function

    Private Shared Function Answers(ByVal file As String, ByVal row As Integer) As Object()
        Using con As New SqliteConnection("Data Source=" & file)
            Dim table As New DataTable
            Dim da As New SqliteDataAdapter("Select c1, c2, pay1, pay2, pay3 From payofftable", con)
            da.Fill(table)
            ' Row numbers start at 1. Nulls become Nothing and numbers are rounded to 4 places, so
            ' 34/3 compares equal to 11.3333.
            Return table.Rows(row - 1).ItemArray.Select(Function(x) If(IsDBNull(x), Nothing, CObj(Math.Round(CDbl(x), 4)))).ToArray()
        End Using
    End Function

    ''' <summary>
    ''' How an unanswered row reads back: all five columns null.
    ''' </summary>
    Private Shared ReadOnly NoAnswer As Object() = {Nothing, Nothing, Nothing, Nothing, Nothing}

    <Fact>
    Public Sub StartAsksTheNameAndOpensProblemOne()
        File.Delete(CopyOf("starter"))
        Using Answer(DialogResult.OK, "starter")
            Dim s As New start
            s.Show()
            ' Lets pending messages run, after which start is expected to be hidden.
            Application.DoEvents()
            Assert.False(s.Visible)
        End Using
        Assert.Equal("starter", subname)
        Assert.Equal("2", Problem(1).d11.Text)
        Assert.True(File.Exists(CopyOf("starter")))
    End Sub

    <Fact>
    Public Sub AProblemShowsItsRowsPayoffs()
        Dim m = Open("shower", 1)
        Assert.Equal("2", m.pr.Text)
        Assert.Equal({"3", "1", "0", "0.5", "1", "2"}, {m.d11.Text, m.d12.Text, m.d13.Text, m.d21.Text, m.d22.Text, m.d23.Text})
    End Sub

    <Fact>
    Public Sub MovingTheMousePreviewsThePortfolio()
        Dim m = Open("preview", 0)
        Mouse(m, "OnMouseMove", 20, 30)
        Assert.Equal({"20", "30", "50", "135", "106", "84"}, {m.Label2.Text, m.Label3.Text, m.Label5.Text, m.p1.Text, m.p2.Text, m.p3.Text})
        Mouse(m, "OnMouseMove", 60, 60)
        Assert.Equal({"", "", "100", "", "", ""}, {m.Label2.Text, m.Label3.Text, m.Label5.Text, m.p1.Text, m.p2.Text, m.p3.Text})
    End Sub

    <Fact>
    Public Sub AConfirmedChoiceIsRecordedAndOpensTheNextProblem()
        Dim m = Open("chooser", 0)
        Choose(m, 20, 30, DialogResult.Yes)
        Assert.Contains(Said, Function(s) s.Contains("Please consider"))
        Choose(m, 60, 60, DialogResult.Yes)
        Assert.Contains(Said, Function(s) s.Contains("Not a valid choice"))
        ' After a No, the row stays unanswered.
        Choose(m, 20, 30, DialogResult.No)
        Assert.Equal(NoAnswer, Answers(CopyOf("chooser"), 1))
        m.Timer1_Tick(Nothing, EventArgs.Empty)
        Choose(m, 20, 30, DialogResult.Yes)
        Assert.Equal(New Object() {20.0, 30.0, 13.75, 11.3333, 9.5}, Answers(CopyOf("chooser"), 1))
        Assert.Equal("3", Problem(2).d11.Text)
    End Sub

    <Fact>
    Public Sub TheCountdownEndingRecordsTheDefault()
        Dim m = Open("sleeper", 0)
        m.rt.Text = "1"
        ' The last second ends while the confirmation is open, and the Yes comes too late.
        m.Timer1.Interval = 10
        Choose(m, 20, 30, DialogResult.Yes)
        Assert.Equal(New Object() {0.0, 0.0, 10.8, 10.8, 10.8}, Answers(CopyOf("sleeper"), 1))
        ' Exactly one problem-2 form means the countdown's end and the late Yes did not each open
        ' one.
        Assert.Single(Application.OpenForms.OfType(Of main)(), Function(f) f.pr.Text = "2")
        Assert.False(m.Visible)
    End Sub

    <Fact>
    Public Sub TheLastChoiceOpensTheClosingForm()
        Dim m = Open("finisher", 2)
        m.Timer1_Tick(Nothing, EventArgs.Empty)
        Choose(m, 20, 30, DialogResult.Yes)
        ' Single requires exactly one grid form to be open after the last choice.
        Dim grid = Application.OpenForms.OfType(Of datashow)().Single().DataGridView1
        ' Cells are compared as strings, so 13.5 must appear without trailing zeros.
        Assert.Equal({"20", "30", "13.5"}, {8, 9, 10}.Select(Function(c) CStr(grid.Rows(2).Cells(c).Value)))
    End Sub

    <Fact>
    Public Sub LaterProblemsKeepTheAnswersInTheParticipantsCopy()
        Dim m = Open("returner", 0)
        m.Timer1_Tick(Nothing, EventArgs.Empty)
        Choose(m, 20, 30, DialogResult.Yes)
        ' A later problem built straight from main must leave the answers already in the copy.
        Dim later As New main(2)
        later.Show()
        Assert.Equal(20.0, Answers(CopyOf("returner"), 1)(0))
        ' The parameters file itself stays unanswered.
        Assert.Equal(NoAnswer, Answers(Path.Combine(Application.StartupPath, "parameters.mdb"), 1))
    End Sub
End Class
