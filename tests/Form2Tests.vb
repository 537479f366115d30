' Drives a shown Form2 as a user does, by clicking its buttons.
Public Class Form2Tests

    ''' <summary>
    ''' Folder where the form's notepad buttons save the box text; CheckOpen expects each saved file
    ''' directly inside it.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "ElbeRo")
    Private Shared ReadOnly Recorder As String = Path.Combine(Path.GetTempPath(), "swift_box_notepad", "notepad.exe")

    ' A notepad.exe first on PATH that writes down the path it is handed.
    Shared Sub New()
        Directory.CreateDirectory(Path.GetDirectoryName(Recorder))
        ' The script writes its first argument to a .tmp file and then renames it to .log, so the
        ' log only exists once complete and the polling in ClickAndReadOpened never reads it half
        ' written.
        File.WriteAllText(Recorder, "#!/bin/sh" + vbLf + "printf '%s' ""$1"" > ""$0.tmp"" && mv ""$0.tmp"" ""$0.log""" + vbLf)
        ' The script needs execute permission to run; this step and the ":" PATH separator below
        ' rely on a Unix-like system with sh and chmod.
        Diagnostics.Process.Start("chmod", "+x " + Recorder).WaitForExit()
        ' Putting the script's folder first means a start of "notepad.exe" finds the recorder
        ' before any real notepad.
        Environment.SetEnvironmentVariable("PATH", Path.GetDirectoryName(Recorder) + ":" + Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ' Runs the test on an STA thread with a shown Form2.
    Private Shared Sub WithForm(test As Action(Of Form2))
        ' An exception on the worker thread would not fail the test, so it is captured there and
        ' rethrown after Join with its original stack trace.
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Dim form As New Form2()
                Try
                    form.Show()
                    test(form)
                Catch ex As Exception
                    failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                Finally
                    form.Close()
                End Try
            End Sub)
        ' WinForms and the Clipboard calls need a single-threaded apartment.
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Clicks the button, closes the message it shows and returns its text (Nothing when none is shown).
    Private Shared Function ClickAndReadMessage(form As Form2, button As Button) As String
        Dim message As String = Nothing
        ' PerformClick only returns after a modal message box is closed. This WinForms timer ticks
        ' from that box's message loop, closes it and keeps its text. When the click shows no box,
        ' no messages are pumped, so the timer never ticks and Nothing is returned.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open IsNot form Then
                        ' Reads the private msgbox_text field by reflection. If that field does
                        ' not exist, GetField returns Nothing and this line throws.
                        message = CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open))
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        button.PerformClick()
        ' Stops the timer so it cannot close forms opened later in the test.
        timer.Dispose()
        Return message
    End Function

    ' Clicks the button and returns the path that notepad.exe was started with.
    Private Shared Function ClickAndReadOpened(button As Button) As String
        Dim log As String = Recorder + ".log"
        ' Removes the previous click's log so the wait below only sees this click's output.
        File.Delete(log)
        button.PerformClick()
        Dim waited As Integer = 0
        ' Polls for up to about ten seconds. If no log appears, ReadAllText throws and the test
        ' fails.
        Do Until File.Exists(log) OrElse waited > 10000
            Threading.Thread.Sleep(50)
            waited += 50
        Loop
        ' Backslashes become slashes so a Windows-style path from the form can equal the
        ' Path.Combine result.
        Return File.ReadAllText(log).Replace("\", "/")
    End Function

    ''' <summary>
    ''' Copies a sample CSS rule and expects the given message and exactly that text on the
    ''' clipboard.
    ''' </summary>
    Private Shared Sub CheckCopy(form As Form2, box As TextBox, button As Button, message As String)
        box.Text = "div { border-radius: 8px; }"
        Assert.Equal(message, ClickAndReadMessage(form, button))
        Assert.Equal("div { border-radius: 8px; }", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub CopyCssPutsTheBoxOnTheClipboard()
        WithForm(Sub(form) CheckCopy(form, form.TextBox1, form.Button1, "You have copied the CSS to your clipboard!"))
    End Sub

    <Fact>
    Public Sub CopyHtmlPutsTheBoxOnTheClipboard()
        WithForm(Sub(form) CheckCopy(form, form.TextBox2, form.Button2, "You have copied the HTML to your clipboard!"))
    End Sub

    <Fact>
    Public Sub CopyFromAnEmptyBoxShowsNothingAndLeavesTheClipboard()
        WithForm(
            Sub(form)
                ' Seeds the clipboard so the test can show that clicks on empty boxes leave it
                ' unchanged.
                Clipboard.SetText("as it was")
                Assert.Null(ClickAndReadMessage(form, form.Button1))
                Assert.Null(ClickAndReadMessage(form, form.Button2))
                Assert.Equal("as it was", Clipboard.GetText())
            End Sub)
    End Sub

    Private Shared Sub CheckOpen(box As TextBox, button As Button, fileName As String)
        Dim saved As String = Path.Combine(Folder, fileName)
        ' The second text is shorter, so it only matches if the file is overwritten rather than
        ' appended to or partly kept.
        For Each text As String In {"<div class=""box"">first</div>", "second"}
            box.Text = text
            Assert.Equal(saved, ClickAndReadOpened(button))
            Assert.Equal(text, File.ReadAllText(saved))
        Next
    End Sub

    <Fact>
    Public Sub OpenCssInNotepadSavesTheBoxAndOpensIt()
        WithForm(Sub(form) CheckOpen(form.TextBox1, form.Button3, "swift_box_html_generator_CSS.txt"))
    End Sub

    <Fact>
    Public Sub OpenHtmlInNotepadSavesTheBoxAndOpensIt()
        WithForm(Sub(form) CheckOpen(form.TextBox2, form.Button4, "swift_box_html_generator_HTML.txt"))
    End Sub

    <Fact>
    Public Sub OpenInNotepadFromAnEmptyBoxSavesAnEmptyFileAndOpensIt()
        WithForm(
            Sub(form)
                Dim saved As String = Path.Combine(Folder, "swift_box_html_generator_CSS.txt")
                form.TextBox1.Text = "full"
                ' Saves text first, so the empty save below must replace an existing file with an
                ' empty one.
                ClickAndReadOpened(form.Button3)
                form.TextBox1.Text = ""
                Assert.Equal(saved, ClickAndReadOpened(form.Button3))
                Assert.Equal("", File.ReadAllText(saved))
            End Sub)
    End Sub
End Class
