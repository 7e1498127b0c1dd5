Imports System.IO

Public Class SaveTests

    ''' <summary>The report's name as the windows make it: literal under Mono, in the working folder.</summary>
    Private Shared Function Report(kind As String, Optional antenna As String = "Half-Wave Dipole") As String
        ' The name as the windows build it from the kind, the antenna and today's date; under Mono
        ' it is a literal file name in the working folder.
        Dim name = "c:\MPE\" & kind & " " & antenna & Format(DateTime.Now, " MMM dd yyyy") & ".txt"
        ' Deleted first so that a file from an earlier run cannot add to the counts.
        File.Delete(name)
        Return name
    End Function

    Private Shared Sub EnterDetails(s As BRATETRA.Save, name As String)
        s.NameTextBox.Text = name
        s.CallTextBox.Text = "W1XYZ"
        s.AddressTextBox.Text = "1 Main St"
        s.CityTextBox.Text = "Springfield"
        s.StateTextBox.Text = "IL"
        s.ZipTextBox.Text = "62701"
        s.OKButton.PerformClick()
    End Sub

    Private Shared Function Count(text As String, part As String) As Integer
        ' Removing every match and dividing the length lost by the part's length counts
        ' non-overlapping matches: "abab" and "ab" give (4 − 0) \ 2 = 2.
        Return (text.Length - text.Replace(part, "").Length) \ part.Length
    End Function

    <Fact>
    Public Sub MainWindowAsksForTheStationOnceThenAppends()
        ' The licensee is shared across tests; emptying it makes the first save ask for station
        ' details.
        BRATETRA.Form1.licensee = ""
        Dim name = Report("MPE")
        Using ui As New Ui
            ui.EnterStation("100", "14.2")
            ui.WaitFor(Function() ui.Main.SaveResultsToolStripMenuItem.Enabled)
            ' One Save answer serves two saves: a second dialog would hold the step until it timed
            ' out.
            ui.Expect(Of BRATETRA.Save)(Sub(s) EnterDetails(s, "Ann Lee"))
            ui.Do(Sub() ui.Main.SaveResultsToolStripMenuItem.PerformClick())
            Assert.True(ui.Read(Function() ui.Main.SavedLabel.Visible))
            ui.Do(Sub() ui.Main.SaveResultsToolStripMenuItem.PerformClick())
        End Using
        ' Read after Using, once the program has closed.
        Dim text = File.ReadAllText(name)
        File.Delete(name)
        Assert.StartsWith("RESULTS OF STATION EVALUATION FOR:" & vbNewLine & vbNewLine & "Ann Lee W1XYZ" & vbNewLine & "1 Main St" & vbNewLine & "Springfield, IL 62701", text)
        ' One heading with two copies of the results shows that the second save appended.
        Assert.Equal(1, Count(text, "RESULTS OF STATION EVALUATION"))
        Assert.Equal(2, Count(text, "Antenna Type: Half-Wave Dipole"))
        Assert.Equal(2, Count(text, "Uncontrolled Environment:  6.3 ft."))
    End Sub

    <Fact>
    Public Sub PowerDensityWindowAsksOnceAppendsAndLaterReportsReuseTheStation()
        BRATETRA.Form1.licensee = ""
        Dim name = Report("PwrDensity")
        Dim mpe = Report("MPE")
        Using ui As New Ui
            Dim p = PowerDensityTests.AtTenFeet(ui)
            ui.Expect(Of BRATETRA.Save)(Sub(s) EnterDetails(s, "Bob Ray"))
            ui.Do(Sub() p.SaveReportToolStripMenuItem.PerformClick())
            ui.Do(Sub() p.SaveReportToolStripMenuItem.PerformClick())
            ' Closing the power density window frees the main window's menu.
            ui.Do(Sub() p.CancelToolStripMenuItem.PerformClick())
            ' No Save answer is queued, so this report must reuse the details entered above.
            ui.Do(Sub() ui.Main.SaveResultsToolStripMenuItem.PerformClick())
        End Using
        Dim text = File.ReadAllText(name)
        Dim later = File.ReadAllText(mpe)
        File.Delete(name)
        File.Delete(mpe)
        Assert.StartsWith("RESULTS OF POWER DENSITY CALCULAITON FOR:" & vbCrLf & vbCrLf & "Bob Ray W1XYZ", text)
        Assert.Equal(1, Count(text, "RESULTS OF POWER DENSITY CALCULAITON"))
        Assert.Equal(2, Count(text, "Distance from the point of interest to the antenna: 10 feet"))
        Assert.Equal(2, Count(text, "Uncontrolled Environment:  40%"))
        Assert.StartsWith("RESULTS OF STATION EVALUATION FOR:" & vbNewLine & vbNewLine & "Bob Ray W1XYZ", later)
    End Sub

    <Fact>
    Public Sub AntennaNameWithASlashIsSavedUnderADashFromBothWindows()
        BRATETRA.Form1.licensee = ""
        ' The slash in the antenna name becomes a dash in the file name, while the text keeps the
        ' slash.
        Dim name = Report("PwrDensity", "5-8 Wave")
        Dim mpe = Report("MPE", "5-8 Wave")
        Using ui As New Ui
            Dim p = PowerDensityTests.AtTenFeet(ui, antenna:="5/8 Wave")
            ui.Expect(Of BRATETRA.Save)(Sub(s) EnterDetails(s, "Ann Lee"))
            ui.Do(Sub() p.SaveReportToolStripMenuItem.PerformClick())
            Assert.True(ui.Read(Function() p.SavedLabel.Visible))
            ui.Do(Sub() p.CancelToolStripMenuItem.PerformClick())
            ui.Do(Sub() ui.Main.SaveResultsToolStripMenuItem.PerformClick())
            Assert.True(ui.Read(Function() ui.Main.SavedLabel.Visible))
        End Using
        Dim text = File.ReadAllText(name)
        Dim later = File.ReadAllText(mpe)
        File.Delete(name)
        File.Delete(mpe)
        Assert.Contains("Antenna Type: 5/8 Wave", text)
        Assert.Contains("Antenna Type: 5/8 Wave", later)
    End Sub

    <Fact>
    Public Sub EmptyNameSavesNothing()
        BRATETRA.Form1.licensee = ""
        Dim name = Report("MPE")
        Using ui As New Ui
            ui.EnterStation("100", "14.2")
            ui.WaitFor(Function() ui.Main.SaveResultsToolStripMenuItem.Enabled)
            ' With an empty name the window refuses to save, shows a message, and writes no file.
            ui.Expect(Of BRATETRA.Save)(Sub(s) EnterDetails(s, ""))
            ui.ExpectMessage()
            ui.Do(Sub() ui.Main.SaveResultsToolStripMenuItem.PerformClick())
            Assert.StartsWith("Report will not be saved.", ui.Messages.Single())
            Assert.False(File.Exists(name))
            Assert.False(ui.Read(Function() ui.Main.SavedLabel.Visible))
        End Using
    End Sub
End Class
