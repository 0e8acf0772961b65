Partial Public Class App
    ' The XAML compiler's half of App.xaml, which declares no resources.
    Public Sub InitializeComponent()
    End Sub
End Class
