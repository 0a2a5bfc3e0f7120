''' <summary>
''' Checks the editing commands of the shared main window through its menu items: rotating points
''' about the origin and inflating Penrose kites and darts. Each test starts from Fresh with a shape
''' slot selected, lays tiles with Click and fires a menu item with PerformClick. It then reads the
''' form's point list and polygon list back. AssertPenroseEdges is shared by the inflation tests and
''' checks every tile's side lengths and the parities on shared edges.
''' </summary>
Public Class EditTests
    <Fact>
    Public Sub RotationsTurnThePointsAboutTheOrigin()
        Dim f As Form1 = Fresh(2)
        Click(300, 300)
        Dim p As PointF = f.ListOfPoints.GetPoint(0)
        f.Rotate30ToolStripMenuItem.PerformClick()
        Dim q As PointF = f.ListOfPoints.GetPoint(0)
        ' Rotate 30 is checked against the rotation matrix for pi/6, to two decimal places; for
        ' example, a point at (100, 0) would go to about (86.60, 50.00).
        Assert.Equal(p.X * Math.Cos(Math.PI / 6) - p.Y * Math.Sin(Math.PI / 6), q.X, 2)
        Assert.Equal(p.X * Math.Sin(Math.PI / 6) + p.Y * Math.Cos(Math.PI / 6), q.Y, 2)
        ' with a point selected, only that point turns
        Dim r As PointF = f.ListOfPoints.GetPoint(1)
        ' Marking point 0 as selected limits the next rotation to it, so point 1, read before the
        ' rotation, must come back unchanged.
        f.ListOfPoints.pointsselectedflag(0) = True
        f.Rotate180ToolStripMenuItem.PerformClick()
        Assert.Equal(-q.X, f.ListOfPoints.GetPoint(0).X, 2)
        Assert.Equal(-q.Y, f.ListOfPoints.GetPoint(0).Y, 2)
        Assert.Equal(r, f.ListOfPoints.GetPoint(1))
    End Sub

    <Fact>
    Public Sub InflatingAKiteOrADartGivesSmallerKitesAndDarts()
        ' a kite gives two kites and a dart on 8 points, a dart a kite and a dart on 6
        For Each c In {(13, "Penrose Dart Penrose Kite Penrose Kite", 8), (14, "Penrose Dart Penrose Kite", 6)}
            Dim f As Form1 = Fresh(c.Item1)
            Click(300, 300)
            f.InflateToolStripMenuItem.PerformClick()
            ' The types are sorted before they are joined, so the expected string does not depend
            ' on the order in which inflation adds tiles.
            Assert.Equal(c.Item2, String.Join(" ", f.PolygonList.Cast(Of Polygon).Select(Function(p) p.TYPE).OrderBy(Function(t) t)))
            ' These are point indices, so a corner that two tiles share is counted once.
            Assert.Equal(c.Item3, f.PolygonList.Cast(Of Polygon).SelectMany(Function(p) p.POINTS).Select(Function(e) e.Point).Distinct().Count())
            AssertPenroseEdges(f)
        Next
    End Sub

    <Fact>
    Public Sub ASunInflatedTwiceStillKeepsTheMatchingRule()
        Dim f As Form1 = Fresh(13)
        Click(400, 300)
        Dim apex As PointF = f.ListOfPoints.GetPoint(Last(f).POINTS(Last(f).APEX).Point)
        For k = 1 To 4
            ' Four clicks at 12°, 84°, 156° and 228° from the apex are 72° apart, so they lay
            ' kites round the shared apex; y is subtracted because screen y grows downward.
            Dim a As Double = (k * 72 - 60) * Math.PI / 180
            Click(CSng(apex.X + 50 * Math.Cos(a)), CSng(apex.Y - 50 * Math.Sin(a)))
        Next
        Assert.Equal(5, f.PolygonList.Count)
        f.InflateToolStripMenuItem.PerformClick()
        f.InflateToolStripMenuItem.PerformClick()
        ' Each kite gives three tiles and each dart two: 5 kites give 10 kites and 5 darts (15
        ' tiles), then 10×3 + 5×2 = 40.
        Assert.Equal(40, f.PolygonList.Count)
        AssertPenroseEdges(f)
    End Sub

    <Fact>
    Public Sub InflateLeavesOtherTilesAsTheyAre()
        Dim f As Form1 = Fresh(2)
        Click(300, 300)
        f.InflateToolStripMenuItem.PerformClick()
        ' The square is not a Penrose tile, so it stays a single tile.
        Assert.Equal(1, f.PolygonList.Count)
        Assert.Equal(100 / GR, PointsList.distance(f.ListOfPoints.GetPoint(0), f.ListOfPoints.GetPoint(1)), 2)
    End Sub

    ' Every tile has long sides 100 and short sides 100 GR, and where two tiles share an edge their
    ' parities for it add up to 0, so the matching rule and the arcs run on across it
    Private Sub AssertPenroseEdges(ByVal f As Form1)
        Dim parity As New Dictionary(Of String, Integer)
        For Each p As Polygon In f.PolygonList
            For i = 0 To 3
                ' Corner i closes the edge that starts at the previous corner (i + 3) Mod 4, so
                ' POINTS(i).Parity belongs to that edge; i = 0 takes the edge from corner 3 to
                ' corner 0.
                Dim a As Integer = p.POINTS((i + 3) Mod 4).Point, b As Integer = p.POINTS(i).Point
                Dim d As Double = PointsList.distance(f.ListOfPoints.GetPoint(a), f.ListOfPoints.GetPoint(b))
                ' A parity of magnitude 1 marks a long edge of 100, and any other parity marks a
                ' short edge of 100 GR, checked to one decimal place.
                Assert.Equal(If(Math.Abs(p.POINTS(i).Parity) = 1, 100, 100 * GR), d, 1)
                ' Keys are directed "a-b", so a neighbouring tile that holds the same edge lists
                ' it the other way round, as "b-a".
                parity(a & "-" & b) = p.POINTS(i).Parity
            Next
        Next
        For Each edge In parity
            Dim ends() As String = edge.Key.Split("-"c)
            ' An edge with no reversed key belongs to only one tile and is not checked.
            If parity.ContainsKey(ends(1) & "-" & ends(0)) Then Assert.Equal(0, edge.Value + parity(ends(1) & "-" & ends(0)))
        Next
    End Sub
End Class
