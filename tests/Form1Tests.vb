Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As New listfile.Form1()

    Public Sub New()
        Directory.CreateDirectory(dir)
        For Each name In {"a.txt", "b.TXT", "c.jpg", "tool.exe"}
            File.WriteAllText(Path.Combine(dir, name), "")
        Next
        form.Show()
        form.TextBox1.Text = "-p"
        form.TextBox2.Text = "-q"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(dir, True)
    End Sub

    ' Presses go and answers each dialog it opens, in turn, with its open (True) or cancel (False) button.
    Private Sub PressGo(ParamArray answers() As Boolean)
        Dim pending As New Queue(Of Boolean)(answers)
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f IsNot form AndAlso f.Visible AndAlso pending.Count > 0 Then
                        Dim b = If(pending.Dequeue(), f.AcceptButton, f.CancelButton)
                        b.PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        form.Command1.PerformClick()
        timer.Dispose()
    End Sub

    ' cms.bat, in the sample's folder, holds just the lines for a.txt and b.TXT, in any order.
    Private Sub AssertWritten(tool As String)
        Dim expected = {tool & " -p """ & Path.Combine(dir, "a.txt") & """ -q",
                        tool & " -p """ & Path.Combine(dir, "b.TXT") & """ -q"}
        Dim written = File.ReadAllLines(Path.Combine(dir, "cms.bat"))
        Assert.Equal(expected.OrderBy(Function(s) s), written.OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub GoListsFilesOfTheSampleTypeWithTheProgram()
        form.dlgFileOpen.FileName = Path.Combine(dir, "a.txt")
        form.dlgeFileOpen.FileName = Path.Combine(dir, "tool.exe")
        PressGo(True, True)
        AssertWritten("""" & Path.Combine(dir, "tool.exe") & """")
        Assert.EndsWith(vbCrLf & "2 files selected", form.Text5.Text)
    End Sub

    <Fact>
    Public Sub GoWithNoProgramWritesThePlaceholder()
        form.dlgFileOpen.FileName = Path.Combine(dir, "a.txt")
        ' The program dialog still holds an earlier choice; cancel must not bring it back.
        form.dlgeFileOpen.FileName = Path.Combine(dir, "tool.exe")
        PressGo(True, False)
        AssertWritten("%1%")
    End Sub

    <Fact>
    Public Sub GoWithNoSampleDoesNothing()
        form.Text5.Text = "before"
        ' The sample dialog still holds an earlier choice; cancel must not reuse it. The second
        ' answer cancels the program dialog, should one open.
        form.dlgFileOpen.FileName = Path.Combine(dir, "a.txt")
        PressGo(False, False)
        Assert.False(File.Exists(Path.Combine(dir, "cms.bat")))
        Assert.Equal("before", form.Text5.Text)
    End Sub

    <Fact>
    Public Sub StartEmptiesTheOutputAndEndCloses()
        Assert.Equal("", form.Text5.Text)
        form.command2.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
