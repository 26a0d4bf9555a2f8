Imports System.Diagnostics
Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' Runs Form1 under the display that xvfb-run gives, with LANG=zh_CN.UTF-8 (see README).
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the test class for every test, so each test gets its own form
    ''' and starts from the form's start-up state.
    ''' </summary>
    Private ReadOnly Form As New WindowsApplication1.Form1()

    ''' <summary>
    ''' Showing the form and pumping pending messages lets its start-up handlers run before any test
    ''' reads or sets a control.
    ''' </summary>
    Public Sub New()
        Form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs after every test, so no window is left open for the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ' Picks a birth date as the user does: year, then month, then day.
    Private Sub PickDate(ByVal birth As Date)
        Form.Combo1.Focus()
        ' Index 0 holds 2009, so the index is 2009 minus the year; 1990 gives 19. Each box is
        ' focused before it is set, because focusing a box clears the boxes after it. Combo3 is
        ' set without focus so that the picked month stays in place.
        Form.Combo1.SelectedIndex = 2009 - birth.Year
        Form.Combo2.Focus()
        Form.Combo2.SelectedIndex = birth.Month - 1
        Form.Combo3.SelectedIndex = birth.Day - 1
    End Sub

    ' The date label and the three cycle labels, which analysis writes and clear restores.
    Private Function LabelTexts() As String
        ' Joining the four texts lets one comparison show whether any label changed.
        Return Form.Label2.Text & Form.Label3.Text & Form.Label5.Text & Form.Label7.Text
    End Function

    Private Function DaysLived(ByVal birth As Date) As Integer
        ' Subtracting two dates gives a TimeSpan, and Days is its count of whole days.
        Return (Date.Today - birth).Days
    End Function

    <Fact>
    Public Sub StartShowsTheWindowAndKeepsRunning()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.exe")
        ' Standard error is redirected so that a crash's output can go into the failure message.
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardError = True})
            ' If the process is still running after four seconds, it counts as having started and
            ' stayed up; it is then killed so it does not outlive the test.
            Threading.Thread.Sleep(4000)
            Dim running As Boolean = Not program.HasExited
            If running Then Process.GetProcessById(program.Id).Kill()
            ' Standard error is read only after an exit, since reading it while the process runs
            ' would block until the process ends.
            Assert.True(running, If(running, "", program.StandardError.ReadToEnd()))
        End Using
    End Sub

    <Fact>
    Public Sub MonthPickRefillsTheDayBox()
        Form.Combo1.Focus()
        Assert.False(Form.Combo2.Enabled)
        ' Index 9 is 2000, a leap year, so February gets 29 days; index 8 (2001) later gives 28.
        Form.Combo1.SelectedIndex = 2009 - 2000
        Assert.True(Form.Combo2.Enabled)
        Form.Combo2.Focus()
        For Each monthAndDays As Integer() In {New Integer() {1, 31}, New Integer() {12, 31}, New Integer() {4, 30},
                                               New Integer() {11, 30}, New Integer() {2, 29}}
            Form.Combo2.SelectedIndex = monthAndDays(0) - 1
            Assert.True(Form.Combo3.Enabled)
            Assert.Equal(monthAndDays(1), Form.Combo3.Items.Count)
            ' The last item's text is the expected day count followed by the day suffix.
            Assert.Equal(monthAndDays(1) & "日", Form.Combo3.Items(monthAndDays(1) - 1))
        Next
        Form.Combo1.Focus()
        Form.Combo1.SelectedIndex = 2009 - 2001
        Form.Combo2.Focus()
        Form.Combo2.SelectedIndex = 1
        Assert.Equal(28, Form.Combo3.Items.Count)
    End Sub

    <Fact>
    Public Sub FocusClearsTheBoxesAfterIt()
        PickDate(New Date(1990, 5, 20))
        Form.Combo3.Focus()
        ' Focusing Combo2 clears Combo3 but keeps Combo2's own pick, so May stays at index 4.
        Form.Combo2.Focus()
        Assert.Equal(4, Form.Combo2.SelectedIndex)
        Assert.Equal(-1, Form.Combo3.SelectedIndex)
        ' The kept month still lets a day be picked, and the kept year a month.
        Assert.True(Form.Combo3.Enabled)
        ' Focusing the year box clears both later boxes, puts their prompts back and disables the
        ' day box.
        Form.Combo1.Focus()
        Assert.Equal(-1, Form.Combo2.SelectedIndex)
        Assert.Equal(-1, Form.Combo3.SelectedIndex)
        Assert.Equal("选择月份", Form.Combo2.Text)
        Assert.Equal("选择日期", Form.Combo3.Text)
        Assert.True(Form.Combo2.Enabled)
        Assert.False(Form.Combo3.Enabled)
    End Sub

    <Fact>
    Public Sub AnalysisShowsDaysAndCycles()
        Dim birth As New Date(1990, 5, 20)
        ' The day count is taken before the date is picked, so the expected values use the same
        ' date as the form.
        Dim days As Integer = DaysLived(birth)
        PickDate(birth)
        Form.Button1.PerformClick()
        Assert.Equal("zalralin：Hi，您好！您的生日为：1990年5月20日 您已经出生了：" & days & "天", Form.Label2.Text)
        ' The cycle number is days \ period + 1; for 8000 days, 8000 \ 23 = 347, so the 348th
        ' physical cycle.
        Assert.StartsWith("您当前正处于第 " & (days \ 23 + 1) & " 个体力周期中", Form.Label3.Text)
        Assert.StartsWith("您当前正处于第 " & (days \ 28 + 1) & " 个情绪周期中", Form.Label5.Text)
        Assert.StartsWith("您当前正处于第 " & (days \ 33 + 1) & " 个智力周期中", Form.Label7.Text)
    End Sub

    ' For each cycle, a birth date whose day count falls on the given day of that cycle gives the level.
    <Theory>
    <InlineData(23, 6, "Label3", "体力状况评价等级为：充沛    变化趋势分析：不久将下滑")>
    <InlineData(23, 17, "Label3", "体力状况评价等级为：虚弱    变化趋势分析：不久将提高")>
    <InlineData(23, 0, "Label3", "体力状况评价等级为：良好    变化趋势分析：不断提高中")>
    <InlineData(28, 7, "Label5", "情绪状况评价等级为：高涨    变化趋势分析：不久将下滑")>
    <InlineData(28, 21, "Label5", "情绪状况评价等级为：低沉    变化趋势分析：不久将提高")>
    <InlineData(33, 8, "Label7", "智力状况评价等级为：聪慧    变化趋势分析：不久将下滑")>
    <InlineData(33, 25, "Label7", "智力状况评价等级为：迟钝    变化趋势分析：不久将提高")>
    Public Sub AnalysisRatesTheDayOfEachCycle(ByVal period As Integer, ByVal dayOfCycle As Integer, ByVal label As String, ByVal level As String)
        ' The search starts at the latest selectable date and moves back one day at a time. Each
        ' step adds one to DaysLived, so the remainder reaches dayOfCycle within period steps.
        Dim birth As New Date(2009, 12, 31)
        While DaysLived(birth) Mod period <> dayOfCycle
            birth = birth.AddDays(-1)
        End While
        PickDate(birth)
        Form.Button1.PerformClick()
        ' Searching child controls finds the named label inside any nested container.
        Assert.EndsWith(level, Form.Controls.Find(label, True)(0).Text)
    End Sub

    <Fact>
    Public Sub AnalysisOfAnIncompleteDateAsksForTheWholeDate()
        Dim start As String = LabelTexts()
        Form.Combo1.Focus()
        ' Only the year is picked, so the month and day stay empty.
        Form.Combo1.SelectedIndex = 0
        Dim asked As String = Nothing
        ' PerformClick blocks while the modal dialog is open. The form timer still ticks in the
        ' dialog's message loop, so the handler can record the dialog's caption, close it and
        ' stop. It leaves the loop at once because closing a form changes OpenForms while it is
        ' being enumerated.
        Using closer As New Timer() With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each open As Form In Application.OpenForms
                                            If open IsNot Form Then asked = open.Text : open.Close() : closer.Stop() : Exit For
                                        Next
                                    End Sub
            closer.Start()
            Form.Button1.PerformClick()
        End Using
        Assert.Equal("错误提示", asked)
        Assert.Equal(start, LabelTexts())
    End Sub

    <Fact>
    Public Sub ClearRestoresTheStartUpState()
        Dim start As String = LabelTexts()
        PickDate(New Date(1990, 5, 20))
        Form.Button1.PerformClick()
        Form.Button2.PerformClick()
        Assert.Equal("选择年份", Form.Combo1.Text)
        Assert.Equal("选择月份", Form.Combo2.Text)
        Assert.Equal("选择日期", Form.Combo3.Text)
        Assert.False(Form.Combo2.Enabled)
        Assert.False(Form.Combo3.Enabled)
        Assert.Equal(start, LabelTexts())
    End Sub

    <Fact>
    Public Sub ClockShowsTheTimeEachSecond()
        ' Messages are pumped for 1.5 seconds so the form's own timer can tick at least once.
        Dim until As Date = Now.AddSeconds(1.5)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Dim shown As String = Form.ToolStripStatusLabel4.Text
        Assert.StartsWith("当前时间为：", shown)
        ' Substring(6) drops the six-character prefix. CDate parses the rest with the current
        ' culture, and the time must fall within the last three seconds.
        Assert.InRange(CDate(shown.Substring(6)), Now.AddSeconds(-3), Now)
    End Sub

    <Fact>
    Public Sub WebSiteButtonAndLinkHandTheAddressToExplorer()
        ' Putting the stubs folder first on PATH makes any explorer launched after this resolve to
        ' the stub, and EXPLORER_LOG names the file it writes to.
        Dim stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs"))
        Dim log As String = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("EXPLORER_LOG", log)
        Form.Button4.PerformClick()
        Form.ToolStripStatusLabel3.PerformClick()
        Dim until As Date = Now.AddSeconds(10)
        ' The launches run on their own, so the log is polled for up to ten seconds until both
        ' lines appear.
        While File.ReadAllLines(log).Length < 2 AndAlso Now < until
            Threading.Thread.Sleep(100)
        End While
        Assert.Equal({"http://www.biorhythm-tool.example", "http://www.biorhythm-tool.example"}, File.ReadAllLines(log))
        File.Delete(log)
    End Sub
End Class
