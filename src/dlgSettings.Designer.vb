<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSettings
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.grpOverwrite = New System.Windows.Forms.GroupBox
        Me.radio2 = New System.Windows.Forms.RadioButton
        Me.radio1 = New System.Windows.Forms.RadioButton
        Me.radio0 = New System.Windows.Forms.RadioButton
        Me.grpEngine = New System.Windows.Forms.GroupBox
        Me.btnUpdateEngine = New System.Windows.Forms.Button
        Me.lblVer2 = New System.Windows.Forms.Label
        Me.lblVer1 = New System.Windows.Forms.Label
        Me.lblRuntimeDllVersion = New System.Windows.Forms.Label
        Me.lblCompilerVersion = New System.Windows.Forms.Label
        Me.Tips = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpOverwrite.SuspendLayout()
        Me.grpEngine.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(113, 272)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 5
        Me.Cancel_Button.Text = "Cancel"
        '
        'grpOverwrite
        '
        Me.grpOverwrite.Controls.Add(Me.radio2)
        Me.grpOverwrite.Controls.Add(Me.radio1)
        Me.grpOverwrite.Controls.Add(Me.radio0)
        Me.grpOverwrite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.grpOverwrite.Location = New System.Drawing.Point(12, 12)
        Me.grpOverwrite.Name = "grpOverwrite"
        Me.grpOverwrite.Size = New System.Drawing.Size(247, 97)
        Me.grpOverwrite.TabIndex = 1
        Me.grpOverwrite.TabStop = False
        Me.grpOverwrite.Text = "If the EXE file exists in the output directory"
        '
        'radio2
        '
        Me.radio2.AutoSize = True
        Me.radio2.Location = New System.Drawing.Point(6, 65)
        Me.radio2.Name = "radio2"
        Me.radio2.Size = New System.Drawing.Size(71, 20)
        Me.radio2.TabIndex = 2
        Me.radio2.TabStop = True
        Me.radio2.Text = "Ask me"
        Me.Tips.SetToolTip(Me.radio2, "When you compile the JAR file, this program will ask you to overwrite the old EX" & _
                "E file and runtime library")
        Me.radio2.UseVisualStyleBackColor = True
        '
        'radio1
        '
        Me.radio1.AutoSize = True
        Me.radio1.Checked = True
        Me.radio1.Location = New System.Drawing.Point(6, 42)
        Me.radio1.Name = "radio1"
        Me.radio1.Size = New System.Drawing.Size(126, 20)
        Me.radio1.TabIndex = 1
        Me.radio1.TabStop = True
        Me.radio1.Text = "Overwrite all files"
        Me.Tips.SetToolTip(Me.radio1, "When you compile the JAR file, this program will overwrite the old EXE file and r" & _
                "untime library")
        Me.radio1.UseVisualStyleBackColor = True
        '
        'radio0
        '
        Me.radio0.AutoSize = True
        Me.radio0.Location = New System.Drawing.Point(6, 19)
        Me.radio0.Name = "radio0"
        Me.radio0.Size = New System.Drawing.Size(90, 20)
        Me.radio0.TabIndex = 0
        Me.radio0.TabStop = True
        Me.radio0.Text = "Do nothing"
        Me.Tips.SetToolTip(Me.radio0, "When you compile the JAR file, this program will not overwrite the old EXE file " & _
                "and runtime library")
        Me.radio0.UseVisualStyleBackColor = True
        '
        'grpEngine
        '
        Me.grpEngine.Controls.Add(Me.btnUpdateEngine)
        Me.grpEngine.Controls.Add(Me.lblVer2)
        Me.grpEngine.Controls.Add(Me.lblVer1)
        Me.grpEngine.Controls.Add(Me.lblRuntimeDllVersion)
        Me.grpEngine.Controls.Add(Me.lblCompilerVersion)
        Me.grpEngine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.grpEngine.Location = New System.Drawing.Point(12, 115)
        Me.grpEngine.Name = "grpEngine"
        Me.grpEngine.Size = New System.Drawing.Size(247, 147)
        Me.grpEngine.TabIndex = 2
        Me.grpEngine.TabStop = False
        Me.grpEngine.Text = "Midp2Exe engine"
        '
        'btnUpdateEngine
        '
        Me.btnUpdateEngine.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.btnUpdateEngine.ForeColor = System.Drawing.Color.DarkRed
        Me.btnUpdateEngine.Location = New System.Drawing.Point(53, 86)
        Me.btnUpdateEngine.Name = "btnUpdateEngine"
        Me.btnUpdateEngine.Size = New System.Drawing.Size(142, 43)
        Me.btnUpdateEngine.TabIndex = 3
        Me.btnUpdateEngine.Text = "Update engine!"
        Me.Tips.SetToolTip(Me.btnUpdateEngine, "Update the compiler and the runtime library from Midp2Exe home page")
        Me.btnUpdateEngine.UseVisualStyleBackColor = True
        '
        'lblVer2
        '
        Me.lblVer2.AutoSize = True
        Me.lblVer2.Location = New System.Drawing.Point(132, 50)
        Me.lblVer2.Name = "lblVer2"
        Me.lblVer2.Size = New System.Drawing.Size(79, 16)
        Me.lblVer2.TabIndex = 3
        Me.lblVer2.Text = "Unidentified"
        '
        'lblVer1
        '
        Me.lblVer1.AutoSize = True
        Me.lblVer1.Location = New System.Drawing.Point(132, 26)
        Me.lblVer1.Name = "lblVer1"
        Me.lblVer1.Size = New System.Drawing.Size(79, 16)
        Me.lblVer1.TabIndex = 2
        Me.lblVer1.Text = "Unidentified"
        '
        'lblRuntimeDllVersion
        '
        Me.lblRuntimeDllVersion.AutoSize = True
        Me.lblRuntimeDllVersion.Location = New System.Drawing.Point(6, 50)
        Me.lblRuntimeDllVersion.Name = "lblRuntimeDllVersion"
        Me.lblRuntimeDllVersion.Size = New System.Drawing.Size(151, 16)
        Me.lblRuntimeDllVersion.TabIndex = 1
        Me.lblRuntimeDllVersion.Text = "Runtime Library version:"
        '
        'lblCompilerVersion
        '
        Me.lblCompilerVersion.AutoSize = True
        Me.lblCompilerVersion.Location = New System.Drawing.Point(6, 26)
        Me.lblCompilerVersion.Name = "lblCompilerVersion"
        Me.lblCompilerVersion.Size = New System.Drawing.Size(112, 16)
        Me.lblCompilerVersion.TabIndex = 0
        Me.lblCompilerVersion.Text = "Compiler version:"
        '
        'Tips
        '
        Me.Tips.AutomaticDelay = 100
        Me.Tips.AutoPopDelay = 10000
        Me.Tips.InitialDelay = 100
        Me.Tips.ReshowDelay = 20
        '
        'dlgSettings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(271, 313)
        Me.Controls.Add(Me.grpEngine)
        Me.Controls.Add(Me.grpOverwrite)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpOverwrite.ResumeLayout(False)
        Me.grpOverwrite.PerformLayout()
        Me.grpEngine.ResumeLayout(False)
        Me.grpEngine.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents grpOverwrite As System.Windows.Forms.GroupBox
    Friend WithEvents radio2 As System.Windows.Forms.RadioButton
    Friend WithEvents radio1 As System.Windows.Forms.RadioButton
    Friend WithEvents radio0 As System.Windows.Forms.RadioButton
    Friend WithEvents grpEngine As System.Windows.Forms.GroupBox
    Friend WithEvents lblVer2 As System.Windows.Forms.Label
    Friend WithEvents lblVer1 As System.Windows.Forms.Label
    Friend WithEvents lblRuntimeDllVersion As System.Windows.Forms.Label
    Friend WithEvents lblCompilerVersion As System.Windows.Forms.Label
    Friend WithEvents btnUpdateEngine As System.Windows.Forms.Button
    Friend WithEvents Tips As System.Windows.Forms.ToolTip

End Class
