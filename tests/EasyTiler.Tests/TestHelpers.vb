Imports System.Reflection

' Drives the real window as the program builds it: the default instance of Form1, its own event
' handlers, and its private state read through reflection where the window shows no control for it.
Module Ui
    Function Main() As Form1
        Dim f As Form1 = Easy_Tiler.My.MyProject.Forms.Form1
        If Not f.Visible Then f.Show()
        Return f
    End Function

    ' An empty tiling at scale 1 with the default colours and the given shape selected
    Function Fresh(ByVal shape As Integer) As Form1
        Dim f As Form1 = Main()
        f.PolygonList.Clear()
        f.ListOfPoints = New PointsList
        Field("ScaleFactor").SetValue(f, 1.0)
        Field("Origin").SetValue(f, Point.Empty)
        f.RestoreDefaultToolStripMenuItem.PerformClick()
        CType(f.Panel1.Controls("RadioButton" & shape), RadioButton).Checked = True
        Return f
    End Function

    Function Field(ByVal name As String) As FieldInfo
        Return GetType(Form1).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
    End Function

    Sub Mouse(ByVal e As String, ByVal x As Single, ByVal y As Single, Optional ByVal button As MouseButtons = MouseButtons.Left, Optional ByVal clicks As Integer = 1)
        GetType(Control).GetMethod("On" & e, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Main().PictureBox1, {New MouseEventArgs(button, clicks, CInt(x), CInt(y), 0)})
    End Sub

    Sub Click(ByVal x As Single, ByVal y As Single, Optional ByVal button As MouseButtons = MouseButtons.Left)
        Mouse("MouseDown", x, y, button)
        Mouse("MouseUp", x, y, button)
    End Sub

    ' Runs action, and hands the first modal form of the given kind that it opens to reply; a form
    ' that is still open after ten seconds is closed, so that a failing test does not hang
    Sub Answer(ByVal action As Action, ByVal kind As String, ByVal reply As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        Dim deadline As Date = Now.AddSeconds(10)
        AddHandler t.Tick, Sub()
                               For Each o As Form In Application.OpenForms
                                   If o.Modal And Now > deadline Then o.Close()
                                   If o.Modal And o.GetType().Name = kind Then t.Stop() : reply(o) : Exit Sub
                               Next
                           End Sub
        t.Start()
        action()
        t.Dispose()
    End Sub

    ' Runs action and closes the message box that it shows, giving back its text
    Function Message(ByVal action As Action) As String
        Dim said As String = Nothing
        Answer(action, "MessageBoxForm", Sub(d)
                           said = CStr(d.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(d))
                           d.Close()
                       End Sub)
        Return said
    End Function

    ' A control inside one of Mono's common dialogs
    Function Inner(ByVal dialog As CommonDialog, ByVal kind As Type, ByVal name As String) As Control
        Return CType(kind.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialog), Control)
    End Function

    Function Points(ByVal f As Form1, ByVal p As Polygon) As PointF()
        Dim r(p.NPOINTS - 1) As PointF
        For i = 0 To p.NPOINTS - 1
            r(i) = f.ListOfPoints.GetPoint(p.POINTS(i).Point)
        Next
        Return r
    End Function

    Function Last(ByVal f As Form1) As Polygon
        Return CType(f.PolygonList(f.PolygonList.Count - 1), Polygon)
    End Function
End Module
