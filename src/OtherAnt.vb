''' <summary>
''' Gets a custom antenna name into the shared NewAnt. OK rejects names over 25 characters by
''' clearing the box and keeping the dialog open. Cancel stores an empty string. Both close with
''' DialogResult.Cancel, so callers must read NewAnt to tell them apart.
''' </summary>
Public Class OtherAnt

    Public Shared NewAnt As String

    Private Sub OtherAnt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        If Len(AntTextBox.Text) > 25 Then
            AntTextBox.Text = ""
            MessageBox.Show("Antenna name or description exceeded 25 characters.  Reenter")
            Exit Sub
        End If
        NewAnt = AntTextBox.Text
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub OthAntCancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OthAntCancelButton.Click
        NewAnt = ""
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
