''' <summary>
''' Empty form class; the main form only ever calls Show on it.
''' </summary>
Public Class WebBrowser
End Class
