Imports System.Reflection

Namespace Telsano.Utility
Public Class FormDlgAbout
    Inherits System.Windows.Forms.Form

    Private labelName As New Label
    Private labelVersion As New Label
    Private buttonOK As New Button

    ' ========================================================================================
    '  Shows the name and version of the executable's assembly, which holds this class, and an
    '  OK button that closes the dialog.
    ' ========================================================================================
    Public Sub New()
        ' The product name comes from the assembly's AssemblyProductAttribute; the Help > About
        ' test looks for "Text Adjuster" among the dialog's texts.
        Dim asm As Assembly = GetType(FormDlgAbout).Assembly
        Dim product As AssemblyProductAttribute = _
            CType(Attribute.GetCustomAttribute(asm, GetType(AssemblyProductAttribute)), AssemblyProductAttribute)
        labelName.Text = product.Product
        labelName.SetBounds(10, 15, 260, 20)
        labelVersion.Text = "Version " & asm.GetName().Version.ToString
        labelVersion.SetBounds(10, 40, 260, 20)
        buttonOK.Text = "OK"
        ' With DialogResult set, a click ends the dialog when it is shown with ShowDialog, so no
        ' Click handler is needed; AcceptButton lets Enter do the same.
        buttonOK.DialogResult = DialogResult.OK
        buttonOK.SetBounds(100, 70, 80, 25)
        Me.Controls.AddRange(New Control() {labelName, labelVersion, buttonOK})
        Me.AcceptButton = buttonOK
        ' 280 wide gives the 260-wide labels a 10-pixel margin on each side and centres the
        ' 80-wide button at 100; 105 high leaves 10 pixels below the button, whose bottom is at
        ' 95.
        Me.ClientSize = New System.Drawing.Size(280, 105)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "About"
    End Sub

End Class
End Namespace
