''' <summary>
''' Runs App through the stub plug-in and checks two things: the chart's six start-up points, and
''' how an error thrown from Startup reaches standard error.
''' </summary>
Public Class AppTests
    <Fact>
    Public Sub StartPutsUpMainPageWithSixMonthlyPoints()
        Dim app As New App()
        app.Run()
        Dim page As MainPage = app.RootVisual
        Dim chart As RadCartesianChart = page.Content
        Dim points = DirectCast(chart.Series(0), LineSeries).DataPoints
        Assert.Equal(6, points.Count)
        Dim month = DateTime.Today
        For i As Integer = 0 To 5
            ' The month is advanced before comparing, so point 0 should fall on next month's date,
            ' and the values run from 20 to 25.
            month = month.AddMonths(1)
            Assert.Equal(month, CDate(points(i).Category).Date)
            Assert.Equal(20 + i, points(i).Value)
        Next
    End Sub

    <Fact>
    Public Sub ErrorOutOfStartupReachesThePageAsOneScript()
        Dim app As New App()
        Dim thrown As Exception = Nothing
        AddHandler app.Startup, Sub() Throw New InvalidOperationException("a ""b""" & vbCrLf & "c")
        AddHandler app.UnhandledException, Sub(o, e) thrown = e.ExceptionObject
        Dim page As New IO.StringWriter()
        Console.SetError(page)
        app.Run()
        ' Quotes in the message come back as apostrophes and the line break as \n, which keeps the
        ' script on one line.
        Assert.Equal("throw new Error(""Unhandled Error in Silverlight Application a 'b'\nc" & thrown.StackTrace & """);" & Environment.NewLine, page.ToString())
    End Sub
End Class
