Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Xunit

''' <summary>
''' xUnit builds a new instance for each test, so every test gets its own freshly shown form and
''' disposes it afterwards.
''' </summary>
Public Class FormularzTests
    Implements IDisposable

    Private ReadOnly f As New Formularz

    Public Sub New()
        ' The invariant culture fixes the month names, day names, the M/d/yyyy dates and the
        ' digits that the expected strings below are written in.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        ' The form is shown before any test runs, so the opening-state test reads what showing it
        ' set up.
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Sub AssertPanel(emotional As Integer, physical As Integer, intellectual As Integer)
        Assert.Equal("emotional: " & vbCrLf & emotional & " %", f.lblEmocje.Text)
        Assert.Equal("physical: " & vbCrLf & physical & " %", f.lblFizyczny.Text)
        Assert.Equal("intellectual: " & vbCrLf & intellectual & " %", f.lblIntelekt.Text)
    End Sub

    Private Sub AssertMonthChart(title As String, days As Integer)
        Dim pane = f.ZedGraphKontrolka.GraphPane
        Assert.Equal(title, pane.Title.Text)
        ' The curves are expected in this order, so CurveList(0) is always the physical cycle in
        ' the point checks below.
        Assert.Equal({"Physical Cycle", "Emotional Cycle", "Intellectual Cycle"}, pane.CurveList.Select(Function(c) c.Label.Text))
        ' Each curve holds one point per day of the month, for example 28 for February 2026.
        Assert.All(pane.CurveList, Sub(c) Assert.Equal(days, c.Points.Count))
    End Sub

    <Fact>
    Public Sub OpensWithTheMonthChartOfToday()
        Assert.True(f.rbtnMiesiac.Checked)
        ' The birth date stays fixed at 1980-01-01 and cannot be edited, so every expected
        ' percentage depends only on the calculation date.
        Assert.Equal(New Date(1980, 1, 1), f.pkrDataUrodzenia.Value)
        Assert.False(f.pkrDataUrodzenia.Enabled)
        ' Only the date part is compared, because the picker's value may carry a time of day.
        Assert.Equal(Today, f.pkrDataObl.Value.Date)
        AssertMonthChart(Today.Year & " " & CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(Today.Month), Date.DaysInMonth(Today.Year, Today.Month))
    End Sub

    <Fact>
    Public Sub CalculationDateRedrawsTheMonthAndThePanel()
        ' Cleared first, so that the chart of today cannot pass for the one asked for.
        f.ZedGraphKontrolka.GraphPane.CurveList.Clear()
        f.pkrDataObl.Value = New Date(2026, 12, 16)
        AssertPanel(-22, -94, -99)
        Assert.Equal("Wednesday,16 December 2026", f.grpInfo.Text)
        AssertMonthChart("2026 December", 31)
        ' Points(15) is the 16th, so the physical curve there must equal the panel's physical -94.
        Assert.Equal(-94, f.ZedGraphKontrolka.GraphPane.CurveList(0).Points(15).Y)
    End Sub

    <Fact>
    Public Sub ScaleSwitchesBetweenWeekAndMonth()
        f.pkrDataObl.Value = New Date(2026, 12, 16)
        f.rbtnTydzien.Checked = True
        Dim pane = f.ZedGraphKontrolka.GraphPane
        ' 16 December 2026 falls in week 51, and its Monday-to-Sunday labels run from the 14th to
        ' the 20th.
        Assert.Equal("51. week of the year", pane.Title.Text)
        Dim labels = pane.XAxis.Scale.TextLabels
        Assert.Equal(7, labels.Length)
        Assert.Equal("Monday" & vbCrLf & "12/14/2026", labels(0))
        Assert.Equal("Sunday" & vbCrLf & "12/20/2026", labels(6))
        Assert.All(pane.CurveList, Sub(c) Assert.Equal(7, c.Points.Count))
        ' The third value, -94 for Wednesday the 16th, matches the panel's physical figure for
        ' that day.
        Assert.Equal({-63.0, -82, -94, -100, -98, -89, -73}, Enumerable.Range(0, 7).Select(Function(i) pane.CurveList(0).Points(i).Y))
        ' A Sunday ends the week it is shown in.
        f.pkrDataObl.Value = New Date(2026, 12, 20)
        Assert.Equal("Sunday" & vbCrLf & "12/20/2026", pane.XAxis.Scale.TextLabels(6))

        f.rbtnMiesiac.Checked = True
        AssertMonthChart("2026 December", 31)
    End Sub

    <Fact>
    Public Sub PrevAndNextStepByMonthOrByWeek()
        f.pkrDataObl.Value = New Date(2026, 1, 31)
        f.btnNext.PerformClick()
        ' Stepping forward from 31 January clamps the day to 28 February.
        Assert.Equal(New Date(2026, 2, 28), f.pkrDataObl.Value)
        AssertMonthChart("2026 February", 28)
        AssertPanel(78, 27, -54)
        f.btnprevious.PerformClick()
        ' Stepping back keeps the clamped day 28 and does not return to 31.
        Assert.Equal(New Date(2026, 1, 28), f.pkrDataObl.Value)

        f.rbtnTydzien.Checked = True
        f.pkrDataObl.Value = New Date(2026, 12, 16)
        f.btnNext.PerformClick()
        ' In week scale, a step moves the date by exactly seven days, and the chart follows to the
        ' next Monday.
        Assert.Equal(New Date(2026, 12, 23), f.pkrDataObl.Value)
        Assert.Equal("Monday" & vbCrLf & "12/21/2026", f.ZedGraphKontrolka.GraphPane.XAxis.Scale.TextLabels(0))
        f.btnprevious.PerformClick()
        Assert.Equal(New Date(2026, 12, 16), f.pkrDataObl.Value)
        Assert.Equal("Monday" & vbCrLf & "12/14/2026", f.ZedGraphKontrolka.GraphPane.XAxis.Scale.TextLabels(0))
    End Sub

    <Fact>
    Public Sub HomePageAndBuyNowOpenTheVendorsPage()
        Dim log = Path.GetTempFileName()
        ' BROWSER_LOG points at a temporary file, and each click is expected to add one line with
        ' the page address.
        Environment.SetEnvironmentVariable("BROWSER_LOG", log)
        Try
            f.btnHomePage.PerformClick()
            f.btnBuyNow.PerformClick()
            Dim lines() As String = {}
            ' The file is polled up to 50 times, 100 ms apart (about 5 seconds), because the lines
            ' may arrive after the clicks return.
            For i = 1 To 50
                lines = File.ReadAllLines(log)
                If lines.Length >= 2 Then Exit For
                Thread.Sleep(100)
            Next
            Assert.Equal({"http://softwarevendor.example/html/biorhythms.html", "http://softwarevendor.example/html/biorhythms.html"}, lines)
            Assert.True(f.Visible)
        Finally
            ' The variable is cleared and the file deleted even on failure, so later tests see no
            ' log.
            Environment.SetEnvironmentVariable("BROWSER_LOG", Nothing)
            File.Delete(log)
        End Try
    End Sub

    ' The rules the charts and the panel rest on.
    <Fact>
    Public Sub DayBeforeBirthGivesANegativeCount()
        f.pkrDataObl.Value = New Date(1979, 12, 31)
        AssertPanel(-22, -27, -19)
        ' Points(30) is 31 December, one day before birth, and gives the same -27 as the panel.
        Assert.Equal(-27, f.ZedGraphKontrolka.GraphPane.CurveList(0).Points(30).Y)
    End Sub

    <Fact>
    Public Sub DataPoniedzialkuStepsBackToMondayKeepingTheTime()
        ' Wednesday the 16th steps back two days to Monday the 14th, keeping 13:45.
        Assert.Equal(New Date(2026, 12, 14, 13, 45, 0), f.DataPoniedzialku(New Date(2026, 12, 16, 13, 45, 0)))
    End Sub
End Class
