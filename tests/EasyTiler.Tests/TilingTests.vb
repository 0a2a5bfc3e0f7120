''' <summary>
''' Checks how mouse clicks on the picture box lay and change tiles. Each test starts from Fresh
''' with a shape slot selected, drives the box through Click or Mouse, and reads PolygonList and
''' ListOfPoints back. Tiles hold indices into the one shared point list, so a new tile that fits
''' against another reuses its corners instead of adding points. The point count is therefore the
''' usual check that tiles joined. Points and Last turn the newest tile's indices back into
''' coordinates.
''' </summary>
Public Class TilingTests
    <Fact>
    Public Sub ClicksLayTilesEdgeToEdge()
        Dim f As Form1 = Fresh(2)
        Click(300, 300)
        Assert.Equal(1, f.PolygonList.Count)
        Dim first() As PointF = Points(f, Last(f))
        Dim right As Single = first.Max(Function(p) p.X)
        ' A click just right of the square lays a second square on its right edge, sharing two
        ' point indices and lying wholly to the right.
        Click(right + 10, 300)
        Assert.Equal(2, f.PolygonList.Count)
        Dim common As Integer = Last(f).POINTS.Count(Function(e) CType(f.PolygonList(0), Polygon).POINTS.Any(Function(o) o.Point = e.Point))
        Assert.Equal(2, common)
        Assert.All(Points(f, Last(f)), Sub(p) Assert.True(p.X > right - 0.01))
        ' Clicking the same spot again adds no tile and no point, which leaves two squares on six
        ' points.
        Click(right + 10, 300)
        Assert.Equal(2, f.PolygonList.Count)
        Assert.Equal(6, f.ListOfPoints.maxpoint)
        ' a tile on only three of a square's points is not the square
        Dim square As Polygon = f.PolygonList(0)
        ' A polygon made from the square's first three corners must not count as equal to the
        ' square, whichever side equalls is called on.
        Dim three As New Polygon With {.NPOINTS = 3, .POINTS = square.POINTS.Take(3).ToArray()}
        Assert.False(three.equalls(square))
        Assert.False(square.equalls(three))
    End Sub

    <Fact>
    Public Sub ARingOfTrianglesClosesOnSharedPoints()
        Dim f As Form1 = Fresh(1)
        Click(400, 300)
        ' Corner 0 of the first triangle serves as the centre of the ring.
        Dim centre As PointF = Points(f, Last(f))(0)
        For k = 1 To 5
            ' just past the last tile's edge that runs from the centre, turning round it
            Dim a As Double = (k * 60 + 10) * Math.PI / 180
            ' The clicks at 70°, 130°, up to 310° lay five more triangles. Seven points means the
            ' sixth triangle reuses the first triangle's corners.
            Click(CSng(centre.X + 50 * Math.Cos(a)), CSng(centre.Y + 50 * Math.Sin(a)))
        Next
        Assert.Equal(6, f.PolygonList.Count)
        Assert.Equal(7, f.ListOfPoints.maxpoint)
    End Sub

    <Fact>
    Public Sub RotateLaysTheNextEdgeOnTheSameEdge()
        Dim f As Form1 = Fresh(2)
        Click(300, 300)
        f.RadioButton11.Checked = True
        ' The square's right edge runs from (350, 250) to (350, 350). Each Rotate keeps both ends
        ' of that edge in the new tile, and four presses bring back the first placement.
        Click(360, 300)
        Dim before() As PointF = Points(f, Last(f))
        f.Rotate.PerformClick()
        Dim after() As PointF = Points(f, Last(f))
        Assert.Equal(2, f.PolygonList.Count)
        Assert.Contains(New PointF(350, 250), after)
        Assert.Contains(New PointF(350, 350), after)
        Assert.NotEqual(before.Max(Function(p) p.X), after.Max(Function(p) p.X))
        For i = 1 To 3
            f.Rotate.PerformClick()
        Next
        Assert.Equal(before, Points(f, Last(f)))
    End Sub

    <Fact>
    Public Sub PenroseTilesJoinOnlyByAFittingEdge()
        Dim f As Form1 = Fresh(13)
        Click(300, 300)
        Dim kite As Polygon = Last(f)
        Dim apex As PointF = f.ListOfPoints.GetPoint(kite.POINTS(kite.APEX).Point)
        ' above the long edge that runs from the apex along x: only the kite with the same apex fits
        Click(apex.X + 50, apex.Y - 10)
        Assert.Equal(2, f.PolygonList.Count)
        ' The new kite's apex is the same point index as the first kite's.
        Assert.Equal(kite.POINTS(kite.APEX).Point, Last(f).POINTS(Last(f).APEX).Point)
        ' no edge of a Penrose tile fits a square's
        f = Fresh(2)
        Click(300, 300)
        f.RadioButton13.Checked = True
        ' A kite clicked beside a square is refused, which leaves one tile.
        Click(360, 300)
        Assert.Equal(1, f.PolygonList.Count)
    End Sub

    <Fact>
    Public Sub RightClickRecoloursAndRightDoubleClickDeletes()
        Dim f As Form1 = Fresh(2)
        Click(300, 300)
        Click(360, 300)
        f.RadioButton3.Checked = True
        ' A right click recolours only the tile under the pointer with slot 3's colour; the other
        ' tile keeps slot 2's colour.
        Click(300, 300, MouseButtons.Right)
        Assert.Equal(Colours(3), CType(f.PolygonList(0), Polygon).FILLCOLOUR)
        Assert.Equal(Colours(2), Last(f).FILLCOLOUR)
        ' A right double click deletes the first square. A later right click on empty space
        ' changes nothing.
        Mouse("MouseDoubleClick", 300, 300, MouseButtons.Right, 2)
        Assert.Equal(1, f.PolygonList.Count)
        Assert.Equal(Colours(2), Last(f).FILLCOLOUR)
        Click(100, 500, MouseButtons.Right)
        Assert.Equal(Colours(2), Last(f).FILLCOLOUR)
    End Sub

    <Fact>
    Public Sub TheSelectionBrushSelectsPansAndMovesPoints()
        Dim f As Form1 = Fresh(2)
        Click(300, 300)
        f.RadioButton0.Checked = True
        ' a SHIFT-drag round the square's right-hand side
        Mouse("MouseDown", 340, 240)
        ' Setting DragRectangle between down and up has the same effect as a Shift-drag. The
        ' rectangle from (340, 240) to (360, 360) takes points 1 and 2, which form the square's
        ' right side.
        Field("DragRectangle").SetValue(f, True)
        Mouse("MouseUp", 360, 360)
        Assert.Equal({False, True, True, False}, Enumerable.Range(0, 4).Select(Function(i) f.ListOfPoints.pointsselectedflag(i)))
        ' A right drag of (20, 10) moves only the selected points: point 1 goes from (350, 250) to
        ' (370, 260), while point 0 stays at (250, 250).
        Mouse("MouseDown", 0, 0, MouseButtons.Right)
        Mouse("MouseMove", 20, 10, MouseButtons.Right)
        Mouse("MouseUp", 20, 10, MouseButtons.Right)
        Assert.Equal(New PointF(250, 250), f.ListOfPoints.GetPoint(0))
        Assert.Equal(New PointF(370, 260), f.ListOfPoints.GetPoint(1))
        ' A left drag with the brush pans the view instead: Origin becomes (5, 7), and the stored
        ' point coordinates do not change.
        Mouse("MouseDown", 0, 0)
        Mouse("MouseMove", 5, 7)
        Mouse("MouseUp", 5, 7)
        Assert.Equal(New Point(5, 7), Field("Origin").GetValue(f))
        Assert.Equal(New PointF(250, 250), f.ListOfPoints.GetPoint(0))
    End Sub
End Class
