Imports System.IO

Public Class HelpTests
    <Fact>
    Public Sub HelpHandsTheViewerTheHelpFile()
        Dim viewer As String = Path.Combine(Path.GetTempPath(), "EasyTilerViewer.sh")
        Dim seen As String = viewer & ".txt"
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > """ & seen & ".part"" && mv """ & seen & ".part"" """ & seen & """" & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        File.Delete(seen)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        ' as a save dialog can leave it, in a folder that is not the program's; a viewer that
        ' could not start would show a message
        Dim before As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            Assert.Null(Message(Sub() Main().HelpToolStripMenuItem.PerformClick()))
            For i = 1 To 50
                If File.Exists(seen) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.True(File.Exists(File.ReadAllText(seen)), File.ReadAllText(seen))
        Finally
            Environment.CurrentDirectory = before
        End Try
    End Sub
End Class
