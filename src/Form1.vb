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
End Class
