Imports App = EinstrahlIntensität.My.MyProject

Public Class ChartTests
    ''' <summary>
    ''' Gives one value from each of Form1's chart series, all at the same point index and rounded
    ''' to two places, in series order.
    ''' </summary>
    Private Shared Function Values(point As Integer) As Double()
        Return App.Forms.Form1.Chart1.Series.Select(Function(s) Math.Round(s.Points(point).YValues(0), 2)).ToArray()
    End Function

    <Fact>
    Public Sub Form2DrawsR0ToR5OntoForm1sChartOnEveryLoad()
        ' The array literal holds the shared arrays themselves, so the loop fills R0 to R5 with S
        ' * 100 + Z; R2(5), for example, becomes 205.
        Dim arrays = {R0, R1, R2, R3, R4, R5}
        For S = 0 To 5
            For Z = 0 To 23
                arrays(S)(Z) = S * 100 + Z
            Next
        Next
        Beta = 47
        ' Show, Close, Show runs Form2's Load twice, so the name check below fails if the second
        ' Load adds series on top of the first six.
        App.Forms.Form2.Show()
        App.Forms.Form2.Close()
        App.Forms.Form2.Show()
        Dim chart = App.Forms.Form1.Chart1
        Assert.Equal({" liegende Fläche", "stehende Fläche", "Dach 15°", "Dach 30°", "Dach 45°", "Mittel aus lieg. und steh. Fläche"},
                     chart.Series.Select(Function(s) s.Name))
        For S = 0 To 5
            ' X runs from -23 to 23 in steps of 2: Z = 0 gives -23 and Z = 23 gives 23.
            Assert.Equal(Enumerable.Range(0, 24).Select(Function(Z) Z * 2 - 23.0), chart.Series(S).Points.Select(Function(p) p.XValue))
            Assert.Equal(arrays(S).Take(24).Select(Function(v) CDbl(v)), chart.Series(S).Points.Select(Function(p) p.YValues(0)))
        Next
        Assert.Contains("47° Nord", chart.ChartAreas(0).AxisY.Title)
    End Sub

    <Fact>
    Public Sub BerechnenChartsTheTypedLatitudeAndRedrawsOnTheNextPress()
        App.Forms.Form1.Show()
        App.Forms.Form1.TextBox1.Text = "50"
        App.Forms.Form1.Button1.PerformClick()
        Assert.Equal({29.24, 95.63, 52.99, 73.14, 88.29, 62.43}, Values(0))
        Assert.Equal({89.1, 45.4, 97.81, 99.86, 95.11, 67.25}, Values(23))
        App.Forms.Form1.TextBox1.Text = "30"
        App.Forms.Form1.Button1.PerformClick()
        Assert.Equal({60.18, 79.86, 78.8, 92.05, 99.03, 70.02}, Values(0))
    End Sub

    <Fact>
    Public Sub PolarNightGivesZeroOnEverySurface()
        ' Berechnen is called without any form shown, so only the shared arrays are checked.
        Beta = 80
        Berechnen()
        Assert.Equal({0.0F, 0, 0, 0, 0, 0}, {R0(0), R1(0), R2(0), R3(0), R4(0), R5(0)})
        Assert.Equal({54.46, 83.87, 74.31, 89.1, 97.81, 69.17}, {R0(23), R1(23), R2(23), R3(23), R4(23), R5(23)}.Select(Function(v) Math.Round(v, 2)))
    End Sub
End Class
