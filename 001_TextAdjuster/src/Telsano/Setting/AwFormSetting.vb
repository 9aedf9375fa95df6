Namespace Telsano.Setting
Public Class AwFormSetting

    ' ========================================================================================
    '  The form's size and location are kept in the AwIni file under the form's Name. A
    '  restore with nothing stored leaves the form as it is.
    ' ========================================================================================
    Public Sub RestoreSize(ByVal form As Form)
        Dim oIni As New AwIni
        form.Width = Integer.Parse(oIni.GetValue(form.Name, "Width", form.Width.ToString))
        form.Height = Integer.Parse(oIni.GetValue(form.Name, "Height", form.Height.ToString))
    End Sub

    Public Sub RestoreLocation(ByVal form As Form)
        Dim oIni As New AwIni
        Dim strLeft As String = oIni.GetValue(form.Name, "Left", "")
        If strLeft = "" Then Return
        ' A stored location takes the place of the designer's start position.
        form.StartPosition = FormStartPosition.Manual
        form.Left = Integer.Parse(strLeft)
        form.Top = Integer.Parse(oIni.GetValue(form.Name, "Top", form.Top.ToString))
    End Sub

    Public Sub SaveSize(ByVal form As Form)
        Dim oIni As New AwIni
        oIni.WriteValue(form.Name, "Width", form.Width.ToString)
        oIni.WriteValue(form.Name, "Height", form.Height.ToString)
    End Sub

    Public Sub SaveLocation(ByVal form As Form)
        Dim oIni As New AwIni
        oIni.WriteValue(form.Name, "Left", form.Left.ToString)
        oIni.WriteValue(form.Name, "Top", form.Top.ToString)
    End Sub

End Class
End Namespace
