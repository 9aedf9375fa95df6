Option Explicit On 

Imports System
Imports System.Windows.Forms

Namespace TextAdjuster

Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.Container = Nothing

    ' Form Controls
    Private WithEvents buttonExecute As System.Windows.Forms.Button
    Private WithEvents richOutput As System.Windows.Forms.RichTextBox
    Private WithEvents richInput As System.Windows.Forms.RichTextBox
    Private WithEvents menuHelpAbout As System.Windows.Forms.MenuItem
    Private WithEvents menuHelpWebsite As System.Windows.Forms.MenuItem
    Private WithEvents menuHelpReadme As System.Windows.Forms.MenuItem
    Private WithEvents menuFileExit As System.Windows.Forms.MenuItem


    ' Main Menu Definition
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Private menuFile As System.Windows.Forms.MenuItem
    Private menuHelp As System.Windows.Forms.MenuItem


    ' Sub Panels
    Private panel1 As System.Windows.Forms.Panel
    Private panel3 As System.Windows.Forms.Panel
    Private splitter1 As System.Windows.Forms.Splitter
    Private panel2 As System.Windows.Forms.Panel


    ' Line Length Layout
    Private labelLine As System.Windows.Forms.Label
    Private numericLineLen As System.Windows.Forms.NumericUpDown


    ' Option Layout
    Private checkDeleteNLChar As System.Windows.Forms.CheckBox
    Private checkWordWrap As System.Windows.Forms.CheckBox
    Private panelOption As System.Windows.Forms.Panel
    Private labelOutput As System.Windows.Forms.Label
    Private labelInput As System.Windows.Forms.Label
    Private labelInfoDisplay As System.Windows.Forms.Label
    Private labelLineLen As System.Windows.Forms.Label
    Private labelInfo As System.Windows.Forms.Label

    ' Protected Methods

    '-----------------------' 
    ' Clean up any resources being used.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows Form Designer generated code"
    '-----------------------' 
    ' Required method for Designer support - do not modify
    ' the contents of this method with the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormMain))
        Me.richInput = New System.Windows.Forms.RichTextBox
        Me.richOutput = New System.Windows.Forms.RichTextBox
        Me.buttonExecute = New System.Windows.Forms.Button
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.menuFile = New System.Windows.Forms.MenuItem
        Me.menuFileExit = New System.Windows.Forms.MenuItem
        Me.menuHelp = New System.Windows.Forms.MenuItem
        Me.menuHelpReadme = New System.Windows.Forms.MenuItem
        Me.menuHelpWebsite = New System.Windows.Forms.MenuItem
        Me.menuHelpAbout = New System.Windows.Forms.MenuItem
        Me.panel1 = New System.Windows.Forms.Panel
        Me.panel3 = New System.Windows.Forms.Panel
        Me.labelOutput = New System.Windows.Forms.Label
        Me.splitter1 = New System.Windows.Forms.Splitter
        Me.panel2 = New System.Windows.Forms.Panel
        Me.labelInput = New System.Windows.Forms.Label
        Me.labelInfo = New System.Windows.Forms.Label
        Me.labelInfoDisplay = New System.Windows.Forms.Label
        Me.labelLineLen = New System.Windows.Forms.Label
        Me.checkDeleteNLChar = New System.Windows.Forms.CheckBox
        Me.numericLineLen = New System.Windows.Forms.NumericUpDown
        Me.labelLine = New System.Windows.Forms.Label
        Me.checkWordWrap = New System.Windows.Forms.CheckBox
        Me.panelOption = New System.Windows.Forms.Panel
        Me.panel1.SuspendLayout()
        Me.panel3.SuspendLayout()
        Me.panel2.SuspendLayout()
        CType(Me.numericLineLen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelOption.SuspendLayout()
        Me.SuspendLayout()
        '
        'richInput
        '
        Me.richInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.richInput.Location = New System.Drawing.Point(85, 5)
        Me.richInput.Name = "richInput"
        Me.richInput.Size = New System.Drawing.Size(692, 225)
        Me.richInput.TabIndex = 1
        Me.richInput.Text = ""
        '
        'richOutput
        '
        Me.richOutput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.richOutput.Location = New System.Drawing.Point(85, 45)
        Me.richOutput.Name = "richOutput"
        Me.richOutput.Size = New System.Drawing.Size(692, 225)
        Me.richOutput.TabIndex = 2
        Me.richOutput.Text = ""
        '
        'buttonExecute
        '
        Me.buttonExecute.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonExecute.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.buttonExecute.Location = New System.Drawing.Point(291, 8)
        Me.buttonExecute.Name = "buttonExecute"
        Me.buttonExecute.Size = New System.Drawing.Size(200, 25)
        Me.buttonExecute.TabIndex = 0
        Me.buttonExecute.Text = "Convert"
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuFile, Me.menuHelp})
        '
        'menuFile
        '
        Me.menuFile.Index = 0
        Me.menuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuFileExit})
        Me.menuFile.Text = "&File"
        '
        'menuFileExit
        '
        Me.menuFileExit.Index = 0
        Me.menuFileExit.Text = "E&xit"
        '
        'menuHelp
        '
        Me.menuHelp.Index = 1
        Me.menuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuHelpReadme, Me.menuHelpWebsite, Me.menuHelpAbout})
        Me.menuHelp.Text = "&Help"
        '
        'menuHelpReadme
        '
        Me.menuHelpReadme.Index = 0
        Me.menuHelpReadme.Text = "&Readme"
        '
        'menuHelpWebsite
        '
        Me.menuHelpWebsite.Index = 1
        Me.menuHelpWebsite.Text = "A&sterworld"
        '
        'menuHelpAbout
        '
        Me.menuHelpAbout.Index = 2
        Me.menuHelpAbout.Text = "&About"
        '
        'panel1
        '
        Me.panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.panel3, Me.splitter1, Me.panel2})
        Me.panel1.Location = New System.Drawing.Point(5, 30)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(782, 510)
        Me.panel1.TabIndex = 2
        '
        'panel3
        '
        Me.panel3.BackColor = System.Drawing.SystemColors.Control
        Me.panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.richOutput, Me.labelOutput, Me.buttonExecute})
        Me.panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel3.Location = New System.Drawing.Point(0, 236)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(782, 274)
        Me.panel3.TabIndex = 2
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
        'splitter1
        '
        Me.splitter1.BackColor = System.Drawing.SystemColors.Control
        Me.splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.splitter1.Location = New System.Drawing.Point(0, 233)
        Me.splitter1.MinExtra = 150
        Me.splitter1.MinSize = 100
        Me.splitter1.Name = "splitter1"
        Me.splitter1.Size = New System.Drawing.Size(782, 3)
        Me.splitter1.TabIndex = 1
        Me.splitter1.TabStop = False
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.SystemColors.Control
        Me.panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.richInput, Me.labelInput})
        Me.panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(782, 233)
        Me.panel2.TabIndex = 0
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
        'labelInfo
        '
        Me.labelInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelInfo.Location = New System.Drawing.Point(500, 2)
        Me.labelInfo.Name = "labelInfo"
        Me.labelInfo.Size = New System.Drawing.Size(75, 19)
        Me.labelInfo.TabIndex = 4
        Me.labelInfo.Text = "Information :"
        Me.labelInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labelInfoDisplay
        '
        Me.labelInfoDisplay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelInfoDisplay.BackColor = System.Drawing.SystemColors.Window
        Me.labelInfoDisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labelInfoDisplay.Location = New System.Drawing.Point(585, 2)
        Me.labelInfoDisplay.Name = "labelInfoDisplay"
        Me.labelInfoDisplay.Size = New System.Drawing.Size(180, 19)
        Me.labelInfoDisplay.TabIndex = 5
        Me.labelInfoDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'checkDeleteNLChar
        '
        Me.checkDeleteNLChar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.checkDeleteNLChar.Location = New System.Drawing.Point(285, 2)
        Me.checkDeleteNLChar.Name = "checkDeleteNLChar"
        Me.checkDeleteNLChar.Size = New System.Drawing.Size(100, 19)
        Me.checkDeleteNLChar.TabIndex = 3
        Me.checkDeleteNLChar.Text = "Delete LF"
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
        'labelLine
        '
        Me.labelLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labelLine.Name = "labelLine"
        Me.labelLine.Size = New System.Drawing.Size(802, 2)
        Me.labelLine.TabIndex = 0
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
        'panelOption
        '
        Me.panelOption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelOption.Controls.AddRange(New System.Windows.Forms.Control() {Me.labelInfoDisplay, Me.labelInfo, Me.checkDeleteNLChar, Me.checkWordWrap, Me.numericLineLen, Me.labelLineLen})
        Me.panelOption.Location = New System.Drawing.Point(5, 6)
        Me.panelOption.Name = "panelOption"
        Me.panelOption.Size = New System.Drawing.Size(782, 23)
        Me.panelOption.TabIndex = 1
        '
        'FormMain
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(794, 547)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.panel1, Me.panelOption, Me.labelLine})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.mainMenu1
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Text Adjuster"
        Me.panel1.ResumeLayout(False)
        Me.panel3.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        CType(Me.numericLineLen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelOption.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

End Namespace
