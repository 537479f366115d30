''' <summary>
''' Shows generated CSS and HTML in two text boxes with a live preview, and lets the user copy
''' either one to the clipboard or save it to a text file opened in Notepad. Any edit to either box
''' rebuilds the preview from both boxes. The save handlers create a folder under Documents when it
''' is missing and replace the file's contents on each save.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Empty text is skipped because Clipboard.SetText rejects an empty string.
        If String.IsNullOrEmpty(TextBox1.Text) = False Then
            Clipboard.SetText(TextBox1.Text, TextDataFormat.Text)
            MessageBox.Show("You have copied the CSS to your clipboard!")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If String.IsNullOrEmpty(TextBox2.Text) = False Then
            Clipboard.SetText(TextBox2.Text, TextDataFormat.Text)

            MessageBox.Show("You have copied the HTML to your clipboard!")

        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim dest As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ElbeRo\"
        Dim savepath As String
        If IO.Directory.Exists(dest) Then
        Else
            IO.Directory.CreateDirectory(dest)
        End If

        savepath = dest + "\swift_box_html_generator_CSS.txt"

        ' False replaces earlier contents instead of appending.
        My.Computer.FileSystem.WriteAllText(savepath, TextBox1.Text, False)
        ' Quoting keeps a path with spaces as one Notepad argument.
        System.Diagnostics.Process.Start("notepad.exe", """" + savepath + """")

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim dest As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ElbeRo\"
        Dim savepath As String
        If IO.Directory.Exists(dest) Then
        Else
            IO.Directory.CreateDirectory(dest)
        End If

        savepath = dest + "\swift_box_html_generator_HTML.txt"
        My.Computer.FileSystem.WriteAllText(savepath, TextBox2.Text, False)
        System.Diagnostics.Process.Start("notepad.exe", """" + savepath + """")
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged
        ' The CSS box goes inside a style tag ahead of the HTML, so its rules apply to that
        ' markup.
        WebBrowser1.DocumentText = "<style>" + TextBox1.Text + "</style>" + TextBox2.Text
    End Sub
End Class
