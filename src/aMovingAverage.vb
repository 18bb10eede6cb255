''' <summary>
''' A simple moving average over the last Length prices. Each CalculateMA moves CurPoint to
''' PrevPoint and takes the new price in, so PlotChart draws each segment from PrevPoint to
''' CurPoint. A Length of 0 (none stored in Settings) leaves it hidden.
''' </summary>
Public Class aMovingAverage
    Public isVisible As Boolean
    Public colour As Color
    Public Length As Integer
    Public PrevPoint As Double
    Public CurPoint As Double
    Private ReadOnly Prices As New Queue(Of Double)

    Public Sub New()
    End Sub

    Public Sub New(ByVal aLength As Integer, ByVal aColour As Color)
        Length = aLength
        colour = aColour
        isVisible = aLength > 0
    End Sub

    Public Sub CalculateMA(ByVal Price As Double)
        Prices.Enqueue(Price)
        If Prices.Count > Length Then Prices.Dequeue()
        PrevPoint = If(Prices.Count = 1, Price, CurPoint)
        CurPoint = Prices.Average()
    End Sub
End Class
