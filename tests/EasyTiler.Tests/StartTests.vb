<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub TheWindowStartsWithItsDrawingShown()
        Dim f As Form1 = Fresh(2)
        Click(300, 300)
        Dim shown As Bitmap = CType(f.PictureBox1.Image, Bitmap)
        Assert.Equal(New Size(800, 600), shown.Size)
        ' The square laid at (300, 300) colours that pixel yellow, while (700, 500) stays white in
        ' the 800 by 600 bitmap.
        Assert.Equal(Color.Yellow.ToArgb(), shown.GetPixel(300, 300).ToArgb())
        Assert.Equal(Color.White.ToArgb(), shown.GetPixel(700, 500).ToArgb())
    End Sub

    <Fact>
    Public Sub StartUpBuildsTheShapesAndTheColours()
        Dim f As Form1 = Main()
        ' Slots 1 to 6 hold 3, 4, 5, 6, 8 and 10 nodes, slot 7 takes its count from
        ' NumericUpDown1, and slots 8 to 18 have four nodes each.
        Dim nodes() As Integer = {3, 4, 5, 6, 8, 10, CInt(f.NumericUpDown1.Value), 4, 4, 4, 4, 4, 4, 4, 4, 4, 4, 4}
        For i = 1 To 18
            Assert.Equal(nodes(i - 1), f.Polyshap(i).NumberOfNodes)
            Assert.Equal(nodes(i - 1), f.Polyshap(i).ListOfVectors.Length)
        Next
        Assert.StartsWith("Penrose Kite", f.Polyshap(13).Type)
        Assert.StartsWith("Penrose Dart", f.Polyshap(14).Type)
        ' The default colour of the selected shape must be the current colour and must show in
        ' ColourSquare.
        Assert.Equal(Colours(f.Shape), f.Colour)
        Assert.Equal(f.Colour, f.ColourSquare.BackColor)
        Assert.Equal(LineColours(1), f.Button51.BackColor)
        Assert.NotEqual(Color.Empty, LineColours(0))
    End Sub

    <Fact>
    Public Sub EachShapeClosesWithItsOwnAnglesAndSides()
        Dim f As Form1 = Main()
        Dim longest, shortest As Double
        For i = 1 To 18
            Dim p As PointF
            longest = 0 : shortest = 1000
            For Each v As vector In f.Polyshap(i).ListOfVectors
                ' The side vectors, laid head to tail, must return to the start within 0.001, or
                ' the outline does not close.
                p.X += v.Magnitude * Math.Cos(v.Direction)
                p.Y += v.Magnitude * Math.Sin(v.Direction)
                longest = Math.Max(longest, v.Magnitude) : shortest = Math.Min(shortest, v.Magnitude)
            Next
            Assert.True(Math.Abs(p.X) < 0.001 And Math.Abs(p.Y) < 0.001, "shape " & i & " is not closed")
            ' Slots 1 to 8 and 15 to 18 have every side 100. For slots 11 to 14 the ratio of
            ' longest to shortest side is 1/GR. Slots 9 and 10 only need to close.
            If i <= 8 Or i >= 15 Then Assert.Equal(100, shortest, 3) : Assert.Equal(100, longest, 3)
            If i >= 11 And i <= 14 Then Assert.Equal(1 / GR, longest / shortest, 3)
        Next
    End Sub

    <Fact>
    Public Sub Slot7FollowsTheNumberOfSides()
        Dim f As Form1 = Main()
        f.NumericUpDown1.Value = 9
        Assert.Equal(9, f.Polyshap(7).NumberOfNodes)
        Assert.Equal(100, f.Polyshap(7).ListOfVectors(8).Magnitude, 3)
        ' The value is set back afterward because every test shares the same window.
        f.NumericUpDown1.Value = 12
    End Sub

    <Fact>
    Public Sub RestoreDefaultBringsBackAChangedColour()
        Dim f As Form1 = Fresh(3)
        Dim before As Color = Colours(3)
        f.ColorDialog1.Color = Color.Black
        ' Arrow3 opens the colour dialog, and its OK button, reached through a private ColorDialog
        ' field, accepts the black set beforehand. That black must then reach Button3 and
        ' ColourSquare.
        Answer(Sub() f.Arrow3.PerformClick(), "DialogForm", Sub(d) CType(Inner(f.ColorDialog1, GetType(ColorDialog), "okButton"), Button).PerformClick())
        Assert.Equal(Color.Black.ToArgb(), f.Button3.BackColor.ToArgb())
        Assert.Equal(Color.Black.ToArgb(), f.ColourSquare.BackColor.ToArgb())
        f.RestoreDefaultToolStripMenuItem.PerformClick()
        ' Restore default must put the colour read before the change back into Colours, Button3
        ' and ColourSquare.
        Assert.Equal(before, Colours(3))
        Assert.Equal(before, f.Button3.BackColor)
        Assert.Equal(before, f.ColourSquare.BackColor)
    End Sub

    <Fact>
    Public Sub TheLineButtonsToggleTheirCheckBoxes()
        Dim f As Form1 = Main()
        Dim was As Boolean = f.CheckBox51.Checked
        ' Each press of Button51 toggles CheckBox51, so two presses bring it back to where it was.
        f.Button51.PerformClick()
        Assert.NotEqual(was, f.CheckBox51.Checked)
        f.Button51.PerformClick()
        Assert.Equal(was, f.CheckBox51.Checked)
    End Sub
End Class
