Imports System.Globalization
Imports Xunit

Public Class FormularzTests
    Implements IDisposable

    Private ReadOnly f As New Formularz

    Public Sub New()
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    <Fact>
    Public Sub OpensWithTheMonthChartOfToday()
        Assert.True(f.rbtnMiesiac.Checked)
        Assert.Equal(New Date(1980, 1, 1), f.pkrDataUrodzenia.Value)
        Assert.False(f.pkrDataUrodzenia.Enabled)
        Assert.Equal(Today, f.pkrDataObl.Value.Date)
        Dim pane = f.ZedGraphKontrolka.GraphPane
        Assert.Equal(Today.Year & " " & CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(Today.Month), pane.Title.Text)
        Assert.Equal({"Physical Cycle", "Emotional Cycle", "Intellectual Cycle"}, pane.CurveList.Select(Function(c) c.Label.Text))
        Assert.All(pane.CurveList, Sub(c) Assert.Equal(Date.DaysInMonth(Today.Year, Today.Month), c.Points.Count))
    End Sub
End Class
