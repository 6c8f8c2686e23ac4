<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnCompile = New System.Windows.Forms.Button
        Me.btnOutput = New System.Windows.Forms.Button
        Me.txtOutput = New System.Windows.Forms.TextBox
        Me.lblOutput = New System.Windows.Forms.Label
        Me.btnJARFile = New System.Windows.Forms.Button
        Me.txtJARFile = New System.Windows.Forms.TextBox
        Me.lblJARFile = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.dlgJARFile = New System.Windows.Forms.OpenFileDialog
        Me.dlgOutput = New System.Windows.Forms.FolderBrowserDialog
        Me.btnTest = New System.Windows.Forms.Button
        Me.btnSettings = New System.Windows.Forms.Button
        Me.Tips = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAbout = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.linkMidpApp = New System.Windows.Forms.LinkLabel
        Me.linkEmulator = New System.Windows.Forms.LinkLabel
        Me.linkMidp2Exe = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'btnCompile
        '
        Me.btnCompile.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnCompile.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnCompile.Location = New System.Drawing.Point(80, 168)
        Me.btnCompile.Name = "btnCompile"
        Me.btnCompile.Size = New System.Drawing.Size(108, 46)
        Me.btnCompile.TabIndex = 2
        Me.btnCompile.Text = "Compile"
        Me.Tips.SetToolTip(Me.btnCompile, "Convert the JAR file to EXE file, then copy the output EXE file and runtime libra" & _
                "ry to the output directory")
        Me.btnCompile.UseVisualStyleBackColor = True
        '
        'btnOutput
        '
        Me.btnOutput.Location = New System.Drawing.Point(335, 140)
        Me.btnOutput.Name = "btnOutput"
        Me.btnOutput.Size = New System.Drawing.Size(37, 23)
        Me.btnOutput.TabIndex = 1
        Me.btnOutput.Text = "..."
        Me.Tips.SetToolTip(Me.btnOutput, "Select an output directory (not the main program directory)")
        Me.btnOutput.UseVisualStyleBackColor = True
        '
        'txtOutput
        '
        Me.txtOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtOutput.Location = New System.Drawing.Point(15, 140)
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.ReadOnly = True
        Me.txtOutput.Size = New System.Drawing.Size(315, 22)
        Me.txtOutput.TabIndex = 13
        '
        'lblOutput
        '
        Me.lblOutput.AutoSize = True
        Me.lblOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblOutput.Location = New System.Drawing.Point(11, 122)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(104, 16)
        Me.lblOutput.TabIndex = 12
        Me.lblOutput.Text = "Output directory:"
        '
        'btnJARFile
        '
        Me.btnJARFile.Location = New System.Drawing.Point(335, 93)
        Me.btnJARFile.Name = "btnJARFile"
        Me.btnJARFile.Size = New System.Drawing.Size(37, 23)
        Me.btnJARFile.TabIndex = 0
        Me.btnJARFile.Text = "..."
        Me.Tips.SetToolTip(Me.btnJARFile, "Select a JAR file to convert. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note: The JAR file" & _
                " must be a MIDP application, such as Nokia Mobile Games")
        Me.btnJARFile.UseVisualStyleBackColor = True
        '
        'txtJARFile
        '
        Me.txtJARFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtJARFile.Location = New System.Drawing.Point(15, 93)
        Me.txtJARFile.Name = "txtJARFile"
        Me.txtJARFile.ReadOnly = True
        Me.txtJARFile.Size = New System.Drawing.Size(315, 22)
        Me.txtJARFile.TabIndex = 10
        '
        'lblJARFile
        '
        Me.lblJARFile.AutoSize = True
        Me.lblJARFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblJARFile.Location = New System.Drawing.Point(11, 76)
        Me.lblJARFile.Name = "lblJARFile"
        Me.lblJARFile.Size = New System.Drawing.Size(159, 16)
        Me.lblJARFile.TabIndex = 9
        Me.lblJARFile.Text = "Select JAR file to convert:"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(12, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(368, 48)
        Me.lblTitle.TabIndex = 8
        Me.lblTitle.Text = resources.GetString("lblTitle.Text")
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgJARFile
        '
        Me.dlgJARFile.Filter = "Executable JAR file|*.jar"
        Me.dlgJARFile.RestoreDirectory = True
        Me.dlgJARFile.SupportMultiDottedExtensions = True
        Me.dlgJARFile.Title = "Select JAR file to open"
        '
        'dlgOutput
        '
        Me.dlgOutput.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'btnTest
        '
        Me.btnTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnTest.ForeColor = System.Drawing.Color.DarkRed
        Me.btnTest.Location = New System.Drawing.Point(194, 168)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(108, 46)
        Me.btnTest.TabIndex = 3
        Me.btnTest.Text = "Test"
        Me.Tips.SetToolTip(Me.btnTest, "Convert the JAR file to EXE file, then run the output EXE file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(not copy the output " & _
                "EXE file and runtime library to the output directory)")
        Me.btnTest.UseVisualStyleBackColor = True
        '
        'btnSettings
        '
        Me.btnSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnSettings.ForeColor = System.Drawing.Color.ForestGreen
        Me.btnSettings.Location = New System.Drawing.Point(17, 253)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(98, 27)
        Me.btnSettings.TabIndex = 4
        Me.btnSettings.Text = "Settings..."
        Me.Tips.SetToolTip(Me.btnSettings, "Change the settings, or update Midp2Exe engine.")
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'Tips
        '
        Me.Tips.AutomaticDelay = 100
        Me.Tips.AutoPopDelay = 10000
        Me.Tips.InitialDelay = 100
        Me.Tips.ReshowDelay = 20
        '
        'btnAbout
        '
        Me.btnAbout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnAbout.ForeColor = System.Drawing.Color.Olive
        Me.btnAbout.Location = New System.Drawing.Point(148, 253)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(98, 27)
        Me.btnAbout.TabIndex = 5
        Me.btnAbout.Text = "About..."
        Me.Tips.SetToolTip(Me.btnAbout, "About the program, the author and the Midp2Exe engine")
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.BlueViolet
        Me.btnExit.Location = New System.Drawing.Point(278, 253)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(98, 27)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Exit"
        Me.Tips.SetToolTip(Me.btnExit, "Exit JAR2EXE Converter")
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'linkMidpApp
        '
        Me.linkMidpApp.AutoSize = True
        Me.linkMidpApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.linkMidpApp.Location = New System.Drawing.Point(48, 25)
        Me.linkMidpApp.Name = "linkMidpApp"
        Me.linkMidpApp.Size = New System.Drawing.Size(117, 16)
        Me.linkMidpApp.TabIndex = 20
        Me.linkMidpApp.TabStop = True
        Me.linkMidpApp.Text = "MIDP applications"
        '
        'linkEmulator
        '
        Me.linkEmulator.AutoSize = True
        Me.linkEmulator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.linkEmulator.Location = New System.Drawing.Point(162, 41)
        Me.linkEmulator.Name = "linkEmulator"
        Me.linkEmulator.Size = New System.Drawing.Size(140, 16)
        Me.linkEmulator.TabIndex = 21
        Me.linkEmulator.TabStop = True
        Me.linkEmulator.Text = "Win32 NHAL Emulator"
        '
        'linkMidp2Exe
        '
        Me.linkMidp2Exe.AutoSize = True
        Me.linkMidp2Exe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.linkMidp2Exe.Location = New System.Drawing.Point(129, 9)
        Me.linkMidp2Exe.Name = "linkMidp2Exe"
        Me.linkMidp2Exe.Size = New System.Drawing.Size(68, 16)
        Me.linkMidp2Exe.TabIndex = 22
        Me.linkMidp2Exe.TabStop = True
        Me.linkMidp2Exe.Text = "Midp2Exe"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 292)
        Me.Controls.Add(Me.linkMidp2Exe)
        Me.Controls.Add(Me.linkEmulator)
        Me.Controls.Add(Me.linkMidpApp)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.btnSettings)
        Me.Controls.Add(Me.btnTest)
        Me.Controls.Add(Me.btnCompile)
        Me.Controls.Add(Me.btnOutput)
        Me.Controls.Add(Me.txtOutput)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.btnJARFile)
        Me.Controls.Add(Me.txtJARFile)
        Me.Controls.Add(Me.lblJARFile)
        Me.Controls.Add(Me.lblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "JAR2EXE Converter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCompile As System.Windows.Forms.Button
    Friend WithEvents btnOutput As System.Windows.Forms.Button
    Friend WithEvents txtOutput As System.Windows.Forms.TextBox
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents btnJARFile As System.Windows.Forms.Button
    Friend WithEvents txtJARFile As System.Windows.Forms.TextBox
    Friend WithEvents lblJARFile As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents dlgJARFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgOutput As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnTest As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents Tips As System.Windows.Forms.ToolTip
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents linkMidpApp As System.Windows.Forms.LinkLabel
    Friend WithEvents linkEmulator As System.Windows.Forms.LinkLabel
    Friend WithEvents linkMidp2Exe As System.Windows.Forms.LinkLabel

End Class
