''' <summary>
''' Shows and edits the antenna gain kept in Form1.gain, with a prompt chosen by whether a gain is
''' already there. Each edit is copied into subgain, and OK writes it back to Form1.gain and closes
''' the dialog; while the box is empty, OK leaves the dialog open and Form1.gain unchanged.
''' </summary>
Public Class GainForm

    Public gain As String
    Dim subgain As String

    Private Sub GainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Form1.gain
        If TextBox1.Text = "" Then
            GainTextBox.Text = "Enter the gain (dBi) for this antenna type then click on the OK button."
        Else
            GainTextBox.Text = "Typical antenna gain for this antenna type is shown below.  If this value is OK, click on the OK button.  If not, enter a new value and then click on the OK button"
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If subgain <> "" Then
            Form1.gain = subgain
            DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        subgain = TextBox1.Text

    End Sub
End Class
