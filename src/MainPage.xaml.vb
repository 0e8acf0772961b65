' Builds six monthly data points and binds them to the first series of a chart declared in the
' page markup. The constructor fills a list of ChartDataObject items, then tells the series which
' property supplies each point's category and value. InitializeComponent must run first so that
' chart exists.
Imports System.Windows
Imports System.Windows.Controls
Imports Telerik.Windows.Controls.ChartView
Partial Public Class MainPage
    Inherits UserControl

    Public Sub New()
        InitializeComponent()

        Dim currentDateTime As DateTime = DateTime.Now
        Dim value As Double = 20

        Dim data As New List(Of ChartDataObject)()
        For i As Integer = 0 To 5
            Dim item As New ChartDataObject()

            ' Each date is one month after the previous one, so the first is a month from now;
            ' values run 20 through 25.
            item.Date = currentDateTime.AddMonths(1)
            item.Value = value

            data.Add(item)
            value += 1

            currentDateTime = item.Date
        Next

        ' The cast throws if the first series in the markup is not a LineSeries.
        Dim series As LineSeries = DirectCast(chart.Series(0), LineSeries)

        Dim categoryBinding As New PropertyNameDataPointBinding()
        ' These names must match ChartDataObject's property names.
        categoryBinding.PropertyName = "Date"

        Dim valueBinding As New PropertyNameDataPointBinding()
        valueBinding.PropertyName = "Value"

        series.CategoryBinding = categoryBinding
        series.ValueBinding = valueBinding
        series.ItemsSource = data
    End Sub
End Class
Public Class ChartDataObject
    Public Property [Date]() As DateTime
        Get
            Return m_Date
        End Get
        Set(value As DateTime)
            m_Date = value
        End Set
    End Property
    Private m_Date As DateTime
    Public Property Value() As Double
        Get
            Return m_Value
        End Get
        Set(value As Double)
            m_Value = value
        End Set
    End Property
    Private m_Value As Double
End Class
