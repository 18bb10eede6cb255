''' <summary>
''' Downloads a ticker's price history and latest quote.
''' </summary>
Public Class DownloadForm
    Inherits System.Windows.Forms.Form

    Friend Sub PerformRefresh()
    End Sub
End Class
