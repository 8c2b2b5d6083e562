''' <summary>
''' One test a job of MainForm, through a new, shown MainForm whose controls are clicked as a user
''' would. One class, so the tests run one at a time: they share the UI and the saved settings.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    Const HeaderLine As String = "id,name"
    ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
    ReadOnly forms As New List(Of MainForm)

    Public Sub Dispose() Implements IDisposable.Dispose
        forms.ForEach(Sub(f) f.Dispose())
        Directory.Delete(folder, True)
    End Sub

    Private Function NewForm() As MainForm
        Dim form As New MainForm()
        forms.Add(form)
        form.Show()
        Return form
    End Function

    Private Shared Function Row(i As Integer) As String
        Return i & ",r" & i
    End Function

    Private Function WriteCsv(name As String, rows As Integer) As String
        Dim file As String = Path.Combine(folder, name)
        IO.File.WriteAllLines(file, {HeaderLine}.Concat(Enumerable.Range(1, rows).Select(AddressOf Row)))
        Return file
    End Function

    Private Function InSplitFolder(name As String) As String
        Return Path.Combine(folder, "Split", name)
    End Function

    ''' <summary>Runs a click and closes each message box it opens, from inside the box's modal
    ''' loop; returns the boxes' texts (Mono's message box keeps its text in msgbox_text).</summary>
    Private Shared Function Click(item As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using closer As New Timer With {.Interval = 50}
            AddHandler closer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.OfType(Of Form).Where(Function(f) Not TypeOf f Is MainForm).ToList()
                        texts.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(box))
                        box.Close()
                    Next
                End Sub
            closer.Start()
            item()
        End Using
        Return texts
    End Function

    <Fact>
    Public Sub SplitFileWritesNumberedFilesOfAtMostMaxRowsEachWithTheHeader()
        Dim input As String = WriteCsv("sales.csv", 2500)
        Dim form As MainForm = NewForm()
        form.FileName.Text = input
        form.MaxRows.Value = 1000
        form.HasHeader.Checked = True

        Assert.Equal({"Done! Files created: 3" & vbCrLf & "Total Lines: 2,501"}, Click(AddressOf form.GoBtn.PerformClick))
        For n As Integer = 1 To 3
            Dim expected = {HeaderLine}.Concat(Enumerable.Range((n - 1) * 1000 + 1, If(n = 3, 500, 1000)).Select(AddressOf Row))
            Assert.Equal(expected, File.ReadAllLines(InSplitFolder("sales" & n & ".CSV")))
        Next
        Assert.False(File.Exists(InSplitFolder("sales4.CSV")))
        Assert.Equal("3", form.FileNumber.Text)
        Assert.Equal("2,501", form.TotalLines.Text)

        ' Without a header the first line is data, and no file starts with a copied header.
        form.HasHeader.Checked = False
        Click(AddressOf form.GoBtn.PerformClick)
        Assert.Equal(HeaderLine, File.ReadLines(InSplitFolder("sales1.CSV")).First())
        Assert.Equal(Row(1000), File.ReadLines(InSplitFolder("sales2.CSV")).First())
        Assert.Equal(501, File.ReadAllLines(InSplitFolder("sales3.CSV")).Length)

        ' An output folder that does not exist: the error is shown and Split File comes back.
        form.OutputPath.Text = Path.Combine(folder, "nowhere")
        Assert.Single(Click(AddressOf form.GoBtn.PerformClick))
        Assert.True(form.GoBtn.Visible)
        Assert.False(form.StopBtn.Visible)

        ' A file that does not exist writes nothing.
        Directory.Delete(Path.Combine(folder, "Split"), True)
        form.FileName.Text = Path.Combine(folder, "missing.csv")
        Assert.Empty(Click(AddressOf form.GoBtn.PerformClick))
        Assert.False(Directory.Exists(Path.Combine(folder, "Split")))
    End Sub

    <Fact>
    Public Sub ViewHeaderOnlyShowsTheFirstLineAndItsFieldCount()
        Dim form As MainForm = NewForm()
        form.FileName.Text = WriteCsv("header.csv", 2)
        form.ViewHeaderBtn.PerformClick()
        Assert.Equal(HeaderLine, form.Header.Text)
        Assert.Equal("2", form.HeaderCountLBL.Text)
    End Sub

    <Fact>
    Public Sub JustCountLinesShowsTheNumberOfLines()
        Dim form As MainForm = NewForm()
        form.FileName.Text = WriteCsv("count.csv", 4)
        Assert.Equal({"Done! Total Lines: 5"}, Click(AddressOf form.JustCountBtn.PerformClick))
        Assert.Equal("5", form.TotalLines.Text)
    End Sub

    <Fact>
    Public Sub StopEndsTheSplitAfterTheFileBeingWritten()
        Dim form As MainForm = NewForm()
        form.FileName.Text = WriteCsv("big.csv", 150000)
        form.MaxRows.Value = 50000
        ' Posted once the first file starts, so what is clicked below comes in through the run's
        ' own message pumping, as a user's clicks would.
        AddHandler form.FileNumber.TextChanged,
            Sub()
                If form.FileNumber.Text = "1" Then
                    form.BeginInvoke(
                        Sub()
                            form.StopBtn.PerformClick()
                            ' Split File stays hidden until the stopped run ends, so no second run starts.
                            form.GoBtn.PerformClick()
                        End Sub)
                End If
            End Sub
        Dim boxes As List(Of String) = Click(AddressOf form.GoBtn.PerformClick)
        Assert.Equal({"Stopped! Files created: 1" & vbCrLf & "Total Lines: 50,001"}, boxes)
        Assert.Equal(50001, File.ReadAllLines(InSplitFolder("big1.CSV")).Length)
        Assert.False(File.Exists(InSplitFolder("big2.CSV")))
    End Sub

    <Fact>
    Public Sub ChoosingTheInputFileFillsOnlyAnEmptyOutputPath()
        Dim form As MainForm = NewForm()
        form.OutputPath.Text = ""
        form.FileName.Text = WriteCsv("a.csv", 1)
        Assert.Equal(folder & "\Split\", form.OutputPath.Text)

        form.OutputPath.Text = "elsewhere"
        form.FileName.Text = WriteCsv("b.csv", 1)
        Assert.Equal("elsewhere", form.OutputPath.Text)

        ' Clearing the file name, as before typing a new one, keeps the output path.
        form.FileName.Text = ""
        Assert.Equal("elsewhere", form.OutputPath.Text)
    End Sub

    <Fact>
    Public Sub SaveAsDefaultsIsWhatTheNextWindowLoads()
        Dim form As MainForm = NewForm()
        form.FileName.Text = WriteCsv("saved.csv", 1)
        form.OutputPath.Text = folder
        form.MaxRows.Value = 1234
        form.HasHeader.Checked = False
        Try
            Assert.Single(Click(AddressOf form.SaveDefaultsToolStripMenuItem.PerformClick))
            Dim again As MainForm = NewForm()
            Assert.Equal(form.FileName.Text, again.FileName.Text)
            Assert.Equal(folder, again.OutputPath.Text)
            Assert.Equal(1234D, again.MaxRows.Value)
            Assert.False(again.HasHeader.Checked)
        Finally
            DeleteSetting("CSVSpillter")
        End Try
    End Sub

    <Fact>
    Public Sub OpenOutputFolderWithoutAPathOnlySaysSo()
        Dim form As MainForm = NewForm()
        form.OutputPath.Text = ""
        Assert.Equal({"No output path has been specified."}, Click(AddressOf form.OpenOutput.PerformClick))
    End Sub

    <Fact>
    Public Sub AboutShowsItsBoxAndExitClosesTheWindow()
        Dim form As MainForm = NewForm()
        Assert.Single(Click(AddressOf form.AboutToolStripMenuItem.PerformClick))
        form.ExitToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
