Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub RedrawBitmap()
        'Redraws the project onto myBitmapGraphics
        Dim epoly As Polygon
        ' myBitmapGraphics is declared As Object, so these calls are bound at run time.
        myBitmapGraphics.resettransform()
        ' The transform is reset first so the white background covers the fixed 800 by 600 area
        ' whatever the scale or origin.
        myBitmapGraphics.fillrectangle(Brushes.White, 0, 0, 800, 600)
        ' Translate is applied after scale, so a stored point p lands at Origin + ScaleFactor * p.
        ' For example, Origin (100,50), scale 2 and point (10,10) give (120,70).
        myBitmapGraphics.TranslateTransform(Origin.X, Origin.Y)
        myBitmapGraphics.ScaleTransform(ScaleFactor, ScaleFactor)

        For Each epoly In PolygonList
            epoly.draw(myBitmapGraphics, ListOfPoints)
        Next

        'Show which polygon vertices are selected
        Dim ppt As Drawing.PointF
        For i = 0 To ListOfPoints.maxpoint - 1

            If ListOfPoints.pointsselectedflag(i) = True Then
                ppt = ListOfPoints.GetPoint(i)
                ' The markers are drawn under the transform, so their 12-unit size scales with
                ' ScaleFactor.
                myBitmapGraphics.fillellipse(Brushes.Yellow, ppt.X - 6, ppt.Y - 6, 12, 12)
                myBitmapGraphics.drawellipse(Pens.Black, ppt.X - 6, ppt.Y - 6, 12, 12)
            End If

        Next
        PictureBox1.Invalidate()
    End Sub

    Public Sub NormaliseList(ByRef p As Polygon)
        'This sub exists to remove arbitrary starting points to polygons
        Dim ip As Integer
        Dim iplowest As Integer = 100000
        Dim hold(p.NPOINTS) As Element
        For i = 0 To p.NPOINTS - 1
            ' Only indices below 100000 can be picked. The strict < keeps the first of equal
            ' indices.
            If p.POINTS(i).Point < iplowest Then iplowest = p.POINTS(i).Point : ip = i
            hold(i) = p.POINTS(i)
        Next

        ' Nothing needs rotating, and this also covers a polygon with no points.
        If ip = 0 Then Exit Sub

        For i = 0 To p.NPOINTS - 1
            ' Rotate so the lowest point index comes first, keeping the cyclic order. For example,
            ' indices 7,3,9 become 3,9,7.
            p.POINTS(i) = hold((ip + i) Mod p.NPOINTS)
        Next

        ' APEX must keep naming the same vertex after the rotation, so it moves back by ip. For
        ' example, with 5 points, ip = 2 and APEX = 3, APEX becomes (3 + 5 - 2) Mod 5 = 1, and new
        ' index 1 holds old index 3.
        p.APEX = (p.APEX + p.NPOINTS - ip) Mod p.NPOINTS
    End Sub

    Public Function identify(ByRef q As Polygon) As Boolean
        'Identifies polygon q with a polygon in the PolygonList, if it exists
        'If it does exist, the polygon q is overwritten with the polygon in the list that it equals 
        'Function returns TRUE, otherwise FALSE

        Dim p As Polygon
        For Each p In PolygonList
            If p.equalls(q) Then
                ' q now refers to the entry taken from the list, not the polygon that was passed
                ' in.
                q = p
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub resetflags()
        'Sets the pointselected flags according to the polygons in the list
        ListOfPoints.ResetPointslistflags()
        Dim p As Polygon
        For Each p In PolygonList
            ListOfPoints.SetPointslistflags(p)
        Next
        ' This runs only after every polygon has set its flags.
        ListOfPoints.ResetMaxpoint()
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        'Event handler
        'Changes the scale factor of the main picture box and redraws it accordingly
        ScaleFactor = TrackBar1.Value / 20
        Label1.Text = "Scale factor =" & Str(100 * ScaleFactor) & "%"
        RedrawBitmap()
    End Sub

    Private Function findPolygon(ByVal pt As Drawing.PointF, ByRef p As Polygon)
        'Finds the polygon that contains the point pt
        'Returns True and sets p if one exists. Otherwise returns False
        For Each p In PolygonList
            ' With overlapping polygons, the first one in PolygonList order wins. p is only
            ' meaningful when True is returned.
            If Inside(pt, p) Then Return True
        Next
        Return False
    End Function

    Private Function FindEdge(ByVal p1, ByVal p2) As Integer
        'This function exists to remove infinite loops caused by
        'cancelled polygons during polygon-closure. It is based on the fact that
        'if an edge is shared by two polygons, if they have the same colour,
        'the edge parity will be consistent. Hence, it searches
        'for the edge (p1,p2) in the list polygons "list_of_polygons". It then picks up
        'the parity of this edge. If the edge is not found, the function returns 99.
        Dim lastpoint As Integer
        For Each p As Polygon In PolygonList
            For i As Integer = 0 To p.NPOINTS - 1
                ' Previous point, wrapping so i = 0 pairs with the last point.
                lastpoint = (i + p.NPOINTS - 1) Mod p.NPOINTS
                ' This matches the edge running from p2 to p1 in the polygon's point order, and
                ' returns the parity stored on p1's element.
                If p.POINTS(i).Point = p1 And p.POINTS(lastpoint).Point = p2 Then
                    Return p.POINTS(i).Parity
                End If
            Next
        Next
        ' 99 is the not-found value, so stored parities must never be 99.
        Return 99
    End Function

    Private Function Inside(ByVal pt As Drawing.PointF, ByVal p As Polygon)
        'Determines whether point pt is inside polygon p
        Dim next_pt As Integer
        Dim A As Drawing.PointF
        Dim B As Drawing.PointF
        For i = 0 To p.NPOINTS - 1
            next_pt = (i + 1) Mod p.NPOINTS
            A = ListOfPoints.GetPoint(p.POINTS(i).Point)
            B = ListOfPoints.GetPoint(p.POINTS(next_pt).Point)

            ' A point counts as inside only if it is anticlockwise of every edge. A point on an
            ' edge, or inside a polygon wound the other way, gives False. The test holds only for
            ' convex polygons.
            If ListOfPoints.threepointalgorithm(pt, A, B) <> "Anticlockwise" Then Return False
        Next
        Return True
    End Function

    Private Sub AddNewPolygon(ByVal pt As Drawing.PointF)
        'Adds a tile of shape "Shape" in colour "Colour". With no tile yet, or with CTRL held, the
        'tile is laid round pt at its own size. Otherwise edge oldM of the shape, or the next one
        'that fits, is laid from p1 to p2 on the edge nearest pt and scaled to its length, so the
        'tile lies on pt's side. Each call moves oldM on, so calling again turns the tile.
        Dim S As Polyshape = Polyshap(Shape)
        Dim n As Integer = S.NumberOfNodes
        Dim p1, p2, m, k, j, neighbour As Integer
        Dim dist, angle As Double
        Dim scale As Double = 1
        Dim v(n - 1) As Drawing.PointF
        Dim offset As Drawing.PointF = pt
        Dim free As Boolean = PolygonList.Count = 0 OrElse Control.ModifierKeys = Keys.Control
        If Not free Then
            ListOfPoints.nearest(pt, p1, p2, dist, angle)
            neighbour = FindEdge(p1, p2)
        End If
        ' Each edge is tried once, so a tile that fits nowhere is not added
        For k = 0 To n - 1
            m = (oldM + k) Mod n
            If free Or S.Paritymode = 0 Or neighbour = 99 Then Exit For
            If neighbour + S.ListOfVectors((m + 1) Mod n).ID.Parity = 0 Then Exit For
        Next
        If k = n Then Exit Sub
        oldM = m + 1
        If Not free Then
            scale = dist / S.ListOfVectors(m).Magnitude
            offset = ListOfPoints.GetPoint(p1)
        End If
        ' Lay the edges from vertex m, turned so that edge m runs along angle
        angle -= S.ListOfVectors(m).Direction
        For k = m To m + n - 2
            j = k Mod n
            v((j + 1) Mod n).X = v(j).X + scale * S.ListOfVectors(j).Magnitude * Math.Cos(S.ListOfVectors(j).Direction + angle)
            v((j + 1) Mod n).Y = v(j).Y + scale * S.ListOfVectors(j).Magnitude * Math.Sin(S.ListOfVectors(j).Direction + angle)
            ' A free tile is centred on pt
            If free Then offset -= New Drawing.SizeF(v((j + 1) Mod n).X / n, v((j + 1) Mod n).Y / n)
        Next
        Dim Poly As New Polygon
        Poly.TYPE = S.Type : Poly.PARITYMODE = S.Paritymode : Poly.NPOINTS = n : Poly.APEX = 0
        Poly.FILLCOLOUR = Colour
        ReDim Poly.POINTS(n - 1)
        For k = 0 To n - 1
            Poly.POINTS(k) = S.ListOfVectors(k).ID
            Poly.POINTS(k).Point = ListOfPoints.add(v(k) + New Drawing.SizeF(offset), "Search")
        Next
        NormaliseList(Poly)
        If identify(Poly) Then Exit Sub
        PolygonList.Add(Poly)
        resetflags()
        modify(True)
        RedrawBitmap()
    End Sub

    Private Function ModelPoint(ByVal pos As Point) As Drawing.PointF
        'The inverse of RedrawBitmap's transform: the model point under the mouse
        Return New Drawing.PointF((pos.X - Origin.X) / ScaleFactor, (pos.Y - Origin.Y) / ScaleFactor)
    End Function

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        'Enters a tile (LEFT) or recolours one (RIGHT); with the selection brush, starts a drag
        Dim p As Polygon = Nothing
        Drag1 = e.Location
        If Shape = 0 Then
            DragRectangle = (Control.ModifierKeys And Keys.Shift) = Keys.Shift
        ElseIf e.Button = MouseButtons.Left Then
            MousePos = ModelPoint(e.Location)
            oldM = 0
            AddNewPolygon(MousePos)
        ElseIf e.Button = MouseButtons.Right AndAlso findPolygon(ModelPoint(e.Location), p) Then
            p.FILLCOLOUR = Colour
            modify(True)
            RedrawBitmap()
        End If
    End Sub

    Private Sub PictureBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDoubleClick
        'RIGHT-double-click deletes the tile
        Dim p As Polygon = Nothing
        If Shape > 0 AndAlso e.Button = MouseButtons.Right AndAlso findPolygon(ModelPoint(e.Location), p) Then
            PolygonList.Remove(p)
            resetflags()
            modify(True)
            RedrawBitmap()
        End If
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        'With the selection brush: SHIFT-drag draws the selection rectangle, LEFT-drag moves the
        'drawing and RIGHT-drag moves the selected points
        If Shape <> 0 Or e.Button = MouseButtons.None Then Exit Sub
        Drag2 = e.Location
        If DragRectangle Then
            RedrawBitmap()
            myBitmapGraphics.ResetTransform()
            myBitmapGraphics.DrawRectangle(Pens.Black, Math.Min(Drag1.X, Drag2.X), Math.Min(Drag1.Y, Drag2.Y), Math.Abs(Drag2.X - Drag1.X), Math.Abs(Drag2.Y - Drag1.Y))
            Exit Sub
        ElseIf e.Button = MouseButtons.Left Then
            Origin.Offset(Drag2.X - Drag1.X, Drag2.Y - Drag1.Y)
        ElseIf e.Button = MouseButtons.Right And PointsSelected Then
            For i = 0 To ListOfPoints.maxpoint - 1
                If ListOfPoints.pointsselectedflag(i) Then
                    ListOfPoints.pointslist(i).X += (Drag2.X - Drag1.X) / ScaleFactor
                    ListOfPoints.pointslist(i).Y += (Drag2.Y - Drag1.Y) / ScaleFactor
                End If
            Next
            modify(True)
        End If
        Drag1 = Drag2
        RedrawBitmap()
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        'Ends a SHIFT-drag by selecting the points inside the rectangle
        If Not DragRectangle Then Exit Sub
        DragRectangle = False
        Dim c1 As Drawing.PointF = ModelPoint(Drag1)
        Dim c2 As Drawing.PointF = ModelPoint(e.Location)
        Dim r As Drawing.RectangleF = Drawing.RectangleF.FromLTRB(Math.Min(c1.X, c2.X), Math.Min(c1.Y, c2.Y), Math.Max(c1.X, c2.X), Math.Max(c1.Y, c2.Y))
        PointsSelected = False
        For i = 0 To ListOfPoints.maxpoint - 1
            ListOfPoints.pointsselectedflag(i) = ListOfPoints.pointslistflag(i) And r.Contains(ListOfPoints.GetPoint(i))
            If ListOfPoints.pointsselectedflag(i) Then PointsSelected = True
        Next
        RedrawBitmap()
    End Sub

    Private Sub Arrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Arrow52.Click, Arrow51.Click, Arrow50.Click, Arrow9.Click, Arrow7.Click, Arrow8.Click, Arrow3.Click, Arrow4.Click, Arrow5.Click, Arrow6.Click, Arrow17.Click, Arrow18.Click, Arrow16.Click, Arrow15.Click, Arrow14.Click, Arrow13.Click, Arrow11.Click, Arrow12.Click, Arrow10.Click, Arrow2.Click, Arrow1.Click
        'Changes the fill-colour or line-colour of shape "Shape" and updates the colour boxes 
        Dim tagNumber As String
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The first tag character is dropped. Numbers below 50 are fill-colour slots, and 50
            ' and above are line colours offset by 50, so tag 51 sets LineColours(1).
            tagNumber = Mid(sender.tag, 2)
            If Val(tagNumber) < 50 Then
                Colours(Val(tagNumber)) = ColorDialog1.Color
                Colour = ColorDialog1.Color
                ColourSquare.BackColor = Colour
                For Each r As Control In Panel2.Controls
                    If r.Tag = "B" & tagNumber Then r.BackColor = Colours(Val(tagNumber))
                Next
            Else

                LineColours(Val(tagNumber) - 50) = ColorDialog1.Color

                For Each r As Control In Panel2.Controls
                    If r.Tag = "B" & tagNumber Then r.BackColor = LineColours(Val(tagNumber) - 50)
                Next
                ' Only a line-colour change redraws here. A fill change only sets the current
                ' colour.
                RedrawBitmap()

            End If
        End If
    End Sub


    Private Sub ColourArrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColourArrow.Click

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Colour = ColorDialog1.Color
            ColourSquare.BackColor = Colour
        End If

    End Sub

    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton18.CheckedChanged, RadioButton17.CheckedChanged, RadioButton16.CheckedChanged, RadioButton15.CheckedChanged, RadioButton14.CheckedChanged, RadioButton13.CheckedChanged, RadioButton12.CheckedChanged, RadioButton11.CheckedChanged, RadioButton10.CheckedChanged, RadioButton9.CheckedChanged, RadioButton0.CheckedChanged, RadioButton1.CheckedChanged, RadioButton8.CheckedChanged, RadioButton7.CheckedChanged, RadioButton6.CheckedChanged, RadioButton5.CheckedChanged, RadioButton4.CheckedChanged, RadioButton3.CheckedChanged, RadioButton2.CheckedChanged

        Shape = Val(Mid(sender.tag, 2))
        Colour = Colours(Shape)

        If Shape = 0 Then 'Shape 0 is the selection brush
            ColourSquare.BackColor = Color.White
            PictureBox1.Cursor = Cursors.Hand
            Label2.Text = "SHIFT-drag to select points. LEFT-drag to move all points. RIGHT-drag to move selected points."
        Else
            ColourSquare.BackColor = Colour
            PictureBox1.Cursor = Cursors.Default
            Label2.Text = "Cick (or CTRL-click) to enter tile. RIGHT-click inside tile to change colour. RIGHT-double-click tile to delete."
            ' Choosing a drawing shape clears every point selection.
            For i = 0 To Me.ListOfPoints.maxpoint - 1
                Me.ListOfPoints.pointsselectedflag(i) = False
            Next
            RedrawBitmap()
        End If

    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click, Button51.Click, Button50.Click, Button18.Click, Button17.Click, Button16.Click, Button15.Click, Button14.Click, Button13.Click, Button12.Click, Button11.Click, Button10.Click, Button9.Click, Button8.Click, Button6.Click, Button5.Click, Button4.Click, Button3.Click, Button2.Click, Button1.Click, Button0.Click
        'Sets shape radio button, or toggles the check box, according to which button is clicked
        Dim s As String
        s = Mid(sender.tag, 2)
        ' Tag numbers below 50 select a shape. Numbers 50 and above toggle a check box, whose
        ' CheckedChanged handler then redraws.
        If Val(s) < 50 Then
            ' Panel1 must contain only RadioButtons and Panel3 only CheckBoxes, or these casts
            ' throw.
            For Each r As RadioButton In Me.Panel1.Controls
                If r.Tag = "A" & s Then r.PerformClick()
            Next
        Else
            For Each c As CheckBox In Me.Panel3.Controls
                If c.Tag = "A" & s Then c.Checked = Not c.Checked
            Next
        End If
    End Sub

    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox52.CheckedChanged, CheckBox51.CheckedChanged, CheckBox50.CheckedChanged
        'Redraws the project when a box is ticked or unticked
        RedrawBitmap()
    End Sub

    Private Sub Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem1.Click
        'Event handler for Load menu item.
        'Load a text file containing definitions for the tile

        If modified Then
            If MsgBox("This tesselation has been modified. Do you want to overwrite it?", MsgBoxStyle.OkCancel, "Warning") = MsgBoxResult.Cancel Then Exit Sub
        End If
        OpenFileDialog1.FileName = filename
        OpenFileDialog1.Filter = "Text files (*.txt)|*.txt"
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            filename = OpenFileDialog1.FileName
            Load_File()
        Else
            Exit Sub
        End If

    End Sub

    Private Sub Load_File()
        'PROCEDURE:
        '1. Read textfile.
        'Title
        '2. Set scale factor, X-origin and Y-origin
        'Number of lines of text
        '3. Enter text into rich text box


        Dim point As Drawing.PointF
        Dim FileStream As New System.IO.FileStream(filename, IO.FileMode.Open, IO.FileAccess.Read)
        Dim reader As New System.IO.StreamReader(FileStream)
        Dim record As String
        Dim fieldName As String
        Dim numberoflines, numberofpoints, numberofpolygons As Integer
        Dim p As Polygon

        Try

            record = reader.ReadLine()

            ' The header is matched on its first 20 characters. The version number is read from
            ' character 29 onward.
            If Strings.Left(record, 20) <> "Easy Tiler data file" Then
                MsgBox("This is not an Easy Tiler file.")
                Exit Sub
            Else
                VersionNumber = Val(Mid(record, 29))
            End If

            While Not reader.EndOfStream
                record = reader.ReadLine()
                fieldName = GetField(record)

                Select Case fieldName

                    Case "Scale Factor:"
                        ' Val returns 0 for non-numeric text instead of raising an error, so
                        ' malformed numbers load as zero.
                        ScaleFactor = Val(StripField(record))
                    Case "X Origin:"
                        Origin.X = Val(StripField(record))
                    Case "Y Origin:"
                        Origin.Y = Val(StripField(record))
                    Case "Number of lines of text:"
                        RichTextBox1.Text = ""
                        numberoflines = Val(StripField(record))
                        For j = 1 To numberoflines
                            RichTextBox1.Text = RichTextBox1.Text & reader.ReadLine()
                            ' Lines are joined with vbLf, with none after the last line.
                            If j < numberoflines Then RichTextBox1.Text = RichTextBox1.Text & vbLf
                        Next
                    Case "Spot colour:"
                        LineColours(0) = GetColour(StripField(record))
                    Case "Line colour 1:"
                        LineColours(1) = GetColour(StripField(record))
                    Case "Line colour 2:"
                        LineColours(2) = GetColour(StripField(record))
                    Case "Number of points:"
                        ListOfPoints.maxpoint = 0
                        numberofpoints = Val(StripField(record))
                        For j = 1 To numberofpoints
                            record = StripField(reader.ReadLine())
                            point.X = Val(record)
                            ' Each point line holds "x,y" after its field prefix.
                            record = Mid(record, InStr(record, ",") + 1)
                            point.Y = Val(record)
                            ListOfPoints.add(point, "Don't search")
                        Next
                    Case "Number of polygons:"
                        PolygonList.Clear()
                        numberofpolygons = Val(StripField(record))
                        For k = 1 To numberofpolygons
                            p = New Polygon()
                            record = StripField(reader.ReadLine())
                            p.FILLCOLOUR = GetColour(record)
                            ' Each StripField call moves past the next separator: first colour
                            ' text, then the point count, then the element list.
                            record = StripField(record)
                            p.NPOINTS = Val(record)
                            ReDim p.POINTS(p.NPOINTS - 1)
                            record = StripField(record)
                            ' Each element is four comma-separated numbers: point index, parity,
                            ' radius and colour.
                            For i = 0 To p.NPOINTS - 1
                                p.POINTS(i).Point = Val(record)
                                record = Mid(record, InStr(record, ",") + 1)
                                p.POINTS(i).Parity = Val(record)
                                record = Mid(record, InStr(record, ",") + 1)
                                p.POINTS(i).Radius = Val(record)
                                record = Mid(record, InStr(record, ",") + 1)
                                p.POINTS(i).Colour = Val(record)
                                record = Mid(record, InStr(record, ",") + 1)
                            Next
                            PolygonList.Add(p)
                        Next
                    Case Else
                        MsgBox("Currupt data file")
                        Exit Sub

                End Select


            End While
            ' Flags are rebuilt from the loaded polygons before redrawing, so the selection
            ' markers match the file.
            resetflags()
            ' Panel2 also holds NumericUpDown1, so its controls are taken as Controls, not Buttons.
            For Each bu As Control In Panel2.Controls
                If bu.Tag = "B50" Then bu.BackColor = LineColours(0)
                If bu.Tag = "B51" Then bu.BackColor = LineColours(1)
                If bu.Tag = "B52" Then bu.BackColor = LineColours(2)
            Next
            RedrawBitmap()
            modify(False)

            ' This is the inverse of the TrackBar mapping, so scale 1.5 sets the value to 30.
            TrackBar1.Value = 20 * ScaleFactor

        Catch ex As System.IO.IOException
            MsgBox(ex.Message)
        Finally
            ' Also reached by the Exit Subs above, so the file is never left open.
            reader.Close()
        End Try
    End Sub

    Private Function GetColour(ByVal colourText) As Drawing.Color
        Dim r, g, blue As Integer
        ' Each channel is the number after the first R, G or B in the text. For example, "R255
        ' G128 B0" gives (255,128,0). FromArgb throws ArgumentException for values outside 0 to
        ' 255.
        r = Val(Mid(colourText, InStr(colourText, "R") + 1))
        g = Val(Mid(colourText, InStr(colourText, "G") + 1))
        blue = Val(Mid(colourText, InStr(colourText, "B") + 1))
        Return Drawing.Color.FromArgb(r, g, blue)
    End Function

    Private Function GetField(ByVal line)
        ' The field name includes its colon. A line with no colon gives "", which reaches Case
        ' Else and aborts the load.
        Return Strings.Left(line, InStr(line, ":"))
    End Function

    Private Function StripField(ByVal line)
        ' A colon takes precedence over a semicolon, and each call strips only up to the first
        ' separator. For example, "a:b;c" becomes "b;c", then "c".
        If InStr(line, ":") > 0 Then Return Mid(line, InStr(line, ":") + 1)
        If InStr(line, ";") > 0 Then Return Mid(line, InStr(line, ";") + 1)
        Return line
    End Function


End Class
