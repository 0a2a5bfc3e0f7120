Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    Private Sub SaveData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        ' Save the data for the current tiling
        ' Use default settings to save Save dialog form
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.FileName = filename
        SaveFileDialog1.Filter = "Text files (*.txt)|*.txt"
        SaveFileDialog1.DefaultExt = ".txt"
        'Set the file name and display dialog asking user which file to use.
        'Get the file name from the dialog box and append the file extension of your choice 
        'to the end of the file name if the user does not specify this step.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Only the bare name is kept, so that both save dialogs can reuse it with their own
            ' extension.
            filename = Path.GetFileNameWithoutExtension(SaveFileDialog1.FileName)
        Else
            Exit Sub
        End If
        Save_File(SaveFileDialog1.FileName)
    End Sub

    Friend Sub Save_File(ByVal path As String)
        ' Writes the tiling to the data file "path", for Save data as... and Save data to...
        Dim I As Integer, j As Integer, k As Integer
        Dim Poly As Polygon
        Try
            ' Create a new file
            Dim Fp As New System.IO.FileStream(path, IO.FileMode.Create, IO.FileAccess.Write)
            Dim Sw As New System.IO.StreamWriter(Fp)
            ' Write to the file
            Sw.WriteLine("Easy Tiler data file: Version 1.00")
            ' Str always writes a period as the decimal separator and puts a space before
            ' non-negative numbers, so the file does not depend on the locale.
            Sw.WriteLine("Scale Factor:" & Str(ScaleFactor))
            Sw.WriteLine("X Origin:" & Str(Origin.X))
            Sw.WriteLine("Y Origin:" & Str(Origin.Y))
            ' The count is written before the text so that a reader knows how many following lines
            ' belong to it, whatever those lines contain.
            Sw.WriteLine("Number of lines of text:" & Str(RichTextBox1.Lines.Length))
            For j = 0 To RichTextBox1.Lines.Length - 1
                Sw.WriteLine(RichTextBox1.Lines(j))
            Next j
            Sw.WriteLine("Spot colour:" & " R" & Str(LineColours(0).R) & " G" & Str(LineColours(0).G) & " B" & Str(LineColours(0).B))
            Sw.WriteLine("Line colour 1:" & " R" & Str(LineColours(1).R) & " G" & Str(LineColours(1).G) & " B" & Str(LineColours(1).B))
            Sw.WriteLine("Line colour 2:" & " R" & Str(LineColours(2).R) & " G" & Str(LineColours(2).G) & " B" & Str(LineColours(2).B))
            Sw.WriteLine("Number of points:" & Str(ListOfPoints.maxpoint))
            For k = 0 To ListOfPoints.maxpoint - 1
                ' Points are numbered from 1 in the file, although they are indexed from 0 in
                ' memory.
                Sw.Write(Str(k + 1) & ":")
                Sw.Write(Str(ListOfPoints.pointslist(k).X) & ",")
                Sw.WriteLine(Str(ListOfPoints.pointslist(k).Y))
            Next k
            Sw.WriteLine("Number of polygons:" & Str(PolygonList.Count))
            I = 1
            For Each Poly In PolygonList
                Sw.Write(Str(I) & ":")
                I = I + 1
                ' Each polygon line holds its colour, then its point count, then four
                ' comma-separated values per vertex. The newline comes after the last vertex.
                Sw.Write(" R" & Str(Poly.FILLCOLOUR.R) & " G" & Str(Poly.FILLCOLOUR.G) & " B" & Str(Poly.FILLCOLOUR.B) & ";")
                Sw.Write(Str(Poly.NPOINTS) & ";")
                For j = 0 To Poly.NPOINTS - 1
                    Sw.Write(Str(Poly.POINTS(j).Point) & ",")
                    Sw.Write(Str(Poly.POINTS(j).Parity) & ",")
                    Sw.Write(Str(Poly.POINTS(j).Radius) & ",")
                    If j = Poly.NPOINTS - 1 Then
                        Sw.WriteLine(Str(Poly.POINTS(j).Colour))
                    Else
                        Sw.Write(Str(Poly.POINTS(j).Colour) & ",")
                    End If
                Next j
            Next Poly
            Sw.Close()
            ' This is reached only if every write and the close succeeded.
            modify(False)
        Catch excep As IOException
            MsgBox(excep.Message)
        End Try
    End Sub

    Private Sub SaveImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' saves image to a file
        Dim BotRight As PointF
        Dim TopLeft As PointF
        Dim ImageWidth As Integer, ImageHeight As Integer
        Dim destRect As New Rectangle
        Dim srcRect As Rectangle
        ' Use default settings to save Save dialog form
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.FileName = filename
        SaveFileDialog1.Filter = "Image files (*.png)|*.png"
        SaveFileDialog1.DefaultExt = ".png"
        'Set the file name and display dialog asking user which file to use.
        'Get the file name from the dialog box and append the file extension of your choice 
        'to the end of the file name if the user does not specify this step.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            filename = Path.GetFileNameWithoutExtension(SaveFileDialog1.FileName)
        Else
            Exit Sub
        End If
        Try
            TopLeft = ListOfPoints.GetTopLeft()
            BotRight = ListOfPoints.GetBotRight()
            ' A 10-unit margin is added on each side. For example, a span of 100 units at scale 2
            ' gives 240 pixels.
            ImageWidth = CInt((BotRight.X - TopLeft.X + 20) * ScaleFactor)
            ImageHeight = CInt((BotRight.Y - TopLeft.Y + 20) * ScaleFactor)
            ' The source corner is 10 units above and to the left of the top-left point, converted
            ' to screen pixels by the scale and then shifted by the origin.
            srcRect = New Rectangle((TopLeft.X - 10) * ScaleFactor + Origin.X, (TopLeft.Y - 10) * ScaleFactor + Origin.Y, ImageWidth, ImageHeight)
            destRect = New Rectangle(0, 0, ImageWidth, ImageHeight)
            ' create an empty image using the required parameters
            Dim destImage As New Bitmap(ImageWidth, ImageHeight)
            Dim gDest As Graphics = Graphics.FromImage(destImage)
            ' draw the image to the device-independent bitmap
            gDest.DrawImage(myBitmap, destRect, srcRect, GraphicsUnit.Pixel)
            ' save in PNG format, the only one that supports transparency
            destImage.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
            gDest.Dispose() : destImage.Dispose()
        Catch excep As Exception
            MsgBox(excep.Message)
        End Try
    End Sub
    Private Sub Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' exits the application
        End
    End Sub

    Private Sub Delete1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Delete1.Click
        ' delete last polygon
        If PolygonList.Count > 0 Then
            ' Points that only this polygon used stay in ListOfPoints; only deleting the whole
            ' tiling resets maxpoint.
            PolygonList.RemoveAt(PolygonList.Count - 1)
            ' reset these flags to allow curser flag to be on screen
            resetflags()
            modify(True)
            RedrawBitmap()
        End If
        ' This also runs when the list was already empty.
        If PolygonList.Count = 0 Then
            modify(False)
        End If
    End Sub
    Private Sub Delete2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Delete2.Click
        ' Just delete all the displayed polygons
        Dim Ans As Integer
        Ans = MsgBox("Are you sure you want to delete this tiling?", MsgBoxStyle.OkCancel, "Warning")
        If Ans = MsgBoxResult.Ok Then
            ListOfPoints.maxpoint = 0
            PolygonList.Clear()
            resetflags()
            RedrawBitmap()
            modify(False)
        End If
    End Sub
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        ' bring up HELP screen
        Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Easy Tiler Help.chm"))
    End Sub
    Private Sub Rotate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rotate.Click
        ' Rotates polygon by changing parity of its points
        ' this message is carried by the drop down menu
        If PolygonList.Count > 0 Then
            ' The last polygon is rebuilt at the position stored when the menu was opened.
            PolygonList.RemoveAt(PolygonList.Count - 1)
            resetflags()
            AddNewPolygon(MousePos)
            RedrawBitmap()
        End If
    End Sub
    Private Sub SaveDataTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dialog1.TextBox1.Text = Path.ChangeExtension(filename, ".txt")
        Dialog1.Show()
    End Sub
    Private Sub Rotate30ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rotate30ToolStripMenuItem.Click
        ' rotates tiling by 30 degrees clockwise
        ListOfPoints.rotate(30)
        modify(True)
        RedrawBitmap()
    End Sub
    Private Sub Rotate36ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rotate36ToolStripMenuItem.Click
        ' rotates tiling by 36 degrees clockwise
        ListOfPoints.rotate(36)
        modify(True)
        RedrawBitmap()
    End Sub
    Private Sub Rotate45ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rotate45ToolStripMenuItem.Click
        ' rotates tiling by 45 degrees clockwise
        ListOfPoints.rotate(45)
        modify(True)
        RedrawBitmap()
    End Sub
    Private Sub Rotate180ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rotate180ToolStripMenuItem.Click
        ' rotates tiling by 180 degrees clockwise
        ListOfPoints.rotate(180)
        modify(True)
        RedrawBitmap()
    End Sub
    Private Sub RestoreDefaultToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreDefaultToolStripMenuItem.Click
        ' restores default colours
        RestoreDefaultColours()
    End Sub
    Private Sub InflateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InflateToolStripMenuItem.Click
        ' Inflates the Penrose kites and darts
        Dim Poly As Polygon
        Dim k As Integer
        ' Counting down from the original last index means the polygons appended by inflation are
        ' never inflated again in this pass. Removing the current polygon shifts only entries that
        ' were already visited.
        For k = PolygonList.Count - 1 To 0 Step -1
            Poly = PolygonList.Item(k)
            ' Any type whose name begins with these 12 characters is inflated.
            If Strings.Left(Poly.TYPE, 12) = "Penrose Kite" Then InflateKite(Poly)
            If Strings.Left(Poly.TYPE, 12) = "Penrose Dart" Then InflateDart(Poly)
        Next k
        ' 1/GR is about 1.618, the factor by which Penrose sub-tiles are smaller than the tile
        ' they replace.
        ListOfPoints.Scale(1 / GR)
        modify(True)
        RedrawBitmap()
    End Sub
    Private Sub InflateKite(ByVal p As Polygon)
        Dim Apex, Centre1, Centre2, Centre3, TipNext, TipPrev, DartTip, OppositeTip As PointF
        Dim c As Double = Math.Cos(Rad(-72))
        Dim s As Double = Math.Sin(Rad(-72))
        Dim iA, iB, iC, iD As Integer
        ' Vertices are read cyclically starting at APEX, so the polygon must have exactly four
        ' points.
        iA = p.POINTS(p.APEX).Point
        iB = p.POINTS((p.APEX + 1) Mod 4).Point
        iC = p.POINTS((p.APEX + 2) Mod 4).Point
        iD = p.POINTS((p.APEX + 3) Mod 4).Point
        Apex = ListOfPoints.GetPoint(iA)
        TipNext = ListOfPoints.GetPoint(iB)
        OppositeTip = ListOfPoints.GetPoint(iC)
        TipPrev = ListOfPoints.GetPoint(iD)
        ' centre is golden ratio along line from Apex to opposite tip
        Centre1.X = Apex.X + GR * (OppositeTip.X - Apex.X)
        Centre1.Y = Apex.Y + GR * (OppositeTip.Y - Apex.Y)
        Dim ICentre1 As Integer = ListOfPoints.add(Centre1, "Search")
        ' Centre2, near TipNext, is golden ratio along line from TipNext to Apex
        Centre2.X = TipNext.X + GR * (Apex.X - TipNext.X)
        Centre2.Y = TipNext.Y + GR * (Apex.Y - TipNext.Y)
        Dim ICentre2 As Integer = ListOfPoints.add(Centre2, "Search")
        ' Centre3, near TipPrev, is golden ratio along line from TipPrev to Apex
        Centre3.X = TipPrev.X + GR * (Apex.X - TipPrev.X)
        Centre3.Y = TipPrev.Y + GR * (Apex.Y - TipPrev.Y)
        Dim ICentre3 As Integer = ListOfPoints.add(Centre3, "Search")
        ' rotate centre by 72 degrees
        DartTip.X = Apex.X + c * (Centre1.X - Apex.X) - s * (Centre1.Y - Apex.Y)
        DartTip.Y = Apex.Y + s * (Centre1.X - Apex.X) + c * (Centre1.Y - Apex.Y)
        Dim IDartTip As Integer = ListOfPoints.add(DartTip, "Search")
        ' AddPoly makes its first point the apex, so the argument order decides which vertex a
        ' later inflation treats as the apex.
        AddPoly(13, iD, ICentre3, ICentre1, iC) ' add a kite
        AddPoly(13, iB, iC, ICentre1, ICentre2) ' add a kite
        AddPoly(14, iA, IDartTip, ICentre2, ICentre1) ' add a dart
        PolygonList.Remove(p)
    End Sub
    Private Sub InflateDart(ByVal p As Polygon)
        Dim Apex, Centre1, Centre2, Centre3, Tip, TipNext, TipPrev As PointF
        Dim c As Double = Math.Cos(Rad(-72))
        Dim s As Double = Math.Sin(Rad(-72))
        Dim iA, iB, iC, iD As Integer
        iA = p.POINTS(p.APEX).Point
        iB = p.POINTS((p.APEX + 1) Mod 4).Point
        iC = p.POINTS((p.APEX + 2) Mod 4).Point
        iD = p.POINTS((p.APEX + 3) Mod 4).Point
        Apex = ListOfPoints.GetPoint(iA)
        TipNext = ListOfPoints.GetPoint(iB)
        Tip = ListOfPoints.GetPoint(iC)
        TipPrev = ListOfPoints.GetPoint(iD)
        ' centres lie beyond the tip along the lines from the neighbouring tips
        Centre1.X = TipPrev.X + (Tip.X - TipPrev.X) / GR
        Centre1.Y = TipPrev.Y + (Tip.Y - TipPrev.Y) / GR
        Dim ICentre1 As Integer = ListOfPoints.add(Centre1, "Search")
        Centre2.X = TipNext.X + (Tip.X - TipNext.X) / GR
        Centre2.Y = TipNext.Y + (Tip.Y - TipNext.Y) / GR
        Dim ICentre2 As Integer = ListOfPoints.add(Centre2, "Search")
        ' rotate centre by 72 degrees
        Centre3.X = TipPrev.X + c * (Tip.X - TipPrev.X) - s * (Tip.Y - TipPrev.Y)
        Centre3.Y = TipPrev.Y + s * (Tip.X - TipPrev.X) + c * (Tip.Y - TipPrev.Y)
        Dim ICentre3 As Integer = ListOfPoints.add(Centre3, "Search")
        AddPoly(13, iA, ICentre1, iC, ICentre2) ' add a kite
        AddPoly(14, iD, ICentre3, ICentre2, iC) ' add a dart
        PolygonList.Remove(p)
    End Sub
    Private Sub AddPoly(ByVal Shape, ByVal a, ByVal b, ByVal c, ByVal d)
        ' adds a polygon from 4 given points to the data
        Dim Poly As Polygon : Poly = New Polygon
        ReDim Poly.POINTS(3)
        Dim j As Integer
        Poly.TYPE = Polyshap(Shape).Type : Poly.APEX = 0 : Poly.NPOINTS = 4
        ' Colours has 19 entries (0 to 18), so Shape must lie in that range. Polyshap(Shape) must
        ' also supply at least four vectors.
        Poly.FILLCOLOUR = Colours(Shape)
        Poly.POINTS(0).Point = a : Poly.POINTS(1).Point = b : Poly.POINTS(2).Point = c
        Poly.POINTS(3).Point = d
        For j = 0 To 3
            ' Parity, radius and colour are copied by vertex position, so point j takes the
            ' settings of vector j.
            Poly.POINTS(j).Parity = Polyshap(Shape).ListOfVectors(j).ID.Parity
            Poly.POINTS(j).Radius = Polyshap(Shape).ListOfVectors(j).ID.Radius
            Poly.POINTS(j).Colour = Polyshap(Shape).ListOfVectors(j).ID.Colour
        Next j
        Poly.PARITYMODE = Polyshap(Shape).Paritymode
        NormaliseList(Poly)
        PolygonList.Add(Poly)
    End Sub

    Private Function Rad(ByVal degrees As Double) As Double
        ' converts degrees to radians
        Return degrees * Math.PI / 180
    End Function

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Shape slot 7 is rebuilt as "Custom" on every change of the value.
        ConstructShape(7, "Custom", CInt(NumericUpDown1.Value))
    End Sub

End Class
