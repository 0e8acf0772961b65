' Stands in for the Silverlight plug-in and its run-time library.
Namespace System.Windows
    Public Class UIElement
    End Class

    Public Class StartupEventArgs
        Inherits EventArgs
    End Class

    Public Class ApplicationUnhandledExceptionEventArgs
        Inherits EventArgs
        Public Property ExceptionObject As Exception
        Public Property Handled As Boolean
    End Class

    Public Class Application
        Public Property RootVisual As UIElement
        Public Event Startup As EventHandler(Of StartupEventArgs)
        Public Event [Exit] As EventHandler
        Public Event UnhandledException As EventHandler(Of ApplicationUnhandledExceptionEventArgs)

        ' The plug-in's part: start, run what was queued, end.
        Public Sub Run()
            Try
                RaiseEvent Startup(Me, New StartupEventArgs())
            Catch ex As Exception
                Dim e As New ApplicationUnhandledExceptionEventArgs With {.ExceptionObject = ex}
                RaiseEvent UnhandledException(Me, e)
                If Not e.Handled Then Throw
            End Try
            Deployment.Current.Dispatcher.RunQueued()
            RaiseEvent [Exit](Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class Deployment
        Public Shared ReadOnly Property Current As New Deployment()
        Public ReadOnly Property Dispatcher As New Threading.Dispatcher()
    End Class
End Namespace

Namespace System.Windows.Controls
    Public Class UserControl
        Inherits UIElement
        Public Property Content As UIElement
    End Class
End Namespace

Namespace System.Windows.Threading
    Public Class Dispatcher
        Private ReadOnly queued As New Queue(Of Action)()

        ' The call runs after the caller has returned, never inside it.
        Public Sub BeginInvoke(d As [Delegate], ParamArray args() As Object)
            ' Unlike Silverlight's, this BeginInvoke returns no DispatcherOperation, and queued
            ' calls run only when Run drains them.
            queued.Enqueue(Sub() d.DynamicInvoke(args))
        End Sub

        Friend Sub RunQueued()
            Do While queued.Count > 0
                queued.Dequeue()()
            Loop
        End Sub
    End Class
End Namespace

Namespace System.Windows.Browser
    Public Class HtmlPage
        Public Shared ReadOnly Property Window As New HtmlWindow()
    End Class

    ' The browser page: its error console is standard error.
    Public Class HtmlWindow
        Public Function Eval(code As String) As Object
            ' Silverlight runs the script in the browser; this stub only writes it to standard
            ' error and returns Nothing.
            Console.Error.WriteLine(code)
            Return Nothing
        End Function
    End Class
End Namespace
