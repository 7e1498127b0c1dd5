Imports System.IO

Public Class StartTests

    <Fact>
    Public Sub BuiltProgramStartedAsTheReadmeSaysKeepsRunning()
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BRATETRA.exe")
        ' Runs the built program under mono as its own process, capturing standard error for the
        ' failure message.
        Using p = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardError = True})
            Dim exited = p.WaitForExit(5000)
            If Not exited Then p.Kill()
            ' Passes only if the program still runs after 5 s, after which it is killed; if it
            ' exited instead, its error output explains why.
            Assert.False(exited, p.StandardError.ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub MainWindowIsTheDefaultInstanceWithItsTextsAndLoadState()
        Using ui As New Ui
            ui.Do(Sub()
                      Dim f = ui.Main
                      ' Ui starts the program through My.Application.Run, so the main window it
                      ' found is the default instance.
                      Assert.Same(BRATETRA.My.MyProject.Forms.Form1, f)
                      Assert.Contains("Maximum Permissible Exposure", f.FCCtextbox.Text)
                      Assert.Contains("ground reflection", f.GndTextBox.Text)
                      Assert.False(f.SaveResultsToolStripMenuItem.Enabled)
                      Assert.False(f.CalculatePowerDensityToolStripMenuItem.Enabled)
                      Assert.False(f.AntListBox.Visible)
                  End Sub)
        End Using
    End Sub
End Class
