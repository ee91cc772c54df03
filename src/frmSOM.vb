''' <summary>
''' Trains a self-organising map on rows read from a CSV file and shows the map on a grid of up to
''' 4x4 labels. The file is read into parallel lists of labels and numeric patterns, which can be
''' scaled column by column and are shown in two list views. The map is a square grid of Neuron
''' objects with random starting weights. Training presents each pattern once per pass in random
''' order, finds the neuron closest by Euclidean distance, and passes that winner to every neuron's
''' weight update; passes repeat until the summed error reaches the threshold or Esc is pressed.
''' Initialise must run after LoadData so that each weight vector is as long as a pattern, and the
''' Application.DoEvents calls keep the form repainting and let Esc reach the loop.
''' </summary>
Public Class frmSOM
    ''' <summary>
    ''' The map grid is indexed (x, y) and is length by length in size, so it always holds length *
    ''' length neurons.
    ''' </summary>
    Private outputs As Neuron(,)
    ''' <summary>
    ''' Counts the patterns presented since the last Initialise and is passed to every weight
    ''' update.
    ''' </summary>
    Private iteration As Integer
    Private length As Integer
    ''' <summary>
    ''' Number of numeric values per pattern, which is the column count minus the leading label
    ''' column.
    ''' </summary>
    Private dimensions As Integer
    Private rnd As New Random
    ''' <summary>
    ''' Cell last painted red as the winner, kept so the next highlight or a reset can paint it
    ''' white again.
    ''' </summary>
    Private winX As Integer
    Private winY As Integer
    Private header() As String
    Private bStop As Boolean

    Private labels As New List(Of String)
    Private patterns As New List(Of Double())

    Private Sub temp()
        Dim som As New SOM(3, 10, "c:\temp\Food.csv")
    End Sub


    '#### Self Explanatory ####

    Private Sub frmSOM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' The form receives Esc before the focused control because KeyPreview is True.
        If Asc(e.KeyChar) = Keys.Escape Then
            ' Train checks this flag after each pattern and clears it before returning, so one Esc
            ' ends only the current run.
            bStop = True
        End If
    End Sub

    '#### Form load - Set default map size to 4x4 ####

    Private Sub frmSOM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setting the index raises cboMap_SelectedIndexChanged at once, which clears the grid and
        ' calls Initialise. Before any data is loaded, dimensions is 0, so each neuron gets an
        ' empty weight array.
        cboMap.SelectedIndex = 2
        length = 4
    End Sub

    '#### This is a test function ####
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        length = 4
        dimensions = 3
        Initialise()
        LoadData("c:\temp\Food.csv")
        ShowData()
        NormalisePatterns()
        ShowDataNorm()

    End Sub

    '#### Initialize neurons ####

    Private Sub Initialise()
        Dim x, y, i As Integer
        Dim strWeights As String

        ' Resetting the count here means each new map starts its updates from iteration 0.
        iteration = 0
        lblError.Text = "0.0"
        lblIteration.Text = "0"

        '#### Number of neurons = Length * Length 
        ReDim outputs(length - 1, length - 1)
        For x = 0 To length - 1
            For y = 0 To length - 1
                outputs(x, y) = New Neuron(x, y, length)
                '#### Generate random weights for each neuron ####
                ReDim outputs(x, y).Weights(dimensions - 1)
                strWeights = ""
                For i = 0 To dimensions - 1
                    ' Each starting weight is drawn uniformly from [0, 1).
                    outputs(x, y).Weights(i) = rnd.NextDouble
                    strWeights = strWeights & Format(outputs(x, y).Weights(i), "0.00000") & vbCrLf
                Next
                SetNodeText(x, y, strWeights)
            Next
        Next
        ' Paints the last highlighted winner white so that no stale red cell stays on the new map.
        SetNodeBackcolor(winX, winY, Color.White)
        Application.DoEvents()
    End Sub

    Private Sub LoadData(ByVal FileName As String)
        Dim sr As System.IO.StreamReader
        Dim Data() As String
        Dim Row As Double()
        Dim i As Integer
        Dim newHeader() As String
        Dim newDimensions As Integer
        Dim newLabels As New List(Of String)
        Dim newPatterns As New List(Of Double())

        ' The file is opened before the Try block, so a failed open throws directly to the caller
        ' without reaching the Finally.
        sr = IO.File.OpenText(FileName)

        Try
            ' On an empty file ReadLine returns Nothing and Split throws. The file is read into new
            ' lists first, so when any line throws, the previously loaded data stays in place.
            newHeader = sr.ReadLine.Split(","c)
            ' A header of "Name,A,B,C" gives 3 dimensions, and column 0 is kept as the row label.
            newDimensions = newHeader.Length - 1

            Do Until sr.EndOfStream
                Data = sr.ReadLine.Split(","c)
                newLabels.Add(Data(0))
                ' ReDim creates a new array on every line. This matters because the list stores
                ' Row by reference, and reusing one array would leave every pattern pointing at
                ' the last line.
                ReDim Row(newDimensions - 1)
                For i = 0 To newDimensions - 1
                    ' The en-US culture fixes "." as the decimal separator whatever the machine
                    ' locale is. A row with fewer fields than the header throws, and extra fields
                    ' are ignored.
                    Row(i) = Double.Parse(Data(i + 1), System.Globalization.CultureInfo.GetCultureInfo("en-US"))
                Next
                newPatterns.Add(Row)

            Loop
        Finally
            sr.Close()
        End Try

        header = newHeader
        dimensions = newDimensions
        patterns.Clear()
        labels.Clear()
        patterns.AddRange(newPatterns)
        labels.AddRange(newLabels)

    End Sub

    ''' <summary>
    ''' Divides every value in place by its column mean. For example, a column of 2, 4, 6 has mean 4
    ''' and becomes 0.5, 1, 1.5.
    ''' </summary>
    Private Sub NormalisePatterns()
        Dim meanval As Double
        Dim i As Integer
        Dim Sum As Double
        Dim j As Integer

        For i = 0 To dimensions - 1
            Sum = 0
            For j = 0 To patterns.Count - 1
                Sum += patterns(j)(i)
            Next
            ' After one pass each column mean is 1, so calling this again changes nothing. A
            ' column that sums to zero has a mean of 0, which turns its values into infinity or
            ' NaN.
            meanval = Sum / patterns.Count
            For j = 0 To patterns.Count - 1
                patterns(j)(i) = patterns(j)(i) / meanval
            Next
        Next i
    End Sub

    Private Sub ShowData()
        Dim i, j As Integer
        Dim row() As String
        Dim lvi As ListViewItem
        ' Clear removes the columns as well as the items, so the columns are rebuilt from the
        ' header each time.
        lvwData.Clear()
        For i = 0 To dimensions
            lvwData.Columns.Add(header(i), 70, HorizontalAlignment.Right)
        Next

        ' One row buffer is reused for every row, because the ListViewItem takes its subitem texts
        ' from the array when it is built.
        ReDim row(dimensions)
        With lvwData
            For i = 0 To patterns.Count - 1
                row(0) = labels(i)
                For j = 1 To dimensions
                    ' Raw values are shown with ToString, while ShowDataNorm rounds to five
                    ' decimals.
                    row(j) = patterns(i)(j - 1).ToString
                Next
                lvi = New ListViewItem(row)
                .Items.Add(lvi)

            Next
        End With

        lvwData.Refresh()
    End Sub

    ''' <summary>
    ''' Shows the same table as ShowData in the second list view, with each value formatted to five
    ''' decimal places.
    ''' </summary>
    Private Sub ShowDataNorm()
        Dim i, j As Integer
        Dim row() As String
        Dim lvi As ListViewItem
        lvwNorm.Clear()
        For i = 0 To dimensions
            lvwNorm.Columns.Add(header(i), 70, HorizontalAlignment.Right)
        Next

        ReDim row(dimensions)
        With lvwNorm
            For i = 0 To patterns.Count - 1
                row(0) = labels(i)
                For j = 1 To dimensions
                    row(j) = Format(patterns(i)(j - 1), "0.00000")
                Next
                lvi = New ListViewItem(row)
                .Items.Add(lvi)

            Next
        End With

        lvwNorm.Refresh()
    End Sub


    Private Sub btnLoadData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadData.Click
        Try
            ' Only the raw table is refreshed here. Normalising and showing the scaled table are
            ' separate steps taken through btnNorm.
            If ofdMain.ShowDialog() <> DialogResult.OK Then Exit Sub
            LoadData(ofdMain.FileName)
            ShowData()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnNorm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNorm.Click
        Try
            NormalisePatterns()
            ShowDataNorm()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnInitialize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInitialize.Click
        Try
            ' ClearNodes empties all 16 labels first, because Initialise writes only the cells
            ' inside the current map size.
            ClearNodes()
            Initialise()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnTrain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrain.Click
        Try
            ' Val reads the leading number of the text, so an empty or non-numeric entry gives 0.
            ' Training then continues until the error is exactly 0 or Esc is pressed.
            Train(Val(txtError.Text))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub Train(ByVal maxError As Double)
        Dim Pattern As Double()
        Dim i As Integer
        Dim patternList As List(Of Double())
        Dim randomPattern As Double()
        Dim [Error] As Double = Double.MaxValue


        ' The error starts at Double.MaxValue so that at least one full pass runs. With no
        ' patterns, a pass adds nothing, the error stays 0 and the loop ends.
        Do While [Error] > maxError
            [Error] = 0
            patternList = New List(Of Double())
            For Each Pattern In patterns
                patternList.Add(Pattern)
            Next

            ' The patterns are drawn without replacement. With 3 patterns, Next(3) picks from 3,
            ' then Next(2) from the 2 left, then Next(1) takes the last one.
            For i = 0 To patterns.Count - 1
                '#### Select a random pattern from the patternlist ####
                randomPattern = patternList(rnd.Next(patterns.Count - i))
                '#### Format pattern as text ####
                ShowPattern(randomPattern)
                '#### Call TrainPattern function ####
                [Error] += TrainPattern(randomPattern)
                '#### Remove pattern from list ####
                patternList.Remove(randomPattern)
                ' The flag is checked after each pattern, which allows a stop partway through a
                ' pass. The weights already updated in that pass are kept, but ShowWeights and the
                ' error label are skipped.
                If bStop Then
                    bStop = False
                    Exit Sub
                End If
            Next
            '#### Show current weights ####
            ShowWeights()

            '#### Show error ####
            lblError.Text = [Error].ToString("0.0000000")
            ' Lets queued input such as an Esc key press be handled between passes. Without it the
            ' flag could not be set while the loop runs.
            Application.DoEvents()
        Loop

    End Sub
    '#### This function will call the Winner function and update weights of each neuron ####
    Private Function TrainPattern(ByVal pattern As Double()) As Double
        Dim i, j As Integer
        Dim winnerNeuron As Neuron
        Dim [Error] As Double = 0

        '#### Get the winner neuron ####
        winnerNeuron = Winner(pattern)

        '#### Update weights ####
        For i = 0 To length - 1
            ' Every neuron is updated, not only the winner; each one receives the winner and the
            ' global iteration count to work from.
            For j = 0 To length - 1
                '#### Update weights of each neuron ####
                [Error] += outputs(i, j).UpdateWeights(pattern, winnerNeuron, iteration)
            Next
        Next

        ' The count rises once per pattern presented, not once per pass.
        iteration += 1
        lblIteration.Text = iteration.ToString
        ' Returns the absolute mean of the values returned by UpdateWeights. On a 4x4 map the sum
        ' is divided by 16.
        Return Math.Abs([Error] / (length * length))
    End Function

    '#### This function loops through each neuron on the map and calculates the smallest
    '#### distance between a neuron's set of weights and the input pattern.

    Private Function Winner(ByVal pattern As Double()) As Neuron
        Dim bestNeuron As Neuron = Nothing
        Dim d As Double = 0
        Dim bestDistance As Double = Double.MaxValue
        Dim i, j As Integer

        '#### Calculate Distance of input pattern and each weight in the map. Keep track of the
        '#### smallest distance. The neuron that had the smallest distance will win.
        For i = 0 To length - 1
            For j = 0 To length - 1
                d = Distance(pattern, outputs(i, j).Weights)
                ' The strict comparison keeps the first of two equal distances, so ties go to the
                ' lowest x and then the lowest y. If every distance is NaN, no neuron is chosen
                ' and the result is Nothing.
                If d < bestDistance Then
                    bestDistance = d
                    bestNeuron = outputs(i, j)
                End If
            Next
        Next

        ' The old cell is painted white before the new one is painted red, so only one winner
        ' shows at a time.
        If chkWinner.Checked Then
            SetNodeBackcolor(winX, winY, Color.White)
            SetNodeBackcolor(bestNeuron.X, bestNeuron.Y, Color.Red)
            winX = bestNeuron.X
            winY = bestNeuron.Y
            Application.DoEvents()
        End If


        Return bestNeuron

    End Function

    '#### Calculate the distance between an input pattern and each neuron's weight'
    '#### The smallest distance will win.

    Private Function Distance(ByVal vector1 As Double(), ByVal vector2 As Double()) As Double
        Dim d As Double = 0
        Dim i As Integer

        ' Loops over the length of vector1, so vector2 must be at least as long. For example, (1,
        ' 2) and (4, 6) give sqrt(9 + 16) = 5.
        For i = 0 To vector1.Length - 1
            d += (vector1(i) - vector2(i)) ^ 2
        Next

        Return Math.Sqrt(d)

    End Function

    '#### Show Weights in the TextBoxes ####

    Private Sub ShowWeights()
        Dim i, j, k As Integer
        Dim strWeights As String
        For i = 0 To length - 1
            For j = 0 To length - 1
                strWeights = ""
                For k = 0 To dimensions - 1
                    strWeights &= Format(outputs(i, j).Weights(k), "0.00000") & vbCrLf
                Next
                SetNodeText(i, j, strWeights)
            Next
        Next
    End Sub

    '#### Format a pattern as text ####

    Private Sub ShowPattern(ByVal pattern As Double())
        Dim mystr As String
        Dim i As Integer

        mystr = ""
        ' Every value but the last is formatted to five decimals with a trailing comma, and the
        ' last value uses plain ToString.
        For i = 0 To pattern.Length - 2
            mystr &= Format(pattern(i), "0.00000") & ","
        Next
        mystr &= pattern(pattern.Length - 1).ToString

    End Sub

    '#### Test function ####

    Private Sub TrainIteration()
        ' Runs a single training pass like one loop of Train, but with no stop check and no error
        ' threshold.
        Dim [Error] As Double = Double.MaxValue
        Dim patternList As List(Of Double())
        Dim randomPattern As Double()

        [Error] = 0
        patternList = New List(Of Double())
        For Each Pattern As Double() In patterns
            patternList.Add(Pattern)
        Next

        For i As Integer = 0 To patterns.Count - 1
            '#### Select a random pattern from the patternlist ####
            randomPattern = patternList(rnd.Next(patterns.Count - i))
            '#### Format pattern as text ####
            ShowPattern(randomPattern)
            '#### Call TrainPattern function ####
            [Error] += TrainPattern(randomPattern)
            '#### Remove pattern from list ####
            patternList.Remove(randomPattern)

        Next
        '#### Show current weights ####
        ShowWeights()

        '#### Show error ####
        lblError.Text = [Error].ToString("0.0000000")

    End Sub
    Private Sub btnPredict_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPredict.Click
        Try
            Predict()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Writes the label of each pattern into the cell of the neuron closest to it. Cells with no
    ''' pattern get Nothing, which leaves their label empty.
    ''' </summary>
    Private Sub Predict()
        Dim x, i, j As Integer
        Dim winnerNeuron As Neuron
        ' The array is fixed at 4x4 to match the label grid, which fits every map size that cboMap
        ' allows.
        Dim lst As String(,) = New String(3, 3) {}
        For x = 0 To patterns.Count - 1
            ' Winner is used here, so when chkWinner is checked the highlight moves as each
            ' pattern is placed.
            winnerNeuron = Winner(patterns(x))
            ' Spaces are removed and each label goes on its own line, so several patterns that
            ' share a winner are stacked in one cell.
            lst(winnerNeuron.X, winnerNeuron.Y) &= labels(x).Replace(" ", "") & vbCrLf
        Next

        For i = 0 To 3
            For j = 0 To 3
                SetNodeText(i, j, lst(i, j))
            Next
        Next


    End Sub

    ''' <summary>
    ''' Runs the same nearest-neuron search as Winner but without repainting, and so returns Nothing
    ''' under the same conditions.
    ''' </summary>
    Private Function GetWinner(ByVal pattern As Double()) As Neuron
        Dim bestNeuron As Neuron = Nothing
        Dim d As Double
        Dim bestDistance As Double = Double.MaxValue
        Dim i, j As Integer

        For i = 0 To length - 1
            For j = 0 To length - 1
                d = Distance(pattern, outputs(i, j).Weights)
                If d < bestDistance Then
                    bestDistance = d
                    bestNeuron = outputs(i, j)
                End If
            Next
        Next


        Return bestNeuron
    End Function

    Private Sub cboMap_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMap.SelectedIndexChanged
        ' Index 0 gives a 2x2 map and index 1 gives a 3x3 map; any other index, including 2, gives
        ' 4x4.
        Select Case cboMap.SelectedIndex
            Case 0
                length = 2
            Case 1
                length = 3
            Case Else
                length = 4
        End Select

        Try
            ClearNodes()
            Initialise()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkWinner_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWinner.CheckedChanged
        ' Clears the current highlight whichever way the box is toggled, so turning it off leaves
        ' no red cell behind.
        SetNodeBackcolor(winX, winY, Color.White)
        Application.DoEvents()
    End Sub

    '#### Node displaying text ####
    '#### This code basically displays the weights and points to the neuron's X and Y positions on the map

    Private Sub SetNodeText(ByVal i As Integer, ByVal j As Integer, ByVal NodeText As String)
        ' Only pairs with i and j from 0 to 3 match a label, so coordinates outside the 4x4 grid
        ' are ignored.
        If i = 0 And j = 0 Then lblN00.Text = NodeText
        If i = 0 And j = 1 Then lblN01.Text = NodeText
        If i = 0 And j = 2 Then lblN02.Text = NodeText
        If i = 0 And j = 3 Then lblN03.Text = NodeText

        If i = 1 And j = 0 Then lblN10.Text = NodeText
        If i = 1 And j = 1 Then lblN11.Text = NodeText
        If i = 1 And j = 2 Then lblN12.Text = NodeText
        If i = 1 And j = 3 Then lblN13.Text = NodeText

        If i = 2 And j = 0 Then lblN20.Text = NodeText
        If i = 2 And j = 1 Then lblN21.Text = NodeText
        If i = 2 And j = 2 Then lblN22.Text = NodeText
        If i = 2 And j = 3 Then lblN23.Text = NodeText

        If i = 3 And j = 0 Then lblN30.Text = NodeText
        If i = 3 And j = 1 Then lblN31.Text = NodeText
        If i = 3 And j = 2 Then lblN32.Text = NodeText
        If i = 3 And j = 3 Then lblN33.Text = NodeText


    End Sub


    '#### Clear Node Text 
    Private Sub ClearNodes()
        Dim i, j As Integer

        ' Always clears the full 4x4 grid, whatever the current map size.
        For i = 0 To 3
            For j = 0 To 3
                SetNodeText(i, j, "")
            Next
        Next

    End Sub

    '#### Sets the back color of a node ####
    Private Sub SetNodeBackcolor(ByVal i As Integer, ByVal j As Integer, ByVal bColor As Color)
        ' Uses the same (i, j) to label mapping as SetNodeText, so text and colour always refer to
        ' the same cell.
        If i = 0 And j = 0 Then lblN00.BackColor = bColor
        If i = 0 And j = 1 Then lblN01.BackColor = bColor
        If i = 0 And j = 2 Then lblN02.BackColor = bColor
        If i = 0 And j = 3 Then lblN03.BackColor = bColor

        If i = 1 And j = 0 Then lblN10.BackColor = bColor
        If i = 1 And j = 1 Then lblN11.BackColor = bColor
        If i = 1 And j = 2 Then lblN12.BackColor = bColor
        If i = 1 And j = 3 Then lblN13.BackColor = bColor

        If i = 2 And j = 0 Then lblN20.BackColor = bColor
        If i = 2 And j = 1 Then lblN21.BackColor = bColor
        If i = 2 And j = 2 Then lblN22.BackColor = bColor
        If i = 2 And j = 3 Then lblN23.BackColor = bColor

        If i = 3 And j = 0 Then lblN30.BackColor = bColor
        If i = 3 And j = 1 Then lblN31.BackColor = bColor
        If i = 3 And j = 2 Then lblN32.BackColor = bColor
        If i = 3 And j = 3 Then lblN33.BackColor = bColor

    End Sub

    Private Sub lblN00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN00.Click
        ' Each cell's click handler copies that cell's text, whether weights or predicted labels,
        ' into txtNode for a larger view.
        txtNode.Text = lblN00.Text
    End Sub

    Private Sub lblN01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN01.Click
        txtNode.Text = lblN01.Text
    End Sub

    Private Sub lblN02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN02.Click
        txtNode.Text = lblN02.Text
    End Sub

    Private Sub lblN03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN03.Click
        txtNode.Text = lblN03.Text
    End Sub


    Private Sub lblN10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN10.Click
        txtNode.Text = lblN10.Text
    End Sub
    Private Sub lblN11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN11.Click
        txtNode.Text = lblN11.Text
    End Sub
    Private Sub lblN12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN12.Click
        txtNode.Text = lblN12.Text
    End Sub
    Private Sub lblN13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN13.Click
        txtNode.Text = lblN13.Text
    End Sub

    Private Sub lblN20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN20.Click
        txtNode.Text = lblN20.Text
    End Sub
    Private Sub lblN21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN21.Click
        txtNode.Text = lblN21.Text
    End Sub
    Private Sub lblN22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN22.Click
        txtNode.Text = lblN22.Text
    End Sub
    Private Sub lblN23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN23.Click
        txtNode.Text = lblN23.Text
    End Sub

    Private Sub lblN30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN30.Click
        txtNode.Text = lblN30.Text
    End Sub
    Private Sub lblN31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN31.Click
        txtNode.Text = lblN31.Text
    End Sub
    Private Sub lblN32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN32.Click
        txtNode.Text = lblN32.Text
    End Sub
    Private Sub lblN33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblN33.Click
        txtNode.Text = lblN33.Text
    End Sub
End Class
