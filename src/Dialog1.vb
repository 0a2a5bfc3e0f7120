Public Class Dialog1

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Writes the tiling to the file named in the box, in the same format as Save data as...
        If TextBox1.Text = "" Then
            MsgBox("Please enter the name of the file to save to.")
            Exit Sub
        End If
        Form1.Save_File(TextBox1.Text)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
