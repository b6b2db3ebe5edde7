''' <summary>
''' Qax is the program's prompt and message box. Answer shows it modally with the entry that the
''' preset names and returns True for OK; what was entered is left in TextOut, sDate and eDate.
''' </summary>
Public Class Qax

    Public Enum Presets
        LoginOK
        onlyOK
        onlyOKCancel
        textOKCancel
        twoDatesOK
        oneDate
    End Enum

    Public TextOut As String = ""
    Public sDate As String = ""
    Public eDate As String = ""
    Public dateFormat As String

    Public Function Answer(ByVal msg As String, ByVal preset As Presets, ByVal txt As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer) As Boolean
        labMessage.Text = msg.Replace("|", vbCrLf)
        txtEntry.Text = txt
        txtEntry.Visible = (preset = Presets.LoginOK Or preset = Presets.textOKCancel)
        dtpStart.Visible = (preset = Presets.twoDatesOK Or preset = Presets.oneDate)
        dtpEnd.Visible = (preset = Presets.twoDatesOK)
        btnCancel.Visible = (preset = Presets.onlyOKCancel Or preset = Presets.textOKCancel)
        Size = New Size(w, h)
        If x <> 0 Or y <> 0 Then
            StartPosition = FormStartPosition.Manual
            Location = New Point(x, y)
        Else
            StartPosition = FormStartPosition.CenterScreen
        End If
        If txtEntry.Visible Then ActiveControl = txtEntry Else ActiveControl = btnOK

        Dim ok As Boolean = (ShowDialog() = DialogResult.OK)
        TextOut = txtEntry.Text
        sDate = dtpStart.Value.ToString(dateFormat)
        eDate = dtpEnd.Value.ToString(dateFormat)
        Return ok
    End Function

    ' Esc answers Cancel also where the preset shows no Cancel button.
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Escape Then
            DialogResult = DialogResult.Cancel
            Return True
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function
End Class
