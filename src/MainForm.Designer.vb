<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FileName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HasHeader = New System.Windows.Forms.CheckBox()
        Me.GoBtn = New System.Windows.Forms.Button()
        Me.Header = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FileNumber = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FilesButton = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ViewHeaderBtn = New System.Windows.Forms.Button()
        Me.MaxRows = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TotalLines = New System.Windows.Forms.Label()
        Me.StopBtn = New System.Windows.Forms.Button()
        Me.JustCountBtn = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.HeaderCountLBL = New System.Windows.Forms.Label()
        Me.OpenOutput = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.OutputPath = New System.Windows.Forms.TextBox()
        Me.OutputBtn = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDefaultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.MaxRows, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter File Name"
        '
        'FileName
        '
        Me.FileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileName.Location = New System.Drawing.Point(21, 45)
        Me.FileName.Name = "FileName"
        Me.FileName.Size = New System.Drawing.Size(501, 20)
        Me.FileName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Enter Max number of rows:"
        '
        'HasHeader
        '
        Me.HasHeader.AutoSize = True
        Me.HasHeader.Checked = True
        Me.HasHeader.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HasHeader.Location = New System.Drawing.Point(24, 152)
        Me.HasHeader.Name = "HasHeader"
        Me.HasHeader.Size = New System.Drawing.Size(80, 17)
        Me.HasHeader.TabIndex = 4
        Me.HasHeader.Text = "HasHeader"
        Me.HasHeader.UseVisualStyleBackColor = True
        '
        'GoBtn
        '
        Me.GoBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GoBtn.Location = New System.Drawing.Point(20, 410)
        Me.GoBtn.Name = "GoBtn"
        Me.GoBtn.Size = New System.Drawing.Size(75, 25)
        Me.GoBtn.TabIndex = 8
        Me.GoBtn.Text = "&Split File"
        Me.GoBtn.UseVisualStyleBackColor = True
        '
        'Header
        '
        Me.Header.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Header.Location = New System.Drawing.Point(21, 193)
        Me.Header.Multiline = True
        Me.Header.Name = "Header"
        Me.Header.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Header.Size = New System.Drawing.Size(555, 188)
        Me.Header.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 172)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Header"
        '
        'FileNumber
        '
        Me.FileNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FileNumber.AutoSize = True
        Me.FileNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileNumber.Location = New System.Drawing.Point(426, 389)
        Me.FileNumber.Name = "FileNumber"
        Me.FileNumber.Size = New System.Drawing.Size(15, 16)
        Me.FileNumber.TabIndex = 8
        Me.FileNumber.Text = "0"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(279, 389)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Number of Splits so far:"
        '
        'FilesButton
        '
        Me.FilesButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilesButton.Location = New System.Drawing.Point(525, 45)
        Me.FilesButton.Name = "FilesButton"
        Me.FilesButton.Size = New System.Drawing.Size(47, 20)
        Me.FilesButton.TabIndex = 10
        Me.FilesButton.Text = "..."
        Me.FilesButton.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "CSV Files|*.csv|All files|*.*"
        '
        'ViewHeaderBtn
        '
        Me.ViewHeaderBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewHeaderBtn.Location = New System.Drawing.Point(460, 150)
        Me.ViewHeaderBtn.Name = "ViewHeaderBtn"
        Me.ViewHeaderBtn.Size = New System.Drawing.Size(116, 22)
        Me.ViewHeaderBtn.TabIndex = 6
        Me.ViewHeaderBtn.Text = "&View Header Only"
        Me.ViewHeaderBtn.UseVisualStyleBackColor = True
        '
        'MaxRows
        '
        Me.MaxRows.Location = New System.Drawing.Point(24, 90)
        Me.MaxRows.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.MaxRows.Name = "MaxRows"
        Me.MaxRows.Size = New System.Drawing.Size(123, 20)
        Me.MaxRows.TabIndex = 2
        Me.MaxRows.Value = New Decimal(New Integer() {100000, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(472, 389)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Total Lines:"
        '
        'TotalLines
        '
        Me.TotalLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalLines.AutoSize = True
        Me.TotalLines.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLines.Location = New System.Drawing.Point(565, 389)
        Me.TotalLines.Name = "TotalLines"
        Me.TotalLines.Size = New System.Drawing.Size(15, 16)
        Me.TotalLines.TabIndex = 15
        Me.TotalLines.Text = "0"
        '
        'StopBtn
        '
        Me.StopBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StopBtn.Location = New System.Drawing.Point(20, 410)
        Me.StopBtn.Name = "StopBtn"
        Me.StopBtn.Size = New System.Drawing.Size(71, 25)
        Me.StopBtn.TabIndex = 16
        Me.StopBtn.Text = "Stop!"
        Me.StopBtn.UseVisualStyleBackColor = True
        Me.StopBtn.Visible = False
        '
        'JustCountBtn
        '
        Me.JustCountBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.JustCountBtn.Location = New System.Drawing.Point(324, 152)
        Me.JustCountBtn.Name = "JustCountBtn"
        Me.JustCountBtn.Size = New System.Drawing.Size(116, 20)
        Me.JustCountBtn.TabIndex = 5
        Me.JustCountBtn.Text = "&Just Count Lines"
        Me.JustCountBtn.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(135, 389)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "HeaderCount"
        '
        'HeaderCountLBL
        '
        Me.HeaderCountLBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HeaderCountLBL.AutoSize = True
        Me.HeaderCountLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderCountLBL.Location = New System.Drawing.Point(229, 389)
        Me.HeaderCountLBL.Name = "HeaderCountLBL"
        Me.HeaderCountLBL.Size = New System.Drawing.Size(15, 16)
        Me.HeaderCountLBL.TabIndex = 19
        Me.HeaderCountLBL.Text = "0"
        '
        'OpenOutput
        '
        Me.OpenOutput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpenOutput.Location = New System.Drawing.Point(454, 412)
        Me.OpenOutput.Name = "OpenOutput"
        Me.OpenOutput.Size = New System.Drawing.Size(122, 24)
        Me.OpenOutput.TabIndex = 9
        Me.OpenOutput.Text = "&Open Output Folder"
        Me.OpenOutput.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = " Output Folder"
        '
        'OutputPath
        '
        Me.OutputPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutputPath.Location = New System.Drawing.Point(21, 126)
        Me.OutputPath.Name = "OutputPath"
        Me.OutputPath.Size = New System.Drawing.Size(498, 20)
        Me.OutputPath.TabIndex = 3
        '
        'OutputBtn
        '
        Me.OutputBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutputBtn.Location = New System.Drawing.Point(525, 126)
        Me.OutputBtn.Name = "OutputBtn"
        Me.OutputBtn.Size = New System.Drawing.Size(47, 20)
        Me.OutputBtn.TabIndex = 23
        Me.OutputBtn.Text = "..."
        Me.OutputBtn.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(588, 24)
        Me.MenuStrip1.TabIndex = 24
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveDefaultsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'SaveDefaultsToolStripMenuItem
        '
        Me.SaveDefaultsToolStripMenuItem.Name = "SaveDefaultsToolStripMenuItem"
        Me.SaveDefaultsToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SaveDefaultsToolStripMenuItem.Text = "Save As &Defaults"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 448)
        Me.Controls.Add(Me.OutputBtn)
        Me.Controls.Add(Me.OutputPath)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.OpenOutput)
        Me.Controls.Add(Me.HeaderCountLBL)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.JustCountBtn)
        Me.Controls.Add(Me.TotalLines)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.MaxRows)
        Me.Controls.Add(Me.ViewHeaderBtn)
        Me.Controls.Add(Me.FilesButton)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.FileNumber)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Header)
        Me.Controls.Add(Me.GoBtn)
        Me.Controls.Add(Me.HasHeader)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.FileName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StopBtn)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainForm"
        Me.Text = "Breakup CSV files by number of rows"
        CType(Me.MaxRows, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FileName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HasHeader As System.Windows.Forms.CheckBox
    Friend WithEvents GoBtn As System.Windows.Forms.Button
    Friend WithEvents Header As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FileNumber As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FilesButton As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ViewHeaderBtn As System.Windows.Forms.Button
    Friend WithEvents MaxRows As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TotalLines As System.Windows.Forms.Label
    Friend WithEvents StopBtn As System.Windows.Forms.Button
    Friend WithEvents JustCountBtn As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents HeaderCountLBL As System.Windows.Forms.Label
    Friend WithEvents OpenOutput As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OutputPath As System.Windows.Forms.TextBox
    Friend WithEvents OutputBtn As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDefaultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
