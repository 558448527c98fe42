' Computes three sine-wave condition cycles of 23, 28 and 33 days, counted from a birth date, and
' charts them on a ZedGraph control. The chart covers either one calendar month or the
' Monday-to-Sunday week that contains the chosen day. The date pickers and the month/week radio
' buttons share one flow: their handlers store the date and redraw the current view, and
' ustaw_info writes the three values for the chosen day into labels. The monthly chart reads the
' birth date from the data_urodzenia field, while the weekly chart and the labels read the
' pickers. wykres_surowy sets the Y axis once at load, and no later method resets it.
Imports ZedGraph
Imports System.Math
Public Class Formularz
    ''' <summary>
    ''' wykres_miesieczny reads this field instead of the picker, and pkrDataUrodzenia_ValueChanged
    ''' keeps the two in step.
    ''' </summary>
    Dim data_urodzenia As Date = New Date(1980, 1, 1) 'domyślna data startowa
    Dim data_obliczen As Date = System.DateTime.Now 'domyślna data obliczeń

    ''' <summary>
    ''' TimeSpan.Days counts whole days truncated toward zero, so a birth at 12:00 and a target at
    ''' 08:00 ten calendar days later gives 9. A target before the birth date gives a negative
    ''' count.
    ''' </summary>
    Private Function dlugosc_zycia(ByVal daturo As DateTime, ByVal dataobl As DateTime) As Integer
        'obliczanie liczby dni od daty urodzenia do bierzacej daty
        Return (dataobl - daturo).Days
    End Function
    ''' <summary>
    ''' Scales a fraction by 100 and drops the remainder toward zero, so 0.456 gives 45 and -0.456
    ''' gives -45.
    ''' </summary>
    Private Function procent(ByVal argument As Single) As Integer
        'funkcja ucinajaca czesc ulamkowa liczby
        Return Convert.ToInt32(Decimal.Truncate(CDec(argument * 100)))
    End Function

    ''' <summary>
    ''' Turns the day count into an angle of dzien*360/dlugosc_cyklu degrees and returns the sine
    ''' scaled to -100..100. Math.Round rounds halves to even. For example, cycle 28 at day 7 gives
    ''' 90 degrees and 100, and day 14 gives 180 degrees and 0. Counts past one cycle wrap because
    ''' sine is periodic.
    ''' </summary>
    Private Function wartosc_kondycji(ByVal dlugosc_cyklu As Integer, ByVal dzien As Integer) As Single
        'funkcja obliczenia wartosci kondycji
        Return Round(Sin(degtorad(dzien * 360 / dlugosc_cyklu)) * 100, 0)
    End Function
    Public Function degtorad(ByVal deg As Single) As Single
        'funkcja  przeliczenia kąta na radiany 
        Return CSng(deg * PI / 180)
    End Function
    ''' <summary>
    ''' DayOfWeek counts Sunday as 0, so Monday is 1; a Wednesday (3) steps back 2 days and a Sunday,
    ''' the last day of its week, 6 days. The time of day is kept.
    ''' </summary>
    Public Function DataPoniedzialku(ByVal _data As DateTime) As DateTime

        Return _data.AddDays(-((_data.DayOfWeek + 6) Mod 7))

    End Function

    Public Sub wykres_surowy()
        ' The -100..100 range matches the output of wartosc_kondycji. The format quotes the
        ' percent sign so it prints as a literal character instead of multiplying the value by
        ' 100.
        With ZedGraphKontrolka.GraphPane

            .Title.Text = String.Empty

            .YAxis.Title.Text = "condition"
            .XAxis.Title.Text = ""
            .YAxis.Scale.Max = 100
            .YAxis.Scale.Min = -100
            .YAxis.Scale.MajorStep = 10
            .YAxis.Scale.MinorStep = 5
            .YAxis.MajorGrid.IsVisible = True
            .YAxis.Scale.Format = "0'%'"

            ' Invalidate only queues a repaint of the control.
            ZedGraphKontrolka.Invalidate()

        End With
    End Sub
    Public Sub wykres_miesieczny(ByVal termin As Date)
        Dim IloscDni As Integer
        Dim dzien As Integer
        Dim Miesiac As Integer
        Dim Rok As Integer

        Dim Miesiac_nazwa As String
        With ZedGraphKontrolka.GraphPane
            ' AddCurve appends, so without this clear every redraw would stack three more curves.
            .CurveList.Clear()
            Miesiac = termin.Month
            Rok = termin.Year

            IloscDni = DateTime.DaysInMonth(Rok, Miesiac)
            ' The month name comes from the current culture, so the title follows the system
            ' language.
            Miesiac_nazwa = Globalization.DateTimeFormatInfo.CurrentInfo.GetMonthName(Miesiac)
            .Title.Text = Rok & " " & Miesiac_nazwa

            ' Resets the axis type that wykres_tygodniowy switches to Text.
            .XAxis.Type = AxisType.Ordinal

            .XAxis.Scale.Format = "0"

            .XAxis.Scale.Min = 1
            .XAxis.Scale.Max = IloscDni
            .XAxis.MinorGrid.IsVisible = False
            .XAxis.MajorGrid.IsVisible = True
            .XAxis.Scale.MajorStep = 1
            .XAxis.Scale.MinorStep = 1

            Dim listaFizyczny, listaEmocjonalny, listaIntelektualny As New PointPairList

            ' Day dzien of the month is pocz_mies plus dzien-1 days, so a 30-day month yields X
            ' values 1 to 30. pocz_mies is at midnight, so any time of day stored in
            ' data_urodzenia affects the day-count truncation.
            Dim pocz_mies As Date = New Date(Rok, Miesiac, 1)

            ' The three loops differ only in period (23 physical, 28 emotional, 33 intellectual),
            ' and each list feeds the curve added after it.
            For dzien = 1 To IloscDni
                listaFizyczny.Add(dzien, wartosc_kondycji(23, dlugosc_zycia(data_urodzenia, pocz_mies.AddDays(dzien - 1))))
            Next
            Dim Fizyczny As LineItem = .AddCurve("Physical Cycle", listaFizyczny, Drawing.Color.DarkBlue, SymbolType.None)
            Fizyczny.Line.Width = 2
            ' Smoothing draws a spline between the daily points, so values between days are
            ' interpolated by the drawing, not computed from the formula.
            Fizyczny.Line.IsSmooth = True
            Fizyczny.Line.SmoothTension = 1

            For dzien = 1 To IloscDni
                listaEmocjonalny.Add(dzien, wartosc_kondycji(28, dlugosc_zycia(data_urodzenia, pocz_mies.AddDays(dzien - 1))))
            Next
            Dim Emocjonalny As LineItem = .AddCurve("Emotional Cycle", listaEmocjonalny, Drawing.Color.Green, SymbolType.None)
            Emocjonalny.Line.Width = 2
            Emocjonalny.Line.IsSmooth = True
            Emocjonalny.Line.SmoothTension = 1

            For dzien = 1 To IloscDni
                listaIntelektualny.Add(dzien, wartosc_kondycji(33, dlugosc_zycia(data_urodzenia, pocz_mies.AddDays(dzien - 1))))
            Next
            Dim Intelektualny As LineItem = .AddCurve("Intellectual Cycle", listaIntelektualny, Drawing.Color.Red, SymbolType.None)
            Intelektualny.Line.Width = 2
            Intelektualny.Line.IsSmooth = True
            Intelektualny.Line.SmoothTension = 1


        End With
    End Sub

    Public Sub ustaw_info()
        ' Day and month names in the heading follow the current culture.
        grpInfo.Text = Format(pkrDataObl.Value, "dddd,d MMMM yyyy")
        Dim dlugosc As Integer
        ' This reads the pickers, not the fields, and the difference includes the time of day, so
        ' it truncates the same way as dlugosc_zycia.
        dlugosc = (pkrDataObl.Value - pkrDataUrodzenia.Value).Days
        ' The Single value is concatenated as text, so a whole number prints without decimals,
        ' e.g. "100 %" on the second line.
        lblEmocje.Text = "emotional: " & vbCrLf & wartosc_kondycji(28, dlugosc) & " %"
        lblFizyczny.Text = "physical: " & vbCrLf & wartosc_kondycji(23, dlugosc) & " %"
        lblIntelekt.Text = "intellectual: " & vbCrLf & wartosc_kondycji(33, dlugosc) & " %"

    End Sub

    Public Sub wykres_tygodniowy()

        With ZedGraphKontrolka.GraphPane
            .CurveList.Clear()
            .Title.Text = Nothing

            .XAxis.Scale.Min = 1
            .XAxis.Scale.Max = 7
            .XAxis.Scale.MajorStep = 1


            .XAxis.Scale.MinorStep = 0
            .XAxis.MinorGrid.IsVisible = False
            .XAxis.Scale.MinorStep = 5
            .XAxis.Scale.Format = "0"


            Dim tabTygodniowa(6) As String
            ' Formatting and parsing back with CDate drops the time of day, so each label's date
            ' converts to text without a time part.
            Dim PierwszyDzien = CDate(Format(DataPoniedzialku(pkrDataObl.Value), "yyyy/MM/dd"))

            For i As Integer = 0 To 6
                ' DayNames is indexed with Sunday as 0, the same numbering as DayOfWeek. Label i
                ' is the day name, a line break, and the date of Monday plus i days.
                tabTygodniowa(i) = Globalization.DateTimeFormatInfo.CurrentInfo.DayNames(PierwszyDzien.AddDays(i).DayOfWeek) & vbCrLf & PierwszyDzien.AddDays(i)
            Next
            ' DatePart's defaults start weeks on Sunday and make the week containing January 1
            ' week 1, so for a Sunday the number can differ from the Monday-based week shown.
            .Title.Text = DatePart(DateInterval.WeekOfYear, pkrDataObl.Value) & ". week of the year"
            .XAxis.MajorGrid.IsVisible = True
            .XAxis.Type = AxisType.Text
            ' On a Text axis label k sits at X value k, which matches the points added at i = 1 to
            ' 7.
            .XAxis.Scale.TextLabels = tabTygodniowa
            .XAxis.Scale.FontSpec.IsBold = True

            Dim listaFizyczny, listaEmocjonalny, listaIntelektualny As New PointPairList

            For i As Integer = 1 To 7
                ' Here the birth date comes from the picker, and the Monday is recomputed for
                ' every point with pkrDataObl's time of day kept, unlike PierwszyDzien.
                listaFizyczny.Add(i, wartosc_kondycji(23, dlugosc_zycia(pkrDataUrodzenia.Value, DataPoniedzialku(pkrDataObl.Value).AddDays(i - 1))))
            Next

            Dim Fizyczny As LineItem = .AddCurve("Physical Cycle", listaFizyczny, Drawing.Color.DarkBlue, SymbolType.None)
            Fizyczny.Line.Width = 2
            Fizyczny.Line.IsSmooth = True
            Fizyczny.Line.SmoothTension = 1


            For i As Integer = 1 To 7
                listaEmocjonalny.Add(i, wartosc_kondycji(28, dlugosc_zycia(pkrDataUrodzenia.Value, DataPoniedzialku(pkrDataObl.Value).AddDays(i - 1))))
            Next

            Dim Emocjonalny As LineItem = .AddCurve("Emotional Cycle", listaEmocjonalny, Drawing.Color.Green, SymbolType.None)
            Emocjonalny.Line.Width = 2
            Emocjonalny.Line.IsSmooth = True
            Emocjonalny.Line.SmoothTension = 1

            For i As Integer = 1 To 7
                listaIntelektualny.Add(i, wartosc_kondycji(33, dlugosc_zycia(pkrDataUrodzenia.Value, DataPoniedzialku(pkrDataObl.Value).AddDays(i - 1))))
            Next

            Dim Intelektualny As LineItem = .AddCurve("Intellectual Cycle", listaIntelektualny, Drawing.Color.Red, SymbolType.None)
            Intelektualny.Line.Width = 2
            Intelektualny.Line.IsSmooth = True
            Intelektualny.Line.SmoothTension = 1
            ' Refresh repaints the whole form synchronously, including the graph.
            Me.Refresh()
        End With
    End Sub


    Private Sub Formularz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigning a picker value raises its ValueChanged handler when the value changes. That
        ' handler draws a chart and fills the labels before the Y axis is set below.
        pkrDataUrodzenia.Value = data_urodzenia
        pkrDataObl.Value = data_obliczen

        wykres_surowy()

        ' Setting Checked to True makes the following test take the monthly branch. The radio's
        ' CheckedChanged handler also redraws if the state actually changed.
        rbtnMiesiac.Checked = True
        If rbtnMiesiac.Checked = True Then
            wykres_miesieczny(pkrDataObl.Value)
        Else
            wykres_tygodniowy()
        End If
        ustaw_info()
    End Sub

    Private Sub pkrDataObl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pkrDataObl.ValueChanged
        ' The field is stored, but the charts and labels below read the picker directly.
        data_obliczen = pkrDataObl.Value
        If rbtnTydzien.Checked = True Then
            wykres_tygodniowy()
            ustaw_info()
            Me.Refresh()
        Else 'jesli jest zaznaczony miesiac
            wykres_miesieczny(pkrDataObl.Value)
            ustaw_info()
            Me.Refresh()
        End If
        ustaw_info()
    End Sub

    Private Sub pkrDataUrodzenia_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pkrDataUrodzenia.ValueChanged
        ' This must run before the redraw because wykres_miesieczny reads the field; otherwise the
        ' monthly chart would use the previous birth date.
        data_urodzenia = pkrDataUrodzenia.Value

        If rbtnMiesiac.Checked = True Then
            wykres_miesieczny(pkrDataObl.Value)
            ustaw_info()
            Me.Refresh()
        Else
            wykres_tygodniowy()
            ustaw_info()
            Me.Refresh()
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If rbtnMiesiac.Checked Then
            ' Assigning Value raises pkrDataObl_ValueChanged, which redraws the chart and labels.
            ' AddMonths clamps to the end of a shorter month, so the 31st stepped into a 30-day
            ' month lands on the 30th, and later steps keep the 30th.
            pkrDataObl.Value = pkrDataObl.Value.AddMonths(1)
            ustaw_info()
        Else
            ' Whole weeks keep the weekday, so the chart moves by exactly one Monday-to-Sunday
            ' week.
            pkrDataObl.Value = pkrDataObl.Value.AddDays(7)
            ustaw_info()

        End If

    End Sub

    Private Sub btnprevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprevious.Click
        If rbtnMiesiac.Checked Then
            pkrDataObl.Value = pkrDataObl.Value.AddMonths(-1)
            ustaw_info()
        Else
            pkrDataObl.Value = pkrDataObl.Value.AddDays(-7)
            ustaw_info()

        End If

    End Sub

    Private Sub rbtnMiesiac_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnMiesiac.CheckedChanged
        ' Switching views raises CheckedChanged on both radio buttons, so the chart is built
        ' twice. Each handler tests its own state, so both end on the same view.
        If rbtnMiesiac.Checked Then
            wykres_miesieczny(pkrDataObl.Value)
            Me.Refresh()
        Else
            wykres_tygodniowy()
            Me.Refresh()
        End If
    End Sub

    Private Sub rbtnTydzien_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnTydzien.CheckedChanged
        If rbtnTydzien.Checked Then
            wykres_tygodniowy()
            Me.Refresh()
        Else
            wykres_miesieczny(pkrDataObl.Value)
            Me.Refresh()
        End If
    End Sub

    Private Sub btnBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuyNow.Click
        ' Process.Start with an address string hands it to the shell, which opens the default
        ' handler. Both buttons open the same page.
        System.Diagnostics.Process.Start("http://softwarevendor.example/html/biorhythms.html")
    End Sub

    Private Sub btnHomePage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHomePage.Click
        System.Diagnostics.Process.Start("http://softwarevendor.example/html/biorhythms.html")
    End Sub

End Class
