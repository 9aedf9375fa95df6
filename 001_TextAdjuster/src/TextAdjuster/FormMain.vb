' Main window that sends the input box's text through AwTextAdjust and shows the returned text in
' the output box. On load, window size and position are restored through AwFormSetting, and the
' splitter position, line length and two check boxes through AwIni. On closing, all of these are
' written back, with the AwIni values stored under a section named after the form. Selecting text
' in either box shows its character and byte counts in a shared label. Leaving either box clears
' that label.
Imports Telsano.Utility
Imports Telsano.Setting
Imports Telsano.Text

Namespace TextAdjuster
Public Class FormMain

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ' ========================================================================================
    '  Event handler
    ' ----------------------------------------------------------------------------------------
    '　FormMain Load
    ' ========================================================================================
    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Read Form setting
        Dim oSetting As New AwFormSetting
        ' Size and location are handled by AwFormSetting, while the remaining four values go
        ' through AwIni with the form's Name as the section.
        oSetting.RestoreSize(Me)
        oSetting.RestoreLocation(Me)
        Dim oIni As New AwIni
        ' One Try covers all four reads, so a failure stops every later read in the block, not
        ' just the failing one.
        Try
            ' Each value is read as text with a fallback of 235, 100, True or False and then
            ' parsed. For example, a stored LineLen of "abc" makes Decimal.Parse throw on the next
            ' line, so WordWrap and DeleteNLChar keep their designer values. A value outside the
            ' NumericUpDown's Minimum and Maximum also throws and has the same effect.
            splitContainer1.SplitterDistance = Integer.Parse(oIni.GetValue(Me.Name, "SplitPosition", "235"))
            numericLineLen.Value = Decimal.Parse(oIni.GetValue(Me.Name, "LineLen", "100"))
            checkWordWrap.Checked = Boolean.Parse(oIni.GetValue(Me.Name, "WordWrap", "True"))
            checkDeleteNLChar.Checked = Boolean.Parse(oIni.GetValue(Me.Name, "DeleteNLChar", "False"))
        Catch
        End Try
    End Sub

    ' ========================================================================================
    '  Event handler
    ' ----------------------------------------------------------------------------------------
    '　FormMain FormClosing
    ' ========================================================================================
    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Save Form setting
        Dim oSetting As New AwFormSetting
        ' Saves in the same order as the load handler. The key names here must match the ones read
        ' there, or saved values are never restored.
        oSetting.SaveSize(Me)
        oSetting.SaveLocation(Me)
        Dim oIni As New AwIni
        ' Values are written with ToString so the Parse calls in the load handler can read them
        ' back; Boolean.ToString gives "True" or "False", which Boolean.Parse accepts.
        oIni.WriteValue(Me.Name, "SplitPosition", splitContainer1.SplitterDistance.ToString)
        oIni.WriteValue(Me.Name, "LineLen", numericLineLen.Value.ToString)
        oIni.WriteValue(Me.Name, "WordWrap", checkWordWrap.Checked.ToString)
        oIni.WriteValue(Me.Name, "DeleteNLChar", checkDeleteNLChar.Checked.ToString)
    End Sub

    ' ========================================================================================
    '  Event handler
    ' ----------------------------------------------------------------------------------------
    '  Menu - File - Exit
    ' ========================================================================================
    Private Sub menuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFileExit.Click
        ' Close raises FormClosing, so settings are saved on this path as on any other close.
        Me.Close()
    End Sub

    ' ========================================================================================
    '  Event handler
    ' ----------------------------------------------------------------------------------------
    '  Menu - Help - Readme
    ' ========================================================================================
    Private Sub menuHelpReadme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuHelpReadme.Click
        Try
            ' Process.Start hands the path to the shell, which opens the file with its associated
            ' program; any exception, such as a missing file, is reported as not found.
            System.Diagnostics.Process.Start(Application.StartupPath & "\Readme_En.txt")
        Catch
            MessageBox.Show("Readme file is not found.    ", "Confirmation", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' ========================================================================================
    '  Event handler
    ' ----------------------------------------------------------------------------------------
    '  Menu - Help - Telsano
    ' ========================================================================================
    Private Sub menuHelpWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuHelpWebsite.Click
        Const SITE_URL As String = "http://www.telsano.com/en/"
        ' A failure to launch the browser is ignored with no message.
        Try
            System.Diagnostics.Process.Start(SITE_URL)
        Catch
        End Try
    End Sub

    ' ========================================================================================
    '  Event handler
    ' ----------------------------------------------------------------------------------------
    '  Menu - Help - About
    ' ========================================================================================
    Private Sub menuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuHelpAbout.Click
        ' Shown modally with this form as owner, so the main window is blocked until the dialog
        ' closes.
        Dim dlg As New FormDlgAbout
        dlg.ShowDialog(Me)
    End Sub

    ' ========================================================================================
    '  Event handler
    ' ----------------------------------------------------------------------------------------
    '　Button Execute Click
    ' ========================================================================================
    Private Sub buttonExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonExecute.Click
        ' A new AwTextAdjust is created on each click, so no instance state carries over between
        ' runs.
        Dim oAdjust As New AwTextAdjust
        ' Output newlines are fixed to LF whatever the input uses, matching the line feeds
        ' RichTextBox keeps in its Text.
        oAdjust.NewLineChar = NewLineCharType.LF
        ' The line length comes straight from the NumericUpDown, so its Minimum and Maximum bound
        ' the value passed. The whole output box is replaced on each run.
        richOutput.Text = oAdjust.GetAdjustedText(richInput.Text, _
                                          numericLineLen.Value, _
                                          checkWordWrap.Checked, _
                                          checkDeleteNLChar.Checked)
    End Sub

    ' ========================================================================================
    '  Event handler
    ' ----------------------------------------------------------------------------------------
    '　RichTextBox Input Selection Changed
    ' ========================================================================================
    Private Sub richInput_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles richInput.SelectionChanged
        ' SelectedText is empty when nothing is selected, so the label is cleared instead of
        ' showing zero counts.
        Dim str As String = richInput.SelectedText
        Dim nChar As Integer = str.Length
        If 0 < nChar Then
            ' Encoding.Default uses the platform's default code page, so the byte count can differ
            ' from the character count for non-ASCII text. For example, selecting "abc" shows
            ' Characters = 3, Bytes = 3.
            Dim nByte As Integer = System.Text.Encoding.Default.GetByteCount(str)
            labelInfoDisplay.Text = "Characters = " & nChar.ToString & ",  " & _
                                    "Bytes = " & nByte.ToString
        Else
            labelInfoDisplay.Text = ""
        End If
    End Sub

    ' ========================================================================================
    '  Event handler
    ' ----------------------------------------------------------------------------------------
    '　RichTextBox Output Selection Changed
    ' ========================================================================================
    Private Sub richOutput_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles richOutput.SelectionChanged
        ' Same logic as the input handler, and both write to the same label, so the latest
        ' selection change in either box decides what it shows.
        Dim str As String = richOutput.SelectedText
        Dim nChar As Integer = str.Length
        If 0 < nChar Then
            Dim nByte As Integer = System.Text.Encoding.Default.GetByteCount(str)
            labelInfoDisplay.Text = "Characters = " & nChar.ToString & ",  " & _
                                    "Bytes = " & nByte.ToString
        Else
            labelInfoDisplay.Text = ""
        End If
    End Sub

    ' ========================================================================================
    '  Event handler
    ' ----------------------------------------------------------------------------------------
    '　RichTextBox Input Leave
    ' ========================================================================================
    Private Sub richInput_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles richInput.Leave
        ' Clearing on Leave stops one box's counts from staying on screen after focus moves
        ' elsewhere.
        labelInfoDisplay.Text = ""
    End Sub

    ' ========================================================================================
    '  Event handler
    ' ----------------------------------------------------------------------------------------
    '　RichTextBox Output Leave
    ' ========================================================================================
    Private Sub richOutput_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles richOutput.Leave
        ' Mirrors the input box's Leave handler.
        labelInfoDisplay.Text = ""
    End Sub

End Class
End Namespace
