' Stands in for Telerik's RadChartView; it draws nothing.
Namespace Telerik.Windows.Controls
    Public Class RadCartesianChart
        Inherits System.Windows.UIElement
        Public ReadOnly Property Series As New List(Of ChartView.CartesianSeries)()
    End Class
End Namespace

Namespace Telerik.Windows.Controls.ChartView
    Public MustInherit Class CartesianSeries
    End Class

    Public Class LineSeries
        Inherits CartesianSeries
        Public Property CategoryBinding As PropertyNameDataPointBinding
        Public Property ValueBinding As PropertyNameDataPointBinding
        Public Property ItemsSource As IEnumerable

        ' One point an item, read through the bindings.
        Public ReadOnly Property DataPoints As List(Of CategoricalDataPoint)
            Get
                ' The stub builds a new list from ItemsSource on every read, whereas RadChartView
                ' keeps the points in a collection the series owns.
                Dim points As New List(Of CategoricalDataPoint)()
                For Each item In ItemsSource
                    points.Add(New CategoricalDataPoint With {.Category = CategoryBinding.GetValue(item), .Value = ValueBinding.GetValue(item)})
                Next
                Return points
            End Get
        End Property
    End Class

    Public Class CategoricalDataPoint
        Public Property Category As Object
        Public Property Value As Double
    End Class

    Public Class PropertyNameDataPointBinding
        Public Property PropertyName As String

        Public Function GetValue(item As Object) As Object
            Return item.GetType().GetProperty(PropertyName).GetValue(item)
        End Function
    End Class
End Namespace
