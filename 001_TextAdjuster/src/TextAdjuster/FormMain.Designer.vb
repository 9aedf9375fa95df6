Namespace TextAdjuster
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.menuStrip1 = New System.Windows.Forms.MenuStrip
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelpReadme = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelpWebsite = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer
        Me.richInput = New System.Windows.Forms.RichTextBox
        Me.labelInput = New System.Windows.Forms.Label
        Me.richOutput = New System.Windows.Forms.RichTextBox
        Me.labelOutput = New System.Windows.Forms.Label
        Me.buttonExecute = New System.Windows.Forms.Button
        Me.panelOption = New System.Windows.Forms.Panel
        Me.labelInfoDisplay = New System.Windows.Forms.Label
        Me.labelInfo = New System.Windows.Forms.Label
        Me.checkDeleteNLChar = New System.Windows.Forms.CheckBox
        Me.checkWordWrap = New System.Windows.Forms.CheckBox
        Me.numericLineLen = New System.Windows.Forms.NumericUpDown
        Me.labelLineLen = New System.Windows.Forms.Label
        Me.menuStrip1.SuspendLayout()
        Me.splitContainer1.Panel1.SuspendLayout()
        Me.splitContainer1.Panel2.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        Me.panelOption.SuspendLayout()
        CType(Me.numericLineLen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'menuStrip1
        '
        Me.menuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFile, Me.menuHelp})
        Me.menuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.menuStrip1.Name = "menuStrip1"
        Me.menuStrip1.Size = New System.Drawing.Size(794, 24)
        Me.menuStrip1.TabIndex = 0
        Me.menuStrip1.Text = "menuStrip1"
        '
        'menuFile
        '
        Me.menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFileExit})
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Size = New System.Drawing.Size(211, 20)
        Me.menuFile.Text = "&File"
        '
        'menuFileExit
        '
        Me.menuFileExit.Name = "menuFileExit"
        Me.menuFileExit.Size = New System.Drawing.Size(255, 22)
        Me.menuFileExit.Text = "E&xit"
        '
        'menuHelp
        '
        Me.menuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuHelpReadme, Me.menuHelpWebsite, Me.menuHelpAbout})
        Me.menuHelp.Name = "menuHelp"
        Me.menuHelp.Size = New System.Drawing.Size(211, 20)
        Me.menuHelp.Text = "&Help"
        '
        'menuHelpReadme
        '
        Me.menuHelpReadme.Name = "menuHelpReadme"
        Me.menuHelpReadme.Size = New System.Drawing.Size(321, 22)
        Me.menuHelpReadme.Text = "&Readme"
        '
        'menuHelpWebsite
        '
        Me.menuHelpWebsite.Name = "menuHelpWebsite"
        Me.menuHelpWebsite.Size = New System.Drawing.Size(321, 22)
        Me.menuHelpWebsite.Text = "A&sterworld"
        '
        'menuHelpAbout
        '
        Me.menuHelpAbout.Name = "menuHelpAbout"
        Me.menuHelpAbout.Size = New System.Drawing.Size(321, 22)
        Me.menuHelpAbout.Text = "&About"
        '
        'splitContainer1
        '
        Me.splitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.splitContainer1.Location = New System.Drawing.Point(5, 50)
        Me.splitContainer1.Name = "splitContainer1"
        Me.splitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splitContainer1.Panel1
        '
        Me.splitContainer1.Panel1.Controls.Add(Me.richInput)
        Me.splitContainer1.Panel1.Controls.Add(Me.labelInput)
        Me.splitContainer1.Panel1MinSize = 50
        '
        'splitContainer1.Panel2
        '
        Me.splitContainer1.Panel2.Controls.Add(Me.richOutput)
        Me.splitContainer1.Panel2.Controls.Add(Me.labelOutput)
        Me.splitContainer1.Panel2.Controls.Add(Me.buttonExecute)
        Me.splitContainer1.Panel2MinSize = 95
        Me.splitContainer1.Size = New System.Drawing.Size(784, 514)
        Me.splitContainer1.SplitterDistance = 235
        Me.splitContainer1.SplitterWidth = 2
        Me.splitContainer1.TabIndex = 2
        '
        'richInput
        '
        Me.richInput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.richInput.Location = New System.Drawing.Point(85, 5)
        Me.richInput.Name = "richInput"
        Me.richInput.Size = New System.Drawing.Size(691, 225)
        Me.richInput.TabIndex = 1
        Me.richInput.Text = ""
        '
        'labelInput
        '
        Me.labelInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labelInput.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labelInput.Location = New System.Drawing.Point(5, 5)
        Me.labelInput.Name = "labelInput"
        Me.labelInput.Size = New System.Drawing.Size(75, 225)
        Me.labelInput.TabIndex = 0
        Me.labelInput.Text = "Input"
        Me.labelInput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'richOutput
        '
        Me.richOutput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.richOutput.Location = New System.Drawing.Point(85, 45)
        Me.richOutput.Name = "richOutput"
        Me.richOutput.Size = New System.Drawing.Size(691, 225)
        Me.richOutput.TabIndex = 2
        Me.richOutput.Text = ""
        '
        'labelOutput
        '
        Me.labelOutput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labelOutput.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labelOutput.Location = New System.Drawing.Point(5, 45)
        Me.labelOutput.Name = "labelOutput"
        Me.labelOutput.Size = New System.Drawing.Size(75, 225)
        Me.labelOutput.TabIndex = 1
        Me.labelOutput.Text = "Output"
        Me.labelOutput.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttonExecute
        '
        Me.buttonExecute.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonExecute.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.buttonExecute.Location = New System.Drawing.Point(292, 8)
        Me.buttonExecute.Name = "buttonExecute"
        Me.buttonExecute.Size = New System.Drawing.Size(200, 25)
        Me.buttonExecute.TabIndex = 0
        Me.buttonExecute.Text = "Convert"
        '
        'panelOption
        '
        Me.panelOption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelOption.Controls.Add(Me.labelInfoDisplay)
        Me.panelOption.Controls.Add(Me.labelInfo)
        Me.panelOption.Controls.Add(Me.checkDeleteNLChar)
        Me.panelOption.Controls.Add(Me.checkWordWrap)
        Me.panelOption.Controls.Add(Me.numericLineLen)
        Me.panelOption.Controls.Add(Me.labelLineLen)
        Me.panelOption.Location = New System.Drawing.Point(5, 28)
        Me.panelOption.Name = "panelOption"
        Me.panelOption.Size = New System.Drawing.Size(784, 23)
        Me.panelOption.TabIndex = 1
        '
        'labelInfoDisplay
        '
        Me.labelInfoDisplay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelInfoDisplay.BackColor = System.Drawing.SystemColors.Window
        Me.labelInfoDisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labelInfoDisplay.Location = New System.Drawing.Point(587, 2)
        Me.labelInfoDisplay.Name = "labelInfoDisplay"
        Me.labelInfoDisplay.Size = New System.Drawing.Size(180, 19)
        Me.labelInfoDisplay.TabIndex = 5
        Me.labelInfoDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labelInfo
        '
        Me.labelInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelInfo.Location = New System.Drawing.Point(502, 2)
        Me.labelInfo.Name = "labelInfo"
        Me.labelInfo.Size = New System.Drawing.Size(75, 19)
        Me.labelInfo.TabIndex = 4
        Me.labelInfo.Text = "Information :"
        Me.labelInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'checkDeleteNLChar
        '
        Me.checkDeleteNLChar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.checkDeleteNLChar.Location = New System.Drawing.Point(285, 2)
        Me.checkDeleteNLChar.Name = "checkDeleteNLChar"
        Me.checkDeleteNLChar.Size = New System.Drawing.Size(100, 19)
        Me.checkDeleteNLChar.TabIndex = 3
        Me.checkDeleteNLChar.Text = "Delete LF"
        '
        'checkWordWrap
        '
        Me.checkWordWrap.Checked = True
        Me.checkWordWrap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkWordWrap.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.checkWordWrap.Location = New System.Drawing.Point(180, 2)
        Me.checkWordWrap.Name = "checkWordWrap"
        Me.checkWordWrap.Size = New System.Drawing.Size(100, 19)
        Me.checkWordWrap.TabIndex = 2
        Me.checkWordWrap.Text = "Word Wrap"
        '
        'numericLineLen
        '
        Me.numericLineLen.Location = New System.Drawing.Point(100, 2)
        Me.numericLineLen.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.numericLineLen.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numericLineLen.Name = "numericLineLen"
        Me.numericLineLen.Size = New System.Drawing.Size(50, 19)
        Me.numericLineLen.TabIndex = 1
        Me.numericLineLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numericLineLen.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'labelLineLen
        '
        Me.labelLineLen.Location = New System.Drawing.Point(5, 2)
        Me.labelLineLen.Name = "labelLineLen"
        Me.labelLineLen.Size = New System.Drawing.Size(90, 19)
        Me.labelLineLen.TabIndex = 0
        Me.labelLineLen.Text = "Line Length"
        Me.labelLineLen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.panelOption)
        Me.Controls.Add(Me.splitContainer1)
        Me.Controls.Add(Me.menuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.menuStrip1
        Me.MaximizeBox = False
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Text Adjuster"
        Me.menuStrip1.ResumeLayout(False)
        Me.menuStrip1.PerformLayout()
        Me.splitContainer1.Panel1.ResumeLayout(False)
        Me.splitContainer1.Panel2.ResumeLayout(False)
        Me.splitContainer1.ResumeLayout(False)
        Me.panelOption.ResumeLayout(False)
        CType(Me.numericLineLen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private menuStrip1 As System.Windows.Forms.MenuStrip
    Private menuFile As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents menuFileExit As System.Windows.Forms.ToolStripMenuItem
    Private menuHelp As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents menuHelpReadme As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents menuHelpWebsite As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents menuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Private splitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents richInput As System.Windows.Forms.RichTextBox
    Private labelInput As System.Windows.Forms.Label
    Private WithEvents richOutput As System.Windows.Forms.RichTextBox
    Private labelOutput As System.Windows.Forms.Label
    Private WithEvents buttonExecute As System.Windows.Forms.Button
    Private panelOption As System.Windows.Forms.Panel
    Private labelInfoDisplay As System.Windows.Forms.Label
    Private labelInfo As System.Windows.Forms.Label
    Private checkDeleteNLChar As System.Windows.Forms.CheckBox
    Private checkWordWrap As System.Windows.Forms.CheckBox
    Private numericLineLen As System.Windows.Forms.NumericUpDown
    Private labelLineLen As System.Windows.Forms.Label

End Class
End Namespace
