'#### Tests of the window frmSOM, driven through its controls, and of the rules of Neuron ####
Public Class SOMTests
    ''' <summary>
    ''' Drives the window frmSOM the way a user would, pressing its buttons with PerformClick and
    ''' reaching its private LoadData and ShowData and protected OnKeyPress and OnClick through
    ''' reflection, then reading results back from its labels and list views. Every form test but
    ''' the first starts from OpenForm, and Train clicks normalize, initialize and train in that
    ''' order. Food holds two groups of three rows, fruit near (1,2,3) and meat near (10,20,1), so
    ''' rows from different groups lie far apart. The last test calls Neuron.UpdateWeights directly,
    ''' with no form.
    ''' </summary>
    Private Const Food As String = "Name,A,B,C" & vbLf & "Apple,1,2,3" & vbLf & "Pear,1.1,2.1,2.9" & vbLf &
        "Plum,0.9,1.9,3.1" & vbLf & "Beef,10,20,1" & vbLf & "Pork,11,19,1.2" & vbLf & "Lamb,10.5,21,0.9"

    '#### Opens the window as the program does, with the data loaded as "1- Load Data" loads it ####
    Private Function OpenForm(Optional ByVal data As String = Food) As frmSOM
        Dim form As New frmSOM
        form.Show()
        LoadFile(form, data)
        Return form
    End Function

    Private Sub LoadFile(ByVal form As frmSOM, ByVal data As String)
        ' Each call writes to a fresh temp file, so a second load in the same test never reuses
        ' the first file.
        Dim fileName As String = IO.Path.GetTempFileName
        IO.File.WriteAllText(fileName, data)
        CallHidden(form, "LoadData", fileName)
        CallHidden(form, "ShowData")
    End Sub

    ''' <summary>
    ''' GetMethod returns Nothing for an unknown name, so Invoke then throws; an exception raised
    ''' inside the invoked method arrives wrapped in a TargetInvocationException.
    ''' </summary>
    Private Sub CallHidden(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object)
        target.GetType.GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Sub

    ''' <summary>
    ''' Labels are found by name, "lblN" then x then y, so node (2,1) is lblN21; this holds only
    ''' while both coordinates are single digits.
    ''' </summary>
    Private Function Node(ByVal form As frmSOM, ByVal x As Integer, ByVal y As Integer) As Label
        Return CType(form.Controls("lblN" & x & y), Label)
    End Function

    Private Function Train(ByVal form As frmSOM) As frmSOM
        form.btnNorm.PerformClick()
        form.btnInitialize.PerformClick()
        form.btnTrain.PerformClick()
        Return form
    End Function

    <Fact> Public Sub StartShowsTheEmptyFourByFourMap()
        Dim form As New frmSOM
        form.Show()
        Assert.Equal("4x4", form.cboMap.Text)
        Assert.Equal("0.0", form.lblError.Text)
        Assert.Equal("0", form.lblIteration.Text)
        Assert.NotNull(form.Icon)
    End Sub

    <Fact> Public Sub LoadShowsTheRowsAndKeepsThemWhenAFileIsEmpty()
        Dim form As frmSOM = OpenForm()
        Assert.Equal("Name", form.lvwData.Columns(0).Text)
        Assert.Equal(6, form.lvwData.Items.Count)
        Assert.Equal("Pork", form.lvwData.Items(4).Text)
        Assert.Equal(19, Val(form.lvwData.Items(4).SubItems(2).Text))
        ' ThrowsAny also accepts the wrapped exception from reflection; the count check then shows
        ' the six rows of the earlier load survive.
        Assert.ThrowsAny(Of Exception)(Sub() LoadFile(form, ""))
        Assert.Equal(6, form.lvwData.Items.Count)
    End Sub

    <Fact> Public Sub NormalizeDividesEachColumnByItsMean()
        ' Column A is 2,4,6 with mean 4, giving 0.5, 1 and 1.5; column B is 1,1,4 with mean 2, so
        ' z's 4 becomes 2.
        Dim form As frmSOM = OpenForm("Name,A,B" & vbLf & "x,2,1" & vbLf & "y,4,1" & vbLf & "z,6,4")
        form.btnNorm.PerformClick()
        Assert.Equal({"0.50000", "1.00000", "1.50000"}, (From item As ListViewItem In form.lvwNorm.Items Select item.SubItems(1).Text).ToArray)
        Assert.Equal("2.00000", form.lvwNorm.Items(2).SubItems(2).Text)
    End Sub

    <Fact> Public Sub InitializeGivesEachNodeOneRandomWeightPerColumn()
        Dim form As frmSOM = OpenForm()
        Dim x, y As Integer
        form.btnInitialize.PerformClick()
        For x = 0 To 3
            For y = 0 To 3
                Dim weights() As String = Node(form, x, y).Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                Assert.Equal(3, weights.Length)
                Assert.All(weights, Sub(w) Assert.InRange(Val(w), 0, 0.99999))
            Next
        Next
    End Sub

    <Fact> Public Sub MapSizeFillsOnlyTheNodesOfTheNewMap()
        Dim form As frmSOM = OpenForm()
        Dim x, y As Integer
        ' Index 0 is expected to be the 2x2 map, so only nodes with x and y below 2 keep text.
        form.cboMap.SelectedIndex = 0
        For x = 0 To 3
            For y = 0 To 3
                Assert.Equal(x < 2 And y < 2, Node(form, x, y).Text <> "")
            Next
        Next
    End Sub

    <Fact> Public Sub TrainStopsByItselfAtTheLimit()
        Dim form As frmSOM = OpenForm()
        Dim initial As String
        form.btnNorm.PerformClick()
        form.btnInitialize.PerformClick()
        initial = form.lblN00.Text
        form.btnTrain.PerformClick()
        Assert.InRange(Val(form.lblError.Text), 0, Val(form.txtError.Text))
        ' Food has six rows, so a multiple of 6 means training stops only after whole passes over
        ' the data.
        Assert.Equal(0, CInt(form.lblIteration.Text) Mod 6)
        Assert.NotEqual(initial, form.lblN00.Text)
    End Sub

    <Fact> Public Sub ShowWinnerLeavesOneNodeRedUntilUnticked()
        Dim form As frmSOM = OpenForm()
        Dim nodes = From control As Control In form.Controls Where control.Name.StartsWith("lblN") Select control
        form.chkWinner.Checked = True
        ' A target error of 1 lets training end early.
        form.txtError.Text = "1"
        Train(form)
        Assert.Single(nodes, Function(n) n.BackColor = Color.Red)
        form.chkWinner.Checked = False
        Assert.All(nodes, Sub(n) Assert.Equal(Color.White, n.BackColor))
    End Sub

    <Fact> Public Sub EscStopsTrainingBeforeTheNextPattern()
        Dim form As frmSOM = OpenForm()
        ' Chr(27) is Esc, sent before training starts, so only the first pattern is expected to be
        ' presented.
        CallHidden(form, "OnKeyPress", New KeyPressEventArgs(Chr(27)))
        Train(form)
        Assert.Equal("1", form.lblIteration.Text)
    End Sub

    <Fact> Public Sub PredictPutsFarApartRowsOnDifferentNodes()
        Dim form As frmSOM = Train(OpenForm())
        Dim lines As New List(Of String)
        Dim x, y As Integer
        form.btnPredict.PerformClick()
        For x = 0 To 3
            For y = 0 To 3
                lines.AddRange(Node(form, x, y).Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries))
                Assert.False(Node(form, x, y).Text.Contains("Apple") And Node(form, x, y).Text.Contains("Beef"))
            Next
        Next
        lines.Sort()
        ' After sorting, each row name must appear exactly once across all sixteen nodes.
        Assert.Equal({"Apple", "Beef", "Lamb", "Pear", "Plum", "Pork"}, lines)
    End Sub

    <Fact> Public Sub ClickOnANodeSelectsItsText()
        Dim form As frmSOM = OpenForm()
        form.btnInitialize.PerformClick()
        ' OnClick is protected on Label, so the click is raised through reflection.
        CallHidden(form.lblN21, "OnClick", EventArgs.Empty)
        Assert.Equal(form.lblN21.Text, form.txtNode.Text)
    End Sub

    <Fact> Public Sub UpdateWeightsFollowsTheKohonenRule()
        ' At iteration 0 the rate is 0.1 and the radius 4; far sits at squared distance 18, so its
        ' influence is exp(-18/32), about 0.57, and its first weight becomes about 0.057.
        Dim winner As New Neuron(0, 0, 4), far As New Neuron(3, 3, 4)
        Dim lateWinner As New Neuron(0, 0, 4), lateFar As New Neuron(3, 3, 4)
        Dim pattern As Double() = {1, -0.5}
        Dim change As Double
        For Each n As Neuron In {winner, far, lateWinner, lateFar}
            n.Weights = {0, 0}
        Next
        ' The winner's influence is 1, so its weights become 0.1 and -0.05, and the returned
        ' change is their sum, 0.05.
        change = winner.UpdateWeights(pattern, winner, 0)
        far.UpdateWeights(pattern, winner, 0)
        ' At iteration 5000 the rate is about 0.00067 and the radius about 0.33, so lateFar's
        ' influence is exp(-83.5), close to zero.
        lateWinner.UpdateWeights(pattern, lateWinner, 5000)
        lateFar.UpdateWeights(pattern, lateWinner, 5000)
        Assert.Equal(winner.Weights(0) + winner.Weights(1), change, 12)
        Assert.True(winner.Weights(0) > far.Weights(0) And far.Weights(0) > 0 And winner.Weights(1) < 0)
        Assert.InRange(lateWinner.Weights(0), 0.0000001, winner.Weights(0) / 10)
        Assert.InRange(lateFar.Weights(0), 0, lateWinner.Weights(0) / 1000)
    End Sub
End Class
