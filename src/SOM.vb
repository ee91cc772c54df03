'#### A self organizing map: the number of data columns, the map's side length and the data file ####
Public Class SOM
    Private dimensions As Integer
    Private length As Integer
    Private fileName As String

    Public Sub New(ByVal dimensions As Integer, ByVal length As Integer, ByVal fileName As String)
        Me.dimensions = dimensions
        Me.length = length
        Me.fileName = fileName
    End Sub
End Class
