' Draws sunlight-intensity curves on Form1's chart when this form loads, then shows Form1. Each of
' the six series plots one of the module arrays R0 to R5 against the sun's declination, so
' Berechnen must have filled those arrays for the current Beta beforehand; otherwise every point
' is zero. The same sequence (add series, add 24 points, set colour, width and type) repeats for
' each array, followed by axis, legend and title styling.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Form2
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Z As Single
        ' Clearing first keeps the chart at exactly six series on every load, so the fixed indices
        ' 0 to 5 below match the order of the Add calls.
        Form1.Chart1.Series.Clear()
        Form1.Chart1.Series.Add(New Series(" liegende Fläche"))
        For Z = 0 To 23
            ' X is the declination in 2-degree steps: Z = 0 gives -23 and Z = 23 gives +23, the
            ' same mapping Berechnen uses for Alpha, so only the filled indices 0 to 23 are read.
            Form1.Chart1.Series(0).Points.AddXY((Z * 2 - 23), R0(Z))
        Next
        Form1.Chart1.Series(0).Color = Color.Black
        Form1.Chart1.Series(0).BorderWidth = 1
        Form1.Chart1.Series(0).ChartType = SeriesChartType.Line

        Form1.Chart1.Series.Add(New Series("stehende Fläche"))
        For Z = 0 To 23
            Form1.Chart1.Series(1).Points.AddXY((Z * 2 - 23), R1(Z))
        Next
        Form1.Chart1.Series(1).Color = Color.Blue
        Form1.Chart1.Series(1).BorderWidth = 1
        Form1.Chart1.Series(1).ChartType = SeriesChartType.Line

        Form1.Chart1.Series.Add(New Series("Dach 15°"))
        For Z = 0 To 23
            Form1.Chart1.Series(2).Points.AddXY((Z * 2 - 23), R2(Z))
        Next
        Form1.Chart1.Series(2).Color = Color.Red
        Form1.Chart1.Series(2).BorderWidth = 1
        Form1.Chart1.Series(2).ChartType = SeriesChartType.Line

        Form1.Chart1.Series.Add(New Series("Dach 30°"))
        For Z = 0 To 23
            Form1.Chart1.Series(3).Points.AddXY((Z * 2 - 23), R3(Z))
        Next
        Form1.Chart1.Series(3).Color = Color.Green
        Form1.Chart1.Series(3).BorderWidth = 1
        Form1.Chart1.Series(3).ChartType = SeriesChartType.Line

        Form1.Chart1.Series.Add(New Series("Dach 45°"))
        For Z = 0 To 23
            Form1.Chart1.Series(4).Points.AddXY((Z * 2 - 23), R4(Z))
        Next
        Form1.Chart1.Series(4).Color = Color.DarkOrange
        Form1.Chart1.Series(4).BorderWidth = 1
        Form1.Chart1.Series(4).ChartType = SeriesChartType.Line

        Form1.Chart1.Series.Add(New Series("Mittel aus lieg. und steh. Fläche"))
        For Z = 0 To 23
            Form1.Chart1.Series(5).Points.AddXY((Z * 2 - 23), R5(Z))
        Next
        Form1.Chart1.Series(5).Color = Color.Firebrick
        Form1.Chart1.Series(5).BorderWidth = 3
        ' Only the mean is drawn as thick points, so it stands apart from the five lines.
        Form1.Chart1.Series(5).ChartType = SeriesChartType.Point


        ' With Gamma between 0 and 90, every sine or cosine angle stays between 0 and 135 degrees,
        ' so all values fit the fixed 0 to 100 Y range.
        Form1.Chart1.ChartAreas(0).AxisX.Minimum = -25
        Form1.Chart1.ChartAreas(0).AxisX.Maximum = 25
        Form1.Chart1.ChartAreas(0).AxisY.Minimum = 0
        Form1.Chart1.ChartAreas(0).AxisY.Maximum = 100
        Form1.Chart1.Legends(0).Position = New ElementPosition(25, 60, 40, 20)
        Form1.Chart1.Legends(0).BackColor = Color.White
        Form1.Chart1.Legends(0).BorderWidth = 1
        Form1.Chart1.BorderColor = Color.Black

        Form1.Chart1.ChartAreas(0).AxisX.Title = "-23° = Wendekreis Süd                                    0° = Äquator                                             +23° Wendkreis Nord"
        Form1.Chart1.ChartAreas(0).AxisX.TitleAlignment = System.Drawing.StringAlignment.Near
        Form1.Chart1.ChartAreas(0).AxisX.LabelStyle.Font = New System.Drawing.Font("Arial", 12)
        ' Beta is read at load time, so the label matches the plotted data only if Beta is
        ' unchanged since Berechnen last ran.
        Form1.Chart1.ChartAreas(0).AxisY.Title = "Intensität in %" & vbCrLf & "für Objekt auf Breitengrad:" & vbCrLf & Beta & "° Nord"
        Form1.Chart1.ChartAreas(0).AxisY.TitleAlignment = System.Drawing.StringAlignment.Far
        Form1.Chart1.ChartAreas(0).AxisY.LabelStyle.Font = New System.Drawing.Font("Arial", 12)

        Form1.Chart1.BackColor = Color.White
        Form1.Chart1.ChartAreas(0).BackColor = Color.White
        Form1.Show()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    End Sub
End Class
