' Lets the user compose ticker text, preview it in a NewsTicker control built at load time, and
' send it through wsd.SendMessage after a yes/no prompt. Load fills the labels from cmy, org, grp
' and ven, showing "NONE" or "ALL" for empty values. The ticker exists only after Load, and
' closing disposes it.
Imports System

Public Class SndMsg
    Private tic As NewsTicker


    Private Sub SndMsg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Relies on Load having created tic; settings are saved on every close.
        tic.Dispose()
        My.Settings.Save()
    End Sub

    Private Sub SndMsg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = cmy + "  Message Center"
        tic = New NewsTicker()
        Me.Controls.Add(tic)
        tic.Location = New System.Drawing.Point(10, 110)
        ' Thirty pixels narrower than the form, so the ticker stays inside the side margins.
        tic.Size = New System.Drawing.Size(Width - 30, 30)
        tic.Font = New System.Drawing.Font("Arial", 14, System.Drawing.FontStyle.Regular)
        ' With cmy empty, the org, group and ven labels keep their designer text.
        If cmy = "" Then
            labCmy.Text = "NONE"
        Else
            labCmy.Text = cmy
            If org = "" Then
                labOrg.Text = "ALL"
            Else
                labOrg.Text = org
            End If
            If grp = "" Then
                labGrp.Text = "ALL"
            Else
                labGrp.Text = grp
            End If
            If ven = "" Then
                labVen.Text = "ALL"
            Else
                labVen.Text = ven
            End If
        End If
        ' Sets the count for the starting text; TextChanged keeps it current afterwards.
        labCharacterCount.Text = "N:- " + txtMessage.Text.Length.ToString
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearText.Click
        txtMessage.Text = Nothing
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        sendMessage()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' Preview only feeds the ticker and sends nothing.
        tic.Text = txtMessage.Text
    End Sub

    Private Sub sendMessage()
        If MessageBox.Show("Do you want to send the text", cmy + "  Ticker Text", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' Line breaks become two spaces and each single quote is doubled, so "it's" goes out
            ' as "it''s"; the call's return value is shown in SL.
            SL.Text = wsd.SendMessage(lid, grp, ven, txtMessage.Text.Replace(vbCrLf, "  ").Replace("'", "''"))
        End If
    End Sub

    Private Sub txtMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
        labCharacterCount.Text = "N:- " + txtMessage.Text.Length.ToString
    End Sub

End Class
