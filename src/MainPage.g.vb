Partial Public Class MainPage
    Friend WithEvents chart As Telerik.Windows.Controls.RadCartesianChart

    ' The XAML compiler's half of MainPage.xaml: the chart with one line series.
    Public Sub InitializeComponent()
        chart = New Telerik.Windows.Controls.RadCartesianChart()
        chart.Series.Add(New Telerik.Windows.Controls.ChartView.LineSeries())
        Me.Content = chart
    End Sub
End Class
