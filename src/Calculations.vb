Public Class PointsList
    ' just an array of points in a plane
    Public pointslist(0 To 100) As PointF
    Public pointslistflag(0 To 100) As Boolean
    Public pointsselectedflag(0 To 100) As Boolean
    Public maxpoint As Integer = 0
    Sub ResetPointslistflags()
        Dim i As Integer
        For i = 0 To pointslistflag.Length - 1
            pointslistflag(i) = False
            pointsselectedflag(i) = False
        Next
    End Sub
    Sub SetPointslistflags(ByVal p As Polygon)
        Dim i As Integer
        For i = 0 To p.NPOINTS - 1
            pointslistflag(p.POINTS(i).Point) = True
        Next
    End Sub
    Sub ResetMaxpoint()
        maxpoint = 0
        Dim i As Integer
        For i = 0 To pointslistflag.Length - 1
            ' maxpoint ends one past the highest flagged index, or 0 if none are flagged.
            If pointslistflag(i) Then maxpoint = i + 1
        Next
    End Sub
    Sub flip()
        Dim i As Integer
        For i = 0 To pointslistflag.Length - 1
            pointslist(i).Y = -pointslist(i).Y
        Next
    End Sub
    Sub Scale(ByVal a As Double)
        Dim i As Integer
        For i = 0 To pointslistflag.Length - 1
            pointslist(i).X *= a
            pointslist(i).Y *= a
        Next
    End Sub
    Sub rotate(ByVal a) ' a is angle to rotate by, in degrees
        Dim sin, cos As Double
        Dim tempcoord As PointF
        Dim selected As Boolean = False
        sin = Math.Sin(Math.PI * a / 180)
        cos = Math.Cos(Math.PI * a / 180)
        Dim i As Integer
        For i = 0 To pointslistflag.Length - 1
            If pointsselectedflag(i) Then selected = True
        Next
        For i = 0 To pointslistflag.Length - 1
            ' If any point is selected, only selected points turn; otherwise every slot turns. The
            ' rotation is about the origin.
            If pointsselectedflag(i) Or Not selected Then
                ' The old coordinates are copied first because the new Y still needs the old X.
                tempcoord = pointslist(i)
                pointslist(i).X = cos * tempcoord.X - sin * tempcoord.Y
                pointslist(i).Y = sin * tempcoord.X + cos * tempcoord.Y
            End If
        Next
    End Sub
    Public Function add(ByVal p As PointF, ByVal opt As String) As Integer
        'If opt="search" then it checks if this point is alreadt defined and returns its location
        ' If opt="" then it just adds the point

        Dim r As Integer = -1
        ' The match is case-sensitive; any other opt, including "", always adds.
        If opt = "Search" Then r = Search(p)
        If r = -1 Then
            ' Growth happens once maxpoint reaches the array length. All three arrays must grow
            ' together because the loops run to pointslistflag.Length and index the others.
            If (maxpoint > pointslist.Length - 1) Then
                ReDim Preserve pointslist(0 To maxpoint + 100)
                ReDim Preserve pointslistflag(0 To maxpoint + 100)
                ReDim Preserve pointsselectedflag(0 To maxpoint + 100)
            End If
            pointslist(maxpoint) = p
            pointslistflag(maxpoint) = True
            maxpoint += 1
            Return maxpoint - 1
        Else
            Return r
        End If
    End Function
    Public Function GetPoint(ByVal index As Integer) As PointF
        Return pointslist(index)
    End Function
    Public Function GetTopLeft() As PointF
        ' With no flagged point this returns (10000,10000), and neither coordinate is ever above
        ' 10000.
        Dim r As New PointF(10000, 10000)

        Dim i As Integer
        For i = 0 To pointslist.Length - 1
            If pointslistflag(i) Then
                If pointslist(i).X < r.X Then r.X = pointslist(i).X
                If pointslist(i).Y < r.Y Then r.Y = pointslist(i).Y
            End If
        Next
        Return r
    End Function
    Public Function GetBotRight() As PointF
        Dim r As New PointF(-10000, -100000)

        Dim i As Integer
        For i = 0 To pointslist.Length - 1
            If pointslistflag(i) Then
                If pointslist(i).X > r.X Then r.X = pointslist(i).X
                If pointslist(i).Y > r.Y Then r.Y = pointslist(i).Y
            End If
        Next
        Return r
    End Function
    Function Search(ByVal p As PointF) As Integer
        Dim i As Integer
        For i = 0 To maxpoint - 1
            If pointslistflag(i) Then
                ' The squared comparison avoids a square root. The first flagged point within 10
                ' units wins, not the nearest one.
                If (pointslist(i).X - p.X) ^ 2 + (pointslist(i).Y - p.Y) ^ 2 < 10 ^ 2 Then
                    Return i
                End If
            End If
        Next
        Return -1
    End Function
    Function GetMaxPoint() As Integer
        Return maxpoint
    End Function
    Public Sub nearest(ByVal p0 As PointF, ByRef p1 As Integer, ByRef p2 As Integer, ByRef dist As Double, ByRef angle As Double)
        ' Basicly it finds the closets edge to p0 and stores it to (p1,p2) and also returns 
        ' the distance of p0 from the edge and also the angle. It always puts in (p1,p2) 
        ' the edges in counterclockwise mode so if you go from p1 to p2 then the shape 
        'will be on your right.
        Dim ok, p3 As Integer
        Dim currentdist As Double
        Dim mindist, maxdist, middledist As Double
        mindist = 1000000
        middledist = mindist
        maxdist = mindist
        ' Find closest point (ok) and the two points P1,P2 between which
        'the minimum distance occures
        For ok = 0 To maxpoint - 1
            If pointslistflag(ok) Then
                currentdist = distance(p0, pointslist(ok))
                ' This keeps the three smallest distances in order, so a closer point pushes the
                ' earlier ones down one place.
                If currentdist < mindist Then
                    p3 = p2 : p2 = p1 : p1 = ok
                    maxdist = middledist : middledist = mindist
                    mindist = currentdist
                ElseIf currentdist < middledist Then
                    p3 = p2 : p2 = ok
                    maxdist = middledist
                    middledist = currentdist
                ElseIf currentdist < maxdist Then
                    p3 = ok
                    maxdist = currentdist
                End If
            End If
        Next ok
        ' After this swap the cross product of (p2 - p1) and (p0 - p1) is never negative. With no
        ' flagged point, p1 and p2 keep whatever the caller passed in.
        If threepointalgorithm(pointslist(p1), pointslist(p2), p0) = "Clockwise" Then swap(p1, p2)
        ' dist is the length from p1 to p2, not the distance of p0 from that edge.
        dist = distance(pointslist(p1), pointslist(p2))
        angle = arctan(pointslist(p1), pointslist(p2))
        p0 = pointslist(p1)
    End Sub
    Private Function distance2line(ByVal p0, ByVal p1, ByVal p2)
        ' HEAVY OPTIMISED
        Dim a, b, c, t As Double
        a = ((p1.X - p2.X) ^ 2 + (p1.Y - p2.Y) ^ 2)
        b = ((p0.X - p1.X) ^ 2 + (p0.Y - p1.Y) ^ 2)
        c = ((p0.X - p2.X) ^ 2 + (p0.Y - p2.Y) ^ 2)
        t = a + b - c
        If t < 0 Then Return 1000000
        If t > 2 * a Then Return 1000000
        ' This returns the squared distance from p0 to the line through p1 and p2 (a is the
        ' squared length p1 to p2, b is p0 to p1, c is p0 to p2); a zero-length edge divides by
        ' zero.
        Return (2 * (a * b + a * c + b * c) - (a * a + b * b + c * c)) / (4 * a)
    End Function
    Shared Function distance(ByVal p1, ByVal p2) As Double
        Return Math.Sqrt((p1.X - p2.X) ^ 2 + (p1.Y - p2.Y) ^ 2)
    End Function
    Shared Function arctan(ByVal p1, ByVal p2) As Double
        Dim r As Double
        ' Mirroring p2 across the vertical through p1 keeps the x difference non-negative, so
        ' Atan's (-pi/2, pi/2) range is enough. For p1=(0,0) and p2=(-1,1), the mirrored point
        ' gives pi/4 and the result is 3pi/4.
        Dim mirrored As Boolean = p2.X < p1.X
        If mirrored Then
            p2.X = 2 * p1.X - p2.X
        End If
        r = Math.Atan((p2.Y - p1.Y) / (p2.X - p1.X))
        If mirrored Then r = Math.PI - r
        Restore(r)
        Return r
    End Function
    Shared Sub Restore(ByRef angle As Double)
        ' To restore angles to the interval [-pI,pI];
        '!! Do it once!! (Math.abs(angle)<=3*pI ? )   
        ' This corrects by one turn only, so an input beyond 3pi stays out of range.
        If angle > Math.PI Then angle = angle - 2 * Math.PI
        If angle < -Math.PI Then angle = angle + 2 * Math.PI
    End Sub
    Function threepointalgorithm(ByVal p1 As PointF, ByVal p2 As PointF, ByVal p3 As PointF) As String
        Dim x21, y21, x31, y31, k As Double
        x21 = p2.X - p1.X
        y21 = p2.Y - p1.Y
        x31 = p3.X - p1.X
        y31 = p3.Y - p1.Y
        ' This is the sign of the 2D cross product. For p1=(0,0), p2=(1,0), p3=(0,1), k=1 gives
        ' "Anticlockwise".
        k = x21 * y31 - y21 * x31
        If k < 0 Then Return "Clockwise"
        If k > 0 Then Return "Anticlockwise"
        Return "straight"
    End Function
    Private Sub swap(ByRef p1, ByRef p2)
        Dim temp As Integer
        temp = p2
        p2 = p1
        p1 = temp
    End Sub
