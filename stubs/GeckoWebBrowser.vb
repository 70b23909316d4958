Namespace Global.Gecko
    ''' <summary>
    ''' Stand-in for Geckofx's GeckoWebBrowser, a browser engine that is not to be had here. It
    ''' renders nothing and fetches nothing: it shows the address it was last sent to.
    ''' </summary>
    Public Class GeckoWebBrowser
        Inherits Label

        Public Property UseHttpActivityObserver As Boolean

        Public Sub Navigate(url As String)
            Text = url
        End Sub
    End Class
End Namespace
