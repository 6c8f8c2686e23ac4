<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAbout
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
        Me.lblTitle = New System.Windows.Forms.Label
        Me.picEngine = New System.Windows.Forms.PictureBox
        Me.picProject = New System.Windows.Forms.PictureBox
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.lblAuthor = New System.Windows.Forms.Label
        Me.lblAuthorHP = New System.Windows.Forms.Label
        Me.linkAuthorHP = New System.Windows.Forms.LinkLabel
        Me.linkProjectHP = New System.Windows.Forms.LinkLabel
        Me.lblProjectHP = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.linkEngineHP = New System.Windows.Forms.LinkLabel
        Me.lblEngineHP = New System.Windows.Forms.Label
        Me.lblEngine = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblAuthorEmail = New System.Windows.Forms.Label
        Me.linkMailToAuthor = New System.Windows.Forms.LinkLabel
        CType(Me.picEngine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.DimGray
        Me.lblTitle.Location = New System.Drawing.Point(119, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(260, 25)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "JAR2EXE CONVERTER"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picEngine
        '
        Me.picEngine.Image = Global.JAR2EXE_Converter.My.Resources.Resources.MIDP2EXE
        Me.picEngine.Location = New System.Drawing.Point(12, 189)
        Me.picEngine.Name = "picEngine"
        Me.picEngine.Size = New System.Drawing.Size(64, 64)
        Me.picEngine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEngine.TabIndex = 3
        Me.picEngine.TabStop = False
        '
        'picProject
        '
        Me.picProject.Image = Global.JAR2EXE_Converter.My.Resources.Resources.JAR2EXE
        Me.picProject.Location = New System.Drawing.Point(12, 119)
        Me.picProject.Name = "picProject"
        Me.picProject.Size = New System.Drawing.Size(64, 64)
        Me.picProject.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picProject.TabIndex = 2
        Me.picProject.TabStop = False
        '
        'picLogo
        '
        Me.picLogo.Image = Global.JAR2EXE_Converter.My.Resources.Resources.logo
        Me.picLogo.Location = New System.Drawing.Point(12, 49)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(64, 64)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 1
        Me.picLogo.TabStop = False
        '
        'lblAuthor
        '
        Me.lblAuthor.AutoSize = True
        Me.lblAuthor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblAuthor.Location = New System.Drawing.Point(82, 49)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.Size = New System.Drawing.Size(185, 16)
        Me.lblAuthor.TabIndex = 4
        Me.lblAuthor.Text = "Developer: SAMPLEDEV"
        '
        'lblAuthorHP
        '
        Me.lblAuthorHP.AutoSize = True
        Me.lblAuthorHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblAuthorHP.Location = New System.Drawing.Point(83, 67)
        Me.lblAuthorHP.Name = "lblAuthorHP"
        Me.lblAuthorHP.Size = New System.Drawing.Size(83, 16)
        Me.lblAuthorHP.TabIndex = 5
        Me.lblAuthorHP.Text = "Home page:"
        '
        'linkAuthorHP
        '
        Me.linkAuthorHP.AutoSize = True
        Me.linkAuthorHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.linkAuthorHP.Location = New System.Drawing.Point(172, 67)
        Me.linkAuthorHP.Name = "linkAuthorHP"
        Me.linkAuthorHP.Size = New System.Drawing.Size(330, 16)
        Me.linkAuthorHP.TabIndex = 6
        Me.linkAuthorHP.TabStop = True
        Me.linkAuthorHP.Text = "http://sampledev.example/users/view/sampledev"
        '
        'linkProjectHP
        '
        Me.linkProjectHP.AutoSize = True
        Me.linkProjectHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.linkProjectHP.Location = New System.Drawing.Point(178, 137)
        Me.linkProjectHP.Name = "linkProjectHP"
        Me.linkProjectHP.Size = New System.Drawing.Size(172, 16)
        Me.linkProjectHP.TabIndex = 9
        Me.linkProjectHP.TabStop = True
        Me.linkProjectHP.Text = "http://jar2exe.example"
        '
        'lblProjectHP
        '
        Me.lblProjectHP.AutoSize = True
        Me.lblProjectHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblProjectHP.Location = New System.Drawing.Point(84, 137)
        Me.lblProjectHP.Name = "lblProjectHP"
        Me.lblProjectHP.Size = New System.Drawing.Size(88, 16)
        Me.lblProjectHP.TabIndex = 8
        Me.lblProjectHP.Text = "Project page:"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(83, 119)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(128, 16)
        Me.lblVersion.TabIndex = 7
        Me.lblVersion.Text = "Version: unidentified"
        '
        'linkEngineHP
        '
        Me.linkEngineHP.AutoSize = True
        Me.linkEngineHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.linkEngineHP.Location = New System.Drawing.Point(177, 207)
        Me.linkEngineHP.Name = "linkEngineHP"
        Me.linkEngineHP.Size = New System.Drawing.Size(299, 16)
        Me.linkEngineHP.TabIndex = 12
        Me.linkEngineHP.TabStop = True
        Me.linkEngineHP.Text = "http://engine.example/Project/Midp2Exe"
        '
        'lblEngineHP
        '
        Me.lblEngineHP.AutoSize = True
        Me.lblEngineHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblEngineHP.Location = New System.Drawing.Point(83, 207)
        Me.lblEngineHP.Name = "lblEngineHP"
        Me.lblEngineHP.Size = New System.Drawing.Size(88, 16)
        Me.lblEngineHP.TabIndex = 11
        Me.lblEngineHP.Text = "Engine page:"
        '
        'lblEngine
        '
        Me.lblEngine.AutoSize = True
        Me.lblEngine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblEngine.Location = New System.Drawing.Point(82, 189)
        Me.lblEngine.Name = "lblEngine"
        Me.lblEngine.Size = New System.Drawing.Size(116, 16)
        Me.lblEngine.TabIndex = 10
        Me.lblEngine.Text = "Engine: Midp2Exe"
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnOK.Location = New System.Drawing.Point(215, 256)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblAuthorEmail
        '
        Me.lblAuthorEmail.AutoSize = True
        Me.lblAuthorEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.lblAuthorEmail.Location = New System.Drawing.Point(82, 86)
        Me.lblAuthorEmail.Name = "lblAuthorEmail"
        Me.lblAuthorEmail.Size = New System.Drawing.Size(45, 16)
        Me.lblAuthorEmail.TabIndex = 14
        Me.lblAuthorEmail.Text = "Email:"
        '
        'linkMailToAuthor
        '
        Me.linkMailToAuthor.AutoSize = True
        Me.linkMailToAuthor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.linkMailToAuthor.Location = New System.Drawing.Point(133, 86)
        Me.linkMailToAuthor.Name = "linkMailToAuthor"
        Me.linkMailToAuthor.Size = New System.Drawing.Size(197, 16)
        Me.linkMailToAuthor.TabIndex = 15
        Me.linkMailToAuthor.TabStop = True
        Me.linkMailToAuthor.Text = "sampledev@mail.example"
        '
        'dlgAbout
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(506, 291)
        Me.ControlBox = False
        Me.Controls.Add(Me.linkMailToAuthor)
        Me.Controls.Add(Me.lblAuthorEmail)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.linkEngineHP)
        Me.Controls.Add(Me.lblEngineHP)
        Me.Controls.Add(Me.lblEngine)
        Me.Controls.Add(Me.linkProjectHP)
        Me.Controls.Add(Me.lblProjectHP)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.linkAuthorHP)
        Me.Controls.Add(Me.lblAuthorHP)
        Me.Controls.Add(Me.lblAuthor)
        Me.Controls.Add(Me.picEngine)
        Me.Controls.Add(Me.picProject)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.lblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAbout"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.TopMost = True
        CType(Me.picEngine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picProject As System.Windows.Forms.PictureBox
    Friend WithEvents picEngine As System.Windows.Forms.PictureBox
    Friend WithEvents lblAuthor As System.Windows.Forms.Label
    Friend WithEvents lblAuthorHP As System.Windows.Forms.Label
    Friend WithEvents linkAuthorHP As System.Windows.Forms.LinkLabel
    Friend WithEvents linkProjectHP As System.Windows.Forms.LinkLabel
    Friend WithEvents lblProjectHP As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents linkEngineHP As System.Windows.Forms.LinkLabel
    Friend WithEvents lblEngineHP As System.Windows.Forms.Label
    Friend WithEvents lblEngine As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblAuthorEmail As System.Windows.Forms.Label
    Friend WithEvents linkMailToAuthor As System.Windows.Forms.LinkLabel
End Class