End Class

Public Structure Polyshape
    Public NumberOfNodes As Integer ' Thi is the number of vertices (Or the number of vectors)
    ' Now if this is a list of points then the array listofvectors stores the vector (from the central point to that vertice) in polar coordinates
    ' Alternatively, each entry of the array stores a line joining a point with a node
    Public ListOfVectors() As vector
    Public Paritymode As Integer
    Public Type As String 'Defined Parametrically(varying density) or Analytically, is it a list of vectors or list of points

End Structure
Public Structure vector
    Public Magnitude As Double
    Public Direction As Double
    Public ID As Element
End Structure
Public Class Polygon
    ' This is the actual shape - although it just stores the location
    ' in pixel form - IT IS NOT A PIECE OF THE TILLING - just a collection of points in a plane - of course
    ' if different poits have the same co-ordinates then they are overlapped
    Public FILLCOLOUR As Color
    Public NPOINTS As Integer
    Public PARITYMODE As Integer
    Public POINTS() As Element ' Stores the location of each node in memory and also the radius
    Public TYPE As String ' ="Analytical" Or "Vector"

    Public APEX As Integer
    Public Sub DRAW(ByVal g As Graphics, ByVal listofpoints As PointsList)
        Dim pen As New Pen(Color.Black)
        Dim brush As New SolidBrush(LineColours(0))
        Dim n1, n2 As Integer
        Dim Angle1, Angle2 As Single
        Dim i As Integer
        Dim p(0 To NPOINTS - 1) As PointF
        For i = 0 To NPOINTS - 1
            p(i) = listofpoints.GetPoint(POINTS(i).Point)
        Next
        ' The fill is drawn first so the arcs and outline stay on top.
        Dim fill As New SolidBrush(Me.FILLCOLOUR)
        g.FillPolygon(fill, p)
        For i = 0 To NPOINTS - 1
            ' Adding NPOINTS before Mod keeps the previous index non-negative at i=0.
            n1 = (i + NPOINTS - 1) Mod NPOINTS : n2 = (i + 1) Mod NPOINTS
            Angle1 = 180 * PointsList.arctan(p(i), p(n1)) / Math.PI
            Angle2 = 180 * PointsList.arctan(p(i), p(n2)) / Math.PI
            Dim r As Integer = POINTS(i).Radius
            If Form1.CheckBox50.Checked And r > 99 Then
                ' A radius of 100 or more also draws the pie marker; r Mod 100 is then the arc
                ' radius, so 112 gives a pie and an arc of radius 12.
                g.FillPie(brush, p(i).X - 10, p(i).Y - 10, 20, 20, Angle2, (Angle1 - Angle2 + 360) Mod 360)
            End If
            r = r Mod 100
            pen.Color = LineColours(POINTS(i).Colour)
            ' Draw arcs
            If POINTS(i).Colour = 1 And Form1.CheckBox51.Checked And r > 0 Then
                pen.Width = 2

                ' The sweep is taken in [0,360). With Angle2=-90 and Angle1=180, it is
                ' (180+90+360) Mod 360 = 270.
                g.DrawArc(pen, p(i).X - r, p(i).Y - r, 2 * r, 2 * r, Angle2, (Angle1 - Angle2 + 360) Mod 360)

            End If
            If POINTS(i).Colour = 2 And Form1.CheckBox52.Checked And r > 0 Then
                pen.Width = 10

                g.DrawArc(pen, p(i).X - r, p(i).Y - r, 2 * r, 2 * r, Angle2, (Angle1 - Angle2 + 360) Mod 360)

            End If
            ' End Draw Arcs
        Next
        g.DrawPolygon(Pens.Black, p)
        pen.Dispose() : brush.Dispose() : fill.Dispose()
    End Sub
    Public Function equalls(ByVal q As Polygon) As Boolean
        Dim i As Integer
        If Me.NPOINTS <> q.NPOINTS Then Return False
        For i = 0 To NPOINTS - 1
            ' The match is index by index from the same start, so a rotated order counts as
            ' different.
            If Me.POINTS(i).Point <> q.POINTS(i).Point Then Return False
        Next
        Return True
    End Function
End Class
'point (natural) which defines a location on a polygon
Public Structure Element
    Public Point As Integer
    Public Parity As Integer
    ''' <summary>
    ''' Values of 100 and above also mark a corner pie in DRAW.
    ''' </summary>
    Public Radius As Single
    Public Colour As Integer
End Structure
