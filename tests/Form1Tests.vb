Imports System.IO

Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random temp folder, since xunit builds a new instance per test, and
    ''' Dispose deletes the folder with its files.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly form As Form1 = MyCompass_PromptFactory.My.MyProject.Forms.Form1

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        Directory.Delete(folder, True)
    End Sub

    Private Sub Fill(name As String, title As String, tags As String, prompt As String)
        form.textboxFolder.Text = folder
        form.textboxFileName.Text = name
        form.textboxTitle.Text = title
        form.textboxTags.Text = tags
        form.richtextboxPrompt.Text = prompt
    End Sub

    <Fact>
    Sub StartedProgramKeepsRunning()
        ' The program as the README starts it; xunit runs the tests from a shadow copy.
        Using program = Process.Start("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/bin/Debug/net48/MyCompassPromptFactory.exe") & """")
            ' WaitForExit returns False while the process is still running after 5000 ms, so the
            ' test passes only if the program lives five seconds; Kill then ends it.
            Assert.False(program.WaitForExit(5000), "the program ended at start")
            program.Kill()
        End Using
    End Sub

    <Fact>
    Sub SaveWritesTitleTagsAndPromptOrReportsAnEmptyField()
        Fill("my prompt", "", "art  code ai", "a fox")
        ' A blank title stops the save with an "Invalid Title" box before any file is written.
        Assert.Equal({"Invalid Title"}, ClickAndAnswer(form.btnSubmit))
        Assert.Empty(Directory.GetFiles(folder))

        form.textboxTitle.Text = "{""steps"":20}"
        Assert.Equal({"Success"}, ClickAndAnswer(form.btnSubmit))
        ' The space in the name becomes an underscore in the file name, the run of spaces between
        ' tags collapses into ", " separators, and the three fields sit on lines split by "***"
        ' lines.
        Assert.Equal({"{""steps"":20}", "***", "art, code, ai", "***", "a fox"}, File.ReadAllLines(Path.Combine(folder, "my_prompt.MyCompass")))
    End Sub

    <Fact>
    Sub LoadFillsFieldsOrRejectsAFileWithoutTwoSeparators()
        ' A "***" stop string and a markdown rule are text of their fields, not separators.
        Fill("my prompt", "{""stop"":""***""}", "art code", "a fox" & vbLf & "***" & vbLf & "on a hill")
        ' The save's captions are not checked; it only writes the file loaded next.
        ClickAndAnswer(form.btnSubmit)
        Fill("", "", "", "")
        Assert.Equal({"Success"}, ClickAndAnswer(form.btnExtractFromFile, Path.Combine(folder, "my_prompt.MyCompass")))
        ' The file name field comes back with a space where the saved file name had an underscore.
        Assert.Equal({"my prompt", "{""stop"":""***""}", "art, code", "a fox" & vbLf & "***" & vbLf & "on a hill"},
                     {form.textboxFileName.Text, form.textboxTitle.Text, form.textboxTags.Text, form.richtextboxPrompt.Text})

        File.WriteAllText(Path.Combine(folder, "bad.MyCompass"), "title" & vbLf & "***" & vbLf & "tags")
        ' With only one "***" separator the load is refused by an "Invalid File Format" box.
        Assert.Equal({"Invalid File Format"}, ClickAndAnswer(form.btnExtractFromFile, Path.Combine(folder, "bad.MyCompass")))
        ' The rejected load leaves the earlier fields untouched.
        Assert.Equal("my prompt", form.textboxFileName.Text)
        Assert.Equal("{""stop"":""***""}", form.textboxTitle.Text)
    End Sub
End Class
