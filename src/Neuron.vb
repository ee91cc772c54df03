'#### A node of the map: its place on the grid and its weights ####
Public Class Neuron
    Public X As Integer
    Public Y As Integer
    Public Weights As Double()
    Private length As Integer

    Public Sub New(ByVal x As Integer, ByVal y As Integer, ByVal length As Integer)
        Me.X = x
        Me.Y = y
        Me.length = length
    End Sub

    '#### Kohonen rule: move each weight toward the pattern by the learning rate times the
    '#### neighbourhood influence of the winner. Returns the signed sum of the changes.
    Public Function UpdateWeights(ByVal pattern As Double(), ByVal winner As Neuron, ByVal iteration As Integer) As Double
        Dim i As Integer
        Dim radius, influence, learningRate, delta As Double
        Dim sum As Double = 0

        '#### The learning rate and the radius both decay with the presentations so far. The radius
        '#### decays the slower, so the learning rate reaches 0 first and the winner keeps influence 1.
        learningRate = 0.1 * Math.Exp(-iteration / 1000)
        radius = length * Math.Exp(-iteration / 2000)
        influence = Math.Exp(-((X - winner.X) ^ 2 + (Y - winner.Y) ^ 2) / (2 * radius ^ 2))

        For i = 0 To Weights.Length - 1
            delta = learningRate * influence * (pattern(i) - Weights(i))
            Weights(i) += delta
            sum += delta
        Next
        Return sum
    End Function
End Class
