' Splits a chosen text file into numbered output files, each holding at most MaxRows data lines.
' When HasHeader is checked, the header line is read once and repeated at the top of every output
' file. The same form can also count the lines in a file, count the comma-separated fields in its
' first line, and save or reload its inputs through GetSetting and SaveSetting. The long loops
' call Application.DoEvents so that a Stop click can run mid-loop and set isStop and Status, which
' the loops then read.
Imports System.IO

Public Class MainForm

    ''' <summary>
    ''' Set by StopBtn_Click and polled by the split and count loops; each run resets it to False
    ''' before its loop starts.
    ''' </summary>
    Dim isStop As Boolean = False
    Dim Status As String
    ''' <summary>
    ''' Folder of the selected input file, set in FileName_TextChanged; GoBtn_Click creates its
    ''' Split subfolder.
    ''' </summary>
    Dim filepath As String

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GoBtn_Click(sender As Object, e As EventArgs) Handles GoBtn.Click
        ' do the work
        If Not checkOK(FileName.Text) Then Exit Sub
        ' start the activity
        HourGlass.Enabled = True
        StopBtn.Visible = True
        GoBtn.Visible = False
        Dim sr As New StreamReader(FileName.Text)
        Dim fname As String = IO.Path.GetFileNameWithoutExtension(FileName.Text)
        Dim fcount As Integer = 0
        Dim lcount As Integer = 0
        ' The header is read before splitting starts, so it is never copied as a data row, and it
        ' is included in the line total.
        If HasHeader.Checked = True Then
            Header.Text = sr.ReadLine
            lcount += 1
        End If
        Application.DoEvents()
        isStop = False
        If Not My.Computer.FileSystem.DirectoryExists(filepath & "\Split\") Then
            Try
                My.Computer.FileSystem.CreateDirectory(filepath & "\Split\")
            Catch ex As Exception
                sr.Close()
                MsgBox(ex.Message)
                HourGlass.Enabled = False
                StopBtn.Visible = False
                GoBtn.Visible = True
                Exit Sub
            End Try
        End If
        Try
            ' Reset on every run; it only becomes "Stopped!" if StopBtn_Click runs during one of
            ' the DoEvents calls below.
            Status = "Done!"
            ' Each pass writes one output file. Peek returns -1 at end of input, so no empty
            ' trailing file is created once every line has been consumed.
            While sr.Peek >= 0 And isStop = False
                fcount += 1
                FileNumber.Text = fcount.ToString
                Application.DoEvents()
                ' For example, input "data.csv" on pass 3 writes "data3.CSV" into OutputPath.
                ' Using disposes the writer even if a write throws.
                Using wf As New StreamWriter(OutputPath.Text & "\" & fname & fcount & ".CSV")
                    If HasHeader.Checked = True Then
                        wf.WriteLine(Header.Text)
                    End If
                    ' The header line is not counted against the limit. For example, 250,000 data
                    ' lines with MaxRows 100000 give three files holding 100,000, 100,000 and
                    ' 50,000 rows, and lcount ends at 250,001 with a header.
                    For i As Double = 1 To Val(MaxRows.Text)
                        Dim rdata As String = sr.ReadLine
                        ' ReadLine returns Nothing at end of input, so the last file can hold
                        ' fewer rows than the limit.
                        If rdata Is Nothing Then Exit For
                        wf.WriteLine(rdata)
                        lcount += 1
                        ' The display refreshes only every 1000 lines to keep UI cost low, and
                        ' DoEvents here is where a Stop click is picked up.
                        If lcount Mod 1000 = 0 Then
                            TotalLines.Text = Format(lcount, "N0")
                            Application.DoEvents()
                        End If
                    Next
                    wf.Close()
                End Using
            End While
            sr.Close()
        Catch ex As Exception
            sr.Close()
            MsgBox(ex.Message)
            HourGlass.Enabled = False
            StopBtn.Visible = False
            GoBtn.Visible = True
            Exit Sub
        End Try

        HourGlass.Enabled = False
        TotalLines.Text = Format(lcount, "N0")
        StopBtn.Visible = False
        GoBtn.Visible = True
        MsgBox(Status & " Files created: " & fcount & vbCrLf & "Total Lines: " & Format(lcount, "N0"))
    End Sub

    Private Sub FilesButton_Click(sender As Object, e As EventArgs) Handles FilesButton.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            FileName.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub ViewHeaderBtn_Click(sender As Object, e As EventArgs) Handles ViewHeaderBtn.Click
        If Not checkOK(FileName.Text) Then Exit Sub
        HourGlass.Enabled = True
        Dim sr As New StreamReader(FileName.Text)
        Header.Text = sr.ReadLine
        sr.Close()
        'Count the commas
        Dim fields() As String = Split(Header.Text, ",")
        HeaderCountLBL.Text = (fields.GetUpperBound(0) + 1).ToString
        HourGlass.Enabled = False

    End Sub

    Private Function checkOK(ByVal text As String) As Boolean
        ' Only checks that the file exists; the callers then open it directly.
        checkOK = My.Computer.FileSystem.FileExists(text)
    End Function

    Private Sub StopBtn_Click(sender As Object, e As EventArgs) Handles StopBtn.Click
        isStop = True
        StopBtn.Visible = False
        ' The Sleep blocks the UI thread for three seconds. Because this handler runs inside a
        ' loop's DoEvents call, Status is already "Stopped!" when that loop resumes and exits.
        Threading.Thread.Sleep(3000)
        Status = "Stopped!"
    End Sub

    Private Sub JustCountBtn_Click(sender As Object, e As EventArgs) Handles JustCountBtn.Click
        If Not checkOK(FileName.Text) Then Exit Sub
        HourGlass.Enabled = True
        StopBtn.Visible = True
        GoBtn.Visible = False
        Dim sr As New StreamReader(FileName.Text)
        Dim lcount As Integer = 0
        isStop = False

        While sr.Peek >= 0 And isStop = False
            sr.ReadLine()
            lcount += 1
            ' The count-only loop refreshes every 50,000 lines, which is less often than the split
            ' loop.
            If lcount Mod 50000 = 0 Then
                TotalLines.Text = Format(lcount, "N0")
                Application.DoEvents()
            End If
        End While

        sr.Close()
        HourGlass.Enabled = False
        TotalLines.Text = Format(lcount, "N0")
        StopBtn.Visible = False
        GoBtn.Visible = True
        MsgBox("Done! Total Lines: " & Format(lcount, "N0"))
    End Sub

    Private Sub HeaderCountLBL_Click(sender As Object, e As EventArgs) Handles HeaderCountLBL.Click

    End Sub

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These read back the strings written by SaveDefaultsToolStripMenuItem_Click. MaxRows
        ' defaults to 100000, and "True" is converted to the Boolean for HasHeader.
        FileName.Text = GetSetting("CSVSpillter", "Init", "Filename", "")
        OutputPath.Text = GetSetting("CSVSpillter", "Init", "Output", "")
        MaxRows.Value = GetSetting("CSVSpillter", "Init", "MaxRows", "100000")
        HasHeader.Checked = GetSetting("CSVSpillter", "Init", "HasHeader", "True")
    End Sub

    Private Sub OpenOutput_Click(sender As Object, e As EventArgs) Handles OpenOutput.Click
        If OutputPath.Text = "" Then
            MsgBox("No output path has been specified.")
        Else
            ' Passing a folder path to Process.Start opens that folder in the shell.
            System.Diagnostics.Process.Start(OutputPath.Text)
        End If
    End Sub

    Private Sub OutputBtn_Click(sender As Object, e As EventArgs) Handles OutputBtn.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            OutputPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub FileName_TextChanged(sender As Object, e As EventArgs) Handles FileName.TextChanged
        If FileName.Text = "" Then Exit Sub
        filepath = Path.GetDirectoryName(FileName.Text)
        ' Suggests a Split folder beside the input file only when no output path has been chosen
        ' yet.
        If OutputPath.Text = "" Then
            OutputPath.Text = filepath & "\Split\"
        End If

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SaveDefaultsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveDefaultsToolStripMenuItem.Click
        ' Values are stored as strings under the same keys that MainForm_Load reads.
        SaveSetting("CSVSpillter", "Init", "Filename", FileName.Text)
        SaveSetting("CSVSpillter", "Init", "Output", OutputPath.Text)
        SaveSetting("CSVSpillter", "Init", "MaxRows", MaxRows.Value.ToString)
        SaveSetting("CSVSpillter", "Init", "HasHeader", HasHeader.Checked.ToString)
        MsgBox("All settings have been saved, and will be used as defaults in the future.")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("(c) ElbeVo Software 2016" & vbCrLf &
               "http://ELBEVOSoftware.com" & vbCrLf &
               "Version 0.0.1" & vbCrLf & vbCrLf &
               "This SOFTWARE PRODUCT is provided by THE PROVIDER ""As Is"" and ""With all faults."" THE PROVIDER makes no representations or warranties of any kind concerning the safety, suitability, lack of viruses, inaccuracies, typographical errors, or other harmful components of this SOFTWARE PRODUCT. There are inherent dangers in the use of any software, and you are solely responsible for determining whether this SOFTWARE PRODUCT is compatible with your equipment and other software installed on your equipment. You are also solely responsible for the protection of your equipment and backup of your data, and THE PROVIDER will not be liable for any damages you may suffer in connection with using, modifying, or distributing this SOFTWARE PRODUCT.")
    End Sub
End Class
