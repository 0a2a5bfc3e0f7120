Imports System.IO
Imports System.Reflection

Public Class FileTests
    ''' <summary>
    ''' A scratch folder under the system temp path, shared by every test in the class;
    ''' Directory.CreateDirectory does nothing if the folder already exists.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "EasyTilerTests")

    Public Sub New()
        Directory.CreateDirectory(Folder)
    End Sub

    ' A Penrose kite and dart, a changed line colour, scale, origin and two lines of notes
    Private Function Tiling() As Form1
        ' Slot 13 lays a kite at (300, 300), and the switch to slot 14 lets the second click lay a
        ' dart beside it.
        Dim f As Form1 = Fresh(13)
        Click(300, 300)
        f.RadioButton14.Checked = True
        Click(350, 310)
        ' Line colour 1, scale and origin get values that differ from the ones Fresh sets, so that
        ' a save and load must carry them; scale and origin are private fields reached by
        ' reflection.
        LineColours(1) = Color.FromArgb(10, 20, 30)
        Field("ScaleFactor").SetValue(f, 0.5)
        Field("Origin").SetValue(f, New Point(15, -25))
        f.RichTextBox1.Text = "A kite" & vbLf & "and a dart"
        Return f
    End Function

    ''' <summary>
    ''' Flattens into one string everything a save should carry: scale, origin, note lines, line
    ''' colour 1, each point rounded to three decimals, and each tile's fill plus the point, parity,
    ''' radius and colour of each corner. Comparing two such strings checks a whole round trip in
    ''' one assertion.
    ''' </summary>
    Private Function State(ByVal f As Form1) As String
        Dim s As String = Field("ScaleFactor").GetValue(f) & ";" & Field("Origin").GetValue(f).ToString() & ";" & String.Join("|", f.RichTextBox1.Lines) & ";" & LineColours(1).ToArgb()
        For i = 0 To f.ListOfPoints.maxpoint - 1
            ' Rounding to three places means differences smaller than a thousandth do not count.
            s &= ";" & Math.Round(f.ListOfPoints.GetPoint(i).X, 3) & "," & Math.Round(f.ListOfPoints.GetPoint(i).Y, 3)
        Next
        For Each p As Polygon In f.PolygonList
            s &= ";" & p.FILLCOLOUR.ToArgb() & ":" & String.Join(" ", p.POINTS.Select(Function(e) e.Point & "," & e.Parity & "," & e.Radius & "," & e.Colour))
        Next
        Return s
    End Function

    Private Sub Load(ByVal f As Form1, ByVal file As String)
        ' Load_File takes no argument, so the path reaches it through the private filename field
        ' before the method is invoked by reflection.
        Field("filename").SetValue(f, file)
        GetType(Form1).GetMethod("Load_File", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
    End Sub

    <Fact>
    Public Sub ATilingSavedAndLoadedBackIsTheSame()
        Dim f As Form1 = Tiling()
        Dim saved As String = State(f)
        Dim file As String = Path.Combine(Folder, "tiling.txt")
        f.Save_File(file)
        ' Fresh(2) clears the points and tiles and resets scale, origin and colours, so whatever
        ' State reads afterwards must have come from the file.
        Fresh(2)
        Load(f, file)
        Assert.Equal(saved, State(f))
        ' Loading must also update the controls: the trackbar and the Button51 swatch. It must
        ' also leave the private modified flag False.
        Assert.Equal(10, f.TrackBar1.Value)
        Assert.Equal(LineColours(1), f.Button51.BackColor)
        Assert.False(Field("modified").GetValue(f))
    End Sub

    <Fact>
    Public Sub AFileThatIsNotATilingIsRefused()
        Dim f As Form1 = Tiling()
        Dim before As String = State(f)
        Dim file As String = Path.Combine(Folder, "other.txt")
        ' The first line of this text is not the one the program writes. It must be refused with a
        ' message, and State must be unchanged, so nothing from it reached the form.
        IO.File.WriteAllText(file, "Some other text" & vbLf & "Number of points: 1" & vbLf & "1: 5,5")
        Assert.Equal("This is not an Easy Tiler file.", Message(Sub() Load(f, file)))
        Assert.Equal(before, State(f))
    End Sub

    <Fact>
    Public Sub SaveDataToWritesTheSameFormat()
        Dim f As Form1 = Tiling()
        Dim file As String = Path.Combine(Folder, "as.txt")
        f.Save_File(file)
        ' ToolStripMenuItem1 opens Dialog1, whose name box starts at "Default.txt".
        f.ToolStripMenuItem1.PerformClick()
        Dim d As Dialog1 = Easy_Tiler.My.MyProject.Forms.Dialog1
        Assert.Equal("Default.txt", d.TextBox1.Text)
        d.TextBox1.Text = ""
        ' An empty name gives a message and leaves the dialog open. A usable path closes the
        ' dialog, and the file it writes must hold the same text that Save_File wrote.
        Assert.NotNull(Message(Sub() d.OK_Button.PerformClick()))
        Assert.True(d.Visible)
        d.TextBox1.Text = Path.Combine(Folder, "to.txt")
        d.OK_Button.PerformClick()
        Assert.False(d.Visible)
        Assert.Equal(IO.File.ReadAllText(file), IO.File.ReadAllText(Path.Combine(Folder, "to.txt")))
        ' a folder that is not there gives its message, and the program goes on
        f.ToolStripMenuItem1.PerformClick()
        d = Easy_Tiler.My.MyProject.Forms.Dialog1
        ' A path inside a folder that does not exist must give a message.
        d.TextBox1.Text = Path.Combine(Folder, "missing", "to.txt")
        Assert.NotNull(Message(Sub() d.OK_Button.PerformClick()))
    End Sub

    <Fact>
    Public Sub SaveImageWritesThePictureOfTheTiling()
        Dim f As Form1 = Fresh(2)
        Dim file As String = Nothing
        ' Fills the name box and presses the Save button inside Mono's SaveFileDialog, both
        ' reached through private FileDialog fields. The lambda reads file when it runs, so each
        ' call uses the value that file holds at that moment.
        Dim saveAs As Action(Of Form) = Sub(d)
                                            Inner(f.SaveFileDialog1, GetType(FileDialog), "fileNameComboBox").Text = file
                                            CType(Inner(f.SaveFileDialog1, GetType(FileDialog), "openSaveButton"), Button).PerformClick()
                                        End Sub
        Click(300, 300)
        Click(360, 300)
        Field("ScaleFactor").SetValue(f, 0.5)
        file = Path.Combine(Folder, "squares.png")
        ' The file is deleted first, so Image.FromFile can only find the one this save writes.
        IO.File.Delete(file)
        ' the dialog opens on the tests' own folder, not on whatever the temp folder holds
        f.SaveFileDialog1.InitialDirectory = Folder
        Answer(Sub() f.ToolStripMenuItem2.PerformClick(), "DialogForm", saveAs)
        Using image As Image = Image.FromFile(file)
            ' Two side-by-side squares of side 100 at scale 0.5 span 100 by 50, and the image is
            ' 10 larger in each direction.
            Assert.Equal(New Size(110, 60), image.Size)
        End Using
        ' no image may lie in the folder when a save dialog opens: Mono's thumbnail thread and its Save button wait on each other
        IO.File.Delete(file)
        ' an empty tiling, after Delete all tiles, gives a message and no file
        Answer(Sub() f.Delete2.PerformClick(), "MessageBoxForm", Sub(d) d.AcceptButton.PerformClick())
        ' Delete2 asks for confirmation, and accepting it empties the tile list.
        Assert.Equal(0, f.PolygonList.Count)
        file = Path.Combine(Folder, "empty.png")
        IO.File.Delete(file)
        ' Saving with no tiles must show a message and write no file.
        Assert.NotNull(Message(Sub() Answer(Sub() f.ToolStripMenuItem2.PerformClick(), "DialogForm", saveAs)))
        Assert.False(IO.File.Exists(file))
    End Sub
End Class
