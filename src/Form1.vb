<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, so it is checked first. When disposing is
        ' False, managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form's window handle and child controls are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Rotate180ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InflateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown

    Dim VersionNumber As Single
    ''' <summary>
    ''' The drawing surface is a fixed 800 by 600 pixels, whatever size the window or picture box
    ''' has.
    ''' </summary>
    Dim myBitmap As New Bitmap(800, 600)
    ''' <summary>
    ''' This must follow myBitmap, because Graphics.FromImage throws on Nothing. With no As clause
    ''' the field is typed Object, so calls made on it are late bound.
    ''' </summary>
    Dim myBitmapGraphics = Graphics.FromImage(myBitmap)
    ''' <summary>
    ''' ArrayList is untyped, so every item read back is an Object and must be cast before shape
    ''' members can be used.
    ''' </summary>
    Public PolygonList As ArrayList = New ArrayList
    Public ListOfPoints As PointsList = New PointsList
    ''' <summary>
    ''' A VB array bound is the upper index, so this holds 19 entries, indexed 0 to 18.
    ''' </summary>
    Public Polyshap(18) As Polyshape
    Public Shape As Integer
    Public Colour As Color

    ''' <summary>
    ''' Set to 1 so the view starts unscaled until the user changes it.
    ''' </summary>
    Dim ScaleFactor As Double = 1
    Dim Origin As Point
    Dim MousePos As PointF
    Dim Drag1 As Point
    Dim Drag2 As Point
    ''' <summary>
    ''' Both selection flags start False, so no drag rectangle or selection is in effect at startup.
    ''' </summary>
    Dim DragRectangle As Boolean = False
    Dim PointsSelected As Boolean = False
    Dim filename As String = "Default"
    ''' <summary>
    ''' Starts False, so a freshly opened form counts as unmodified.
    ''' </summary>
    Dim modified As Boolean = False

    ' Arrow Size
    Dim A As Double = 100
    ''' <summary>
    ''' Field initializers run in declaration order, so A must stay above B, C and D. Otherwise they
    ''' would read 0. Since 2·cos 72° ≈ 0.618, each length is the previous one times about 0.618: A
    ''' = 100, B ≈ 61.8, C ≈ 38.2, D ≈ 23.6.
    ''' </summary>
    Dim B As Double = 2 * A * Math.Cos(72.0 * Math.PI / 180.0)
    Dim C As Double = 2 * B * Math.Cos(72.0 * Math.PI / 180.0)
    Dim D As Double = 2 * C * Math.Cos(72.0 * Math.PI / 180.0)

    Dim oldM As Integer = 0

    ''' <summary>
    ''' Field initializers run before this body, so the bitmap and size constants already exist when
    ''' InitializeComponent creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Shows the drawing, sets the colours, builds the shapes and selects the triangle
        PictureBox1.Image = myBitmap
        RestoreDefaultColours()
        ConstructShape(1, "Equilateral triangle", 3)
        ConstructShape(2, "Square", 4)
        ConstructShape(3, "Pentagon", 5)
        ConstructShape(4, "Hexagon", 6)
        ConstructShape(5, "Octagon", 8)
        ConstructShape(6, "Decagon", 10)
        ConstructShape(7, "Custom", CInt(NumericUpDown1.Value))
        ConstructShape(8, "45° rhombus", 4)
        ConstructShape(9, "Convex quadrilateral", 4)
        ConstructShape(10, "Concave quadrilateral", 4)
        ConstructShape(11, "72° Kite", 4)
        ConstructShape(12, "72° Dart", 4)
        ConstructShape(13, "Penrose Kite", 4)
        ConstructShape(14, "Penrose Dart", 4)
        ConstructShape(15, "36° Rhombus", 4)
        ConstructShape(16, "72° Rhombus", 4)
        ConstructShape(17, "36° Penrose Rhombus", 4)
        ConstructShape(18, "72° Penrose Rhombus", 4)
        ' Checking the radio button sets Shape and Colour and draws
        RadioButton1.Checked = True
    End Sub

    Public Sub ConstructShape(ByVal index As Integer, ByVal type As String, ByVal n As Integer)
        ' Fills shape "index" with n edge vectors. Edge i runs from vertex i to vertex i+1 and turns
        ' left from edge i-1 by 180° less the angle at vertex i, so the vertices run anticlockwise
        ' as Inside() needs. The last edge closes the shape. Element i of a Penrose tile holds the
        ' parity of the edge that ends at vertex i: +1 or -1 for a long edge (or a single arrow),
        ' +2 or -2 for a short one (or a double arrow), so two edges fit when their parities add up
        ' to 0. Radius and Colour give the arcs about each vertex and a spot where the radius is
        ' 100 or more.
        Dim Angle() As Double ' the angle at vertices 1 to n-2, in degrees
        Dim Side() As Double ' the length of edges 0 to n-2
        Dim Parity() As Integer = {0, 0, 0, 0}
        Dim Radius() As Double = {0, 0, 0, 0}
        Dim ArcColour() As Integer = {0, 0, 0, 0}
        Dim i As Integer
        Dim p As PointF
        Select Case index
            Case 8 : Angle = {135, 45} : Side = {A, A, A}
            Case 9 : Angle = {80, 110} : Side = {A, B, A}
            Case 10 : Angle = {30, 240} : Side = {A, B, B}
            Case 11, 13 : Angle = {72, 144} : Side = {A, B, B} ' from the apex, between the long sides
            Case 12, 14 : Angle = {36, 216} : Side = {A, B, B}
            Case 15, 17 : Angle = {144, 36} : Side = {A, A, A}
            Case 16, 18 : Angle = {108, 72} : Side = {A, A, A}
            Case Else ' regular polygon
                ReDim Angle(n - 3), Side(n - 2)
                For i = 0 To n - 2
                    If i < n - 2 Then Angle(i) = 180 - 360 / n
                    Side(i) = A
                Next
        End Select
        Select Case index
            Case 13 ' thin arc about the apex, thick arc about the tail
                Parity = {1, -1, 2, -2} : Radius = {100 + B, 0, 100 + C, 0} : ArcColour = {1, 0, 2, 0}
            Case 14 ' thin arc about the apex, thick arc about the inner corner
                Parity = {-1, 1, -2, 2} : Radius = {C, 100, D, 100} : ArcColour = {1, 0, 2, 0}
            Case 17 ' arcs about the two obtuse corners
                Parity = {-2, -1, 1, 2} : Radius = {0, C, 0, C} : ArcColour = {0, 1, 0, 2}
            Case 18 ' arcs about the two acute corners
                Parity = {1, -1, 2, -2} : Radius = {B, 0, C, 0} : ArcColour = {1, 0, 2, 0}
        End Select
        Polyshap(index).NumberOfNodes = n
        Polyshap(index).Type = type
        Polyshap(index).Paritymode = If(Parity(0) = 0, 0, 1)
        ReDim Polyshap(index).ListOfVectors(n - 1)
        For i = 0 To n - 1
            With Polyshap(index).ListOfVectors(i)
                If i = n - 1 Then
                    ' the last edge goes back to vertex 0
                    .Magnitude = PointsList.distance(p, New PointF(0, 0))
                    .Direction = PointsList.arctan(p, New PointF(0, 0))
                Else
                    .Magnitude = Side(i)
                    If i > 0 Then .Direction = Polyshap(index).ListOfVectors(i - 1).Direction + Rad(180 - Angle(i - 1))
                    p.X += .Magnitude * Math.Cos(.Direction)
                    p.Y += .Magnitude * Math.Sin(.Direction)
                End If
                If i < 4 Then
                    .ID.Parity = Parity(i)
                    .ID.Radius = Radius(i)
                    .ID.Colour = ArcColour(i)
                End If
            End With
        Next
    End Sub

    Private Sub RestoreDefaultColours()
        ' Sets the default fill and line colours and shows them on the colour buttons
        Colours = New Color() {Color.White, Color.Red, Color.Yellow, Color.LimeGreen, Color.DodgerBlue, Color.Orange, Color.Violet, Color.Turquoise, Color.Pink, Color.Khaki, Color.LightSalmon, Color.Gold, Color.LightSkyBlue, Color.Gold, Color.LightSkyBlue, Color.Plum, Color.Wheat, Color.Plum, Color.Wheat}
        LineColours = New Color() {Color.Black, Color.Red, Color.Green}
        For Each r As Control In Panel2.Controls
            For i = 1 To 18
                If r.Tag = "B" & i Then r.BackColor = Colours(i)
            Next
            For i = 0 To 2
                If r.Tag = "B" & (50 + i) Then r.BackColor = LineColours(i)
            Next
        Next
        ' Colours(0), for the selection brush, is white, as RadioButton_CheckedChanged shows it
        Colour = Colours(Shape)
        ColourSquare.BackColor = Colour
        RedrawBitmap()
    End Sub

    Private Sub modify(ByVal flag As Boolean)
        ' Remembers whether the tiling has changed since it was last saved, loaded or deleted
        modified = flag
    End Sub
End Class
