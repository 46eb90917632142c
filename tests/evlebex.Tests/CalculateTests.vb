Imports System.Reflection

Public Class CalculateTests
    ''' <summary>CheckInput's messages stop the run; good input gives every month and opens Result.</summary>
    <Fact>
    Sub CalculateChecksInputThenComputesEveryMonth()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMainForm()
                   Ui.Forms.Result = Nothing
                   main.ConcTextBox.Text = "0.000001"
                   ' With a concentration but no grid rows, one message is expected from the run,
                   ' and the concentration box must not turn BravavexGreen.
                   Assert.Equal(1, Ui.CloseMessageBoxes(Sub() main.CaliButton.PerformClick()))
                   Assert.NotEqual(evlebex.Module1.BravavexGreen, main.ConcTextBox.BackColor)
                   ' Now one data row but an empty concentration: again one message, and this time
                   ' the empty box is the one coloured BravavexGreen.
                   main.ExpDataDGV.Rows.Add("300", "1000", "0.1")
                   main.ConcTextBox.Text = ""
                   Assert.Equal(1, Ui.CloseMessageBoxes(Sub() main.CaliButton.PerformClick()))
                   Assert.Equal(evlebex.Module1.BravavexGreen, main.ConcTextBox.BackColor)
                   ' Rejected input leaves MainForm enabled and opens no Result, which is how a
                   ' stopped run is told from a finished one.
                   Assert.True(main.Enabled)
                   Assert.Empty(Application.OpenForms.OfType(Of evlebex.Result))

                   Dim result = Ui.OpenResult()
                   main = Ui.Forms.MainForm
                   Assert.True(result.Visible)
                   ' A finished run shows Result and disables MainForm, and each of the twelve
                   ' months must have a positive DT50.
                   Assert.False(main.Enabled)
                   For m = 0 To 11
                       Assert.True(evlebex.Module1.results(m).DT50 > 0)
                   Next
                   ' Summer light is stronger: June's half-life is shorter than January's.
                   Assert.True(evlebex.Module1.results(5).DT50 < evlebex.Module1.results(0).DT50 / 3)
                   Assert.Equal(0, main.MonthComboBox.SelectedIndex)
                   ' DT50min is DT50 scaled by 100 over the maximum intensity, checked to six
                   ' places; with a MaxI of 200, a DT50 of 10 days gives 5 days.
                   Assert.Equal(evlebex.Module1.results(0).DT50 * 100 / CDbl(main.MaxITextBox.Text), evlebex.Module1.results(0).DT50min, 6)
               End Sub)
    End Sub

    ''' <summary>Result's tabs hold the charts of the inputs and results, and the report.</summary>
    <Fact>
    Sub ResultShowsChartsAndReport()
        Ui.Run(Sub()
                   Dim result = Ui.OpenResult()
                   Dim main = Ui.Forms.MainForm
                   ' The toolbar tests rely on this order: index 3 is Result and index 4 is
                   ' Report.
                   Assert.Equal({"Substance", "Water", "Light", "Result", "Report"}, result.ResultTabControl.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
                   Dim spectrum = result.SubstanceSpectrumChart.Series
                   Assert.Equal(2, spectrum.Count)
                   Assert.True(spectrum(0).Enabled)
                   Assert.Equal({290.0, 300, 320, 350, 400}, spectrum(0).Points.Select(Function(p) p.XValue))
                   ' The water grid's Rows.Count includes the empty row for new entries, so the
                   ' chart has one point fewer than that count.
                   Assert.Equal(main.WaterDataGridView.Rows.Count - 1, result.WaterChart.Series(0).Points.Count)
                   Assert.Equal("0.00E+00", result.LightChart.ChartAreas(0).AxisY.LabelStyle.Format)
                   ' After July is chosen in Result, its day length and the eleventh point of its
                   ' light chart must equal MainForm's day length and grid row 10.
                   result.MonthComboBox.SelectedIndex = 6
                   Assert.Equal(main.LightDayTextBox.Text, result.LightDayTextBox.Text)
                   Assert.Equal(CDbl(main.LightDataGridView.Item(1, 10).Value), result.LightChart.Series(0).Points(10).YValues(0))

                   ' Half-lives over a year are charted and reported in years.
                   Dim years = evlebex.Module1.results(0).DT50min > 365
                   Dim chart = result.ResultChart
                   Assert.Equal(If(years, "Half life (y)", "Half life (d)"), chart.ChartAreas(0).AxisY.Title)
                   Assert.Equal(3, chart.Series.Count)
                   ' The second of the three series holds the twelve monthly DT50 values; June's
                   ' is divided by 365 when the axis is in years, and its x is the OLE date of the
                   ' month's first day.
                   Assert.Equal(12, chart.Series(1).Points.Count)
                   Assert.Equal(evlebex.Module1.results(5).DT50 / If(years, 365, 1), chart.Series(1).Points(5).YValues(0), 9)
                   Assert.Equal(New Date(2018, 6, 1).ToOADate(), chart.Series(1).Points(5).XValue)

                   Dim report = result.ReportRichTextBox.Text
                   For m = 0 To 11
                       Dim r = evlebex.Module1.results(m)
                       ' Each month's report line has its name, DT50min and DT50, each to two
                       ' decimals with its unit. The unit is picked by DT50 alone, so a DT50 of
                       ' 400 shows as 1.10 y, and its DT50min is then written in years too.
                       Dim line = If(r.DT50 > 365, (r.DT50 / 365).ToString("0.00") & vbTab & " y", r.DT50.ToString("0.00") & vbTab & " d")
                       Assert.Contains(main.MonthComboBox.Items(m).ToString & vbTab & If(r.DT50 > 365, (r.DT50min / 365).ToString("0.00") & vbTab & " y", r.DT50min.ToString("0.00") & vbTab & " d") & vbTab & line, report)
                   Next
                   Assert.Contains("Water body:" & vbTab & "Clear lake", report)
               End Sub)
    End Sub

    ''' <summary>The half-life of one absorbing wavelength, worked out by hand.</summary>
    <Fact>
    Sub HalftimeMatchesHandCalculation()
        ' Indices run from 0 to 800. All values stay zero except at 300, so that is the only
        ' wavelength that contributes.
        Dim wl(800) As Double, eps(800) As Double, phi(800) As Double, water(800) As Double, light(800) As Double
        eps(300) = 1000 : phi(300) = 0.5 : water(300) = 0.01 : light(300) = 100000000000000.0
        Dim study As New evlebex.Study("hand") With {
            .SubstanceData = New evlebex.Substance("s", 0.00001, wl, eps, phi),
            .WaterData = New evlebex.Water("w", wl, water) With {.Depth = 100},
            .LightData = New evlebex.Radiation("l", wl, light) With {.LigthDayHours = 12, .MinIntensity = 50, .MaxIntensity = 200}}
        study.CalcultateHalftime()
        ' A = 0.01 + 1000 * 1e-5 = 0.02; rate = 1e14 * 0.5 * (1 - 10^-0.01) = 1.138139e12;
        ' tr = 10^(-0.02 * 100) = 0.01; sum = rate * 0.99 / (0.02 * 100 * 6.023e23) = 9.353790e-13;
        ' day rate = sum * 1000 * 12 / 24 = 4.676895e-10; DT50 = ln 2 / (86400 * day rate).
        Assert.Equal(17153.5531, study.DT50, 3)
        Assert.Equal(2 * 17153.5531, study.DT50max, 3)
        Assert.Equal(17153.5531 / 2, study.DT50min, 3)
    End Sub

    ''' <summary>LoadSubstanceData puts the grid onto 1 nm: linear between rows, ending at the last row.</summary>
    <Fact>
    Sub SubstanceSpectrumIsResampledOntoNanometres()
        Ui.Run(Sub()
                   Dim main = Ui.OpenMainForm()
                   main.ExpDataDGV.Rows.Add("300", "10", "0.2")
                   main.ExpDataDGV.Rows.Add("310", "20", "0.4")
                   main.ExpDataDGV.Rows.Add("320", "40", "0.4")
                   main.LoadSubstanceData()
                   ' The resampled arrays are private fields of MainForm, so they are read by name
                   ' through reflection.
                   Dim field = Function(name As String) CType(GetType(evlebex.MainForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main), Double())
                   Dim eps = field("SubstanceExtinctioncoefficient")
                   Dim phi = field("Quantumyield")
                   Assert.Equal(305.0, field("Wavelength")(305))
                   ' Values between rows are linear: 305 is halfway from 10 to 20, giving 15, and
                   ' 319 is nine tenths of the way from 20 to 40, giving 38. Slot 299, before the
                   ' first row, and slot 320, the last row, stay 0. Rounding to nine places
                   ' absorbs floating error.
                   Assert.Equal({0, 10, 15, 20, 30, 38, 0}, {eps(299), eps(300), eps(305), eps(310), eps(315), eps(319), eps(320)}.Select(Function(v) Math.Round(v, 9)))
                   Assert.Equal({0, 0.2, 0.3, 0.4, 0.4, 0}, {phi(299), phi(300), phi(305), phi(310), phi(319), phi(320)}.Select(Function(v) Math.Round(v, 9)))
               End Sub)
    End Sub
End Class
