' A Windows Forms window that rewraps the text in one rich text box into another and remembers its
' layout and options between runs. Clicking Execute passes the input text, the line length and the
' two check box flags to AwTextAdjust, and puts the result in the output box. Selecting text in
' either box shows its character and byte counts, and leaving a box clears them. Load reads the
' window size, location and control values back, and Closing writes them out, under keys in the
' form's Name section.
Option Explicit On 

Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Text

Imports Telsano.Setting
Imports Telsano.Text
Imports Telsano.Utility

Namespace TextAdjuster

Public Class FormMain

    ' Main Methods

    '-----------------------' 
    ' Entry point of the application.
    <STAThread()> _
    Public Shared Sub Main()
        ' Run shows the form and blocks until it closes, so the whole application lives inside
        ' this call.
        System.Windows.Forms.Application.Run(New FormMain())
    End Sub

    '-----------------------' 
    Public Sub New()
        MyBase.New()

        '
        'This call is required by the Windows Form Designer.
        '
        InitializeComponent()
    End Sub


    ' Main Menu Event Procedures

    '-----------------------' 
    ' File
    Private Sub menuFileExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuFileExit.Click
        ' Close raises the Closing event, so exiting from the menu also saves the settings.
        Me.Close()
    End Sub


    '-----------------------' 
    ' Help
    Private Sub menuHelpReadme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuHelpReadme.Click
        Try
            ' Any exception from starting the associated viewer shows the same message, whatever
            ' its cause.
            System.Diagnostics.Process.Start(Application.StartupPath & "\Readme_En.txt")
        Catch
            MessageBox.Show("Readme file is not found.    ", "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub menuHelpWebsite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuHelpWebsite.Click
        Try
            ' A failure to open the browser is swallowed without telling the user.
            System.Diagnostics.Process.Start("http://www.telsano.example/en/")
        Catch
            ' do nothing
        End Try
    End Sub

    Private Sub menuHelpAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuHelpAbout.Click
        Dim formAbout As New FormDlgAbout
        formAbout.ShowDialog(Me)
    End Sub


    ' Other Event Procedures

    '-----------------------' 
    Private Sub buttonExecute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttonExecute.Click
        Dim textAdjuster As New AwTextAdjust
        ' A new adjuster is built on each click, and line feeds are chosen here, before the text
        ' is adjusted.
        textAdjuster.NewLineChar = NewLineCharType.LF
        ' CInt rounds the Decimal to the nearest integer, and the result replaces whatever the
        ' output box held.
        richOutput.Text = textAdjuster.GetAdjustedText(richInput.Text, CInt(numericLineLen.Value), checkWordWrap.Checked, checkDeleteNLChar.Checked)
    End Sub


    '-----------------------' 
    Private Sub richInput_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles richInput.SelectionChanged
        Dim strText As String = richInput.SelectedText
        Dim nChar As Integer = strText.Length
        If 0 < nChar Then
            ' Encoding.Default follows the system code page, so the byte count can exceed the
            ' character count, while plain "abc" gives 3 and 3.
            Dim nByte As Integer = Encoding.Default.GetByteCount(strText)
            labelInfoDisplay.Text = ("Characters = " & nChar.ToString() & ",  Bytes = " & nByte.ToString())
        Else
            labelInfoDisplay.Text = ""
        End If
    End Sub

    Private Sub richOutput_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles richOutput.SelectionChanged
        Dim strText As String = richOutput.SelectedText
        Dim nChar As Integer = strText.Length
        If 0 < nChar Then
            Dim nByte As Integer = Encoding.Default.GetByteCount(strText)
            labelInfoDisplay.Text = ("Characters = " & nChar.ToString() & ",  Bytes = " & nByte.ToString())
        Else
            labelInfoDisplay.Text = ""
        End If
    End Sub


    '-----------------------' 
    Private Sub richInput_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles richInput.Leave
        ' This clears the counts so they don't stay shown for a box that no longer has focus.
        labelInfoDisplay.Text = ""
    End Sub

    Private Sub richOutput_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles richOutput.Leave
        labelInfoDisplay.Text = ""
    End Sub


    ' Form Event Procedures

    '-----------------------' 
    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting of Form size and location
        Dim fs As New AwFormSetting
        fs.RestoreSize(Me)
        fs.RestoreLocation(Me)

        ' Setting of the other components
        Dim ini As New AwIni
        Try
            ' All four reads share one Try, so a bad stored value stops the ones after it. For
            ' example, if LineLen holds "abc", the check boxes keep their designer values, and so
            ' does a line length outside the control's range.
            Me.splitter1.SplitPosition = Integer.Parse(ini.GetValue(Me.Name, "SplitPosition", "230"))
            Me.numericLineLen.Value = Decimal.Parse(ini.GetValue(Me.Name, "LineLen", "100"))
            Me.checkWordWrap.Checked = Boolean.Parse(ini.GetValue(Me.Name, "WordWrap", "True"))
            Me.checkDeleteNLChar.Checked = Boolean.Parse(ini.GetValue(Me.Name, "DeleteNLChar", "False"))
        Catch
            ' ignore error
        End Try
    End Sub

    '-----------------------' 
    Private Sub FormMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Setting of Form size and location
        Dim fs As New AwFormSetting
        ' Size is saved before location, as Load restores them, but this handler has no Try, so a
        ' write failure is not caught here.
        fs.SaveSize(Me)
        fs.SaveLocation(Me)

        ' Setting of the other components
        Dim ini As New AwIni
        With ini
            ' These keys match Load, and Boolean.ToString writes "True" or "False", which
            ' Boolean.Parse reads back.
            .WriteValue(Me.Name, "SplitPosition", Me.splitter1.SplitPosition.ToString())
            .WriteValue(Me.Name, "LineLen", Me.numericLineLen.Value.ToString())
            .WriteValue(Me.Name, "WordWrap", Me.checkWordWrap.Checked.ToString())
            .WriteValue(Me.Name, "DeleteNLChar", Me.checkDeleteNLChar.Checked.ToString())
        End With
    End Sub

End Class
    
End Namespace
