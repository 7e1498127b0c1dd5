''' <summary>
''' Checks the power density window, opened from the main menu after a station is calculated, by the
''' percent of each exposure limit it reports at a distance. AtTenFeet enters the station, opens the
''' window, types 10 ft and waits for the window's save menu; SaveTests reuses it.
''' </summary>
Public Class PowerDensityTests

    ''' <summary>Controlled 20, 40, 50, 100 %, worst case, then the same uncontrolled.</summary>
    Private Shared Function Percents(ui As Ui, p As BRATETRA.pwrPowerDensity) As String
        Return ui.Read(Function() String.Join("|", {p.PwrCont20TextBox, p.PwrCont40TextBox, p.PwrCont50TextBox, p.PwrCont100TextBox, p.PwrContWorstTextBox,
                                                    p.PwrUncont20TextBox, p.PwrUncont40TextBox, p.PwrUncont50TextBox, p.PwrUncont100TextBox, p.PwrUncontWorstTextBox}.Select(Function(b) b.Text.Trim())))
    End Function

    ''' <summary>The test station calculated, its power density window open at 10 ft.</summary>
    Friend Shared Function AtTenFeet(ui As Ui, Optional groundReflection As Boolean = True, Optional antenna As String = Nothing) As BRATETRA.pwrPowerDensity
        ' Clicked before entering so the first calculation already omits ground reflection.
        If Not groundReflection Then ui.Do(Sub() Ui.Click(ui.Main.NoCheckBox))
        ui.EnterStation("100", "14.2", antenna:=antenna)
        ui.WaitFor(Function() ui.Main.CalculatePowerDensityToolStripMenuItem.Enabled)
        ' Open does not wait for the click to end, since the modal window holds the step while it
        ' shows.
        Dim p = ui.Open(Of BRATETRA.pwrPowerDensity)(Sub() ui.Main.CalculatePowerDensityToolStripMenuItem.PerformClick())
        ui.Do(Sub() p.DistanceTextBox.Text = "10")
        ui.WaitFor(Function() p.SaveReportToolStripMenuItem.Enabled)
        Return p
    End Function

    <Fact>
    Public Sub PercentOfTheLimitsAtTenFeetAndAnEmptiedDistanceDisablesSave()
        Using ui As New Ui
            Dim p = AtTenFeet(ui)
            Assert.Equal("4.46", ui.Read(Function() p.MPEContTextBox.Text.Trim()))
            Assert.Equal("0.9", ui.Read(Function() p.MPEUncontTextBox.Text))
            ' 4.46 and 0.9 are 900/14.2² and 180/14.2². Controlled percents are a fifth of the
            ' uncontrolled ones, and the columns scale linearly: 35.8 × 0.2 ≈ 7.2.
            Assert.Equal("1.4%|2.9%|3.6%|7.2%|8%|7.2%|14.3%|17.9%|35.8%|40%", Percents(ui, p))

            ui.Do(Sub() p.DistanceTextBox.Text = "")
            ui.WaitFor(Function() Not p.SaveReportToolStripMenuItem.Enabled)
            ' Waits past further timer ticks so that a save menu enabled again later would be
            ' caught.
            Threading.Thread.Sleep(2500)
            Assert.False(ui.Read(Function() p.SaveReportToolStripMenuItem.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub WorstCaseWithoutGroundReflectionStillIncludesIt()
        Using ui As New Ui
            Dim p = AtTenFeet(ui, groundReflection:=False)
            Assert.Equal("8%", ui.Read(Function() p.PwrContWorstTextBox.Text.Trim()))
            Assert.Equal("40%", ui.Read(Function() p.PwrUncontWorstTextBox.Text.Trim()))
            ' 7.2 % with reflection divided by the factor 2.56 gives 2.8 %, while the worst cases
            ' keep 8 % and 40 %.
            Assert.Equal("2.8%", ui.Read(Function() p.PwrCont100TextBox.Text.Trim()))
        End Using
    End Sub
End Class
