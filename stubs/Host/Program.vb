' Stands in for the browser page that holds the plug-in.
Module Program
    Sub Main()
        Dim app As New App()
        app.Run()
        Dim page As MainPage = app.RootVisual
        Dim chart As RadCartesianChart = page.Content
        Dim series As LineSeries = chart.Series(0)
        For Each point In series.DataPoints
            Console.WriteLine($"{point.Category:yyyy-MM-dd}  {point.Value}")
        Next
    End Sub
End Module
