Public Class Form2

    ''' <summary>
    ''' Adds the server to the list of the running window and writes the whole list to the file
    ''' that Form1_Load reads, one entry a line. An empty address adds nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            Exit Sub
        End If
        My.Forms.Form1.ListBox1.Items.Add(TextBox1.Text)
        Dim Items(My.Forms.Form1.ListBox1.Items.Count - 1) As String
        My.Forms.Form1.ListBox1.Items.CopyTo(Items, 0)
        System.IO.File.WriteAllLines(Application.StartupPath & "\" & "FlatOut2_manager_baze.txt", Items)
        Me.Close()
    End Sub
End Class
