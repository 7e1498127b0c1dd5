''' <summary>
''' Drives the main window on its own thread through Ui and checks what it shows: antenna and line
''' choices, exposure distances and range messages. Each dialog or message box that a step will open
''' is queued with Expect or ExpectMessage before the step runs. The step blocks inside the modal
''' dialog, and the queued answers are taken strictly in order. Results come from the window's
''' timer, so tests wait with WaitFor before reading them. Distances joins all ten result boxes so
''' that one assertion covers a whole calculation.
''' </summary>
Public Class MpeTests

    ''' <summary>Controlled 20, 40, 50, 100 %, worst case, then the same uncontrolled.</summary>
    Private Shared Function Distances(ui As Ui) As String
        ' Runs on the program's thread, which owns the boxes; trimming keeps padding out of the
        ' comparison.
        Return ui.Read(Function()
                           Dim f = ui.Main
                           ' This order fixes the expected strings below: five controlled fields,
                           ' then the five uncontrolled ones.
                           Return String.Join("|", {f.Cont20TextBox, f.Cont40TextBox, f.Cont50TextBox, f.Cont100TextBox, f.ContWorstTextBox,
                                                    f.Uncont20TextBox, f.Uncont40TextBox, f.Uncont50TextBox, f.Uncont100TextBox, f.UncontWorstTextBox}.Select(Function(b) b.Text.Trim()))
                       End Function)
    End Function

    <Fact>
    Public Sub ListedAntennaOffersItsGainAndAnEmptiedGainKeepsTheDialogOpen()
        Using ui As New Ui
            Dim shown As String = Nothing
            Dim first As BRATETRA.GainForm = Nothing
            ' Queued before the click that opens the dialog; it records the prefilled gain and
            ' then submits an empty one.
            ui.Expect(Of BRATETRA.GainForm)(Sub(g)
                                                first = g
                                                shown = g.TextBox1.Text
                                                g.TextBox1.Text = ""
                                                g.Button1.PerformClick()
                                            End Sub)
            ' Assert.Same shows that the empty gain left this form open, so the second answer
            ' lands on it.
            ui.Expect(Of BRATETRA.GainForm)(Sub(g)
                                                Assert.Same(first, g)
                                                g.TextBox1.Text = "2.15"
                                                g.Button1.PerformClick()
                                            End Sub)
            ui.Do(Sub()
                      Ui.Click(ui.Main.SelAntTextbox)
                      Assert.True(ui.Main.AntListBox.Visible)
                      ' Index 1 is the Half-Wave Dipole; it opens the gain dialog, so this step
                      ' returns only after both answers have run.
                      ui.Main.AntListBox.SelectedIndex = 1
                  End Sub)
            Assert.Equal("2.15", shown)
            Assert.Equal("Half-Wave Dipole", ui.Read(Function() ui.Main.SelAntTextbox.Text))
            Assert.Equal("2.15", ui.Read(Function() ui.Main.GainTextBox.Text))
        End Using
    End Sub

    <Fact>
    Public Sub OtherAntennaChecksTheNameAsksForAGainAndCancelLeavesThePrompt()
        Using ui As New Ui
            Dim prompt As String = Nothing
            ui.Expect(Of BRATETRA.OtherAnt)(Sub(o)
                                                ' Twenty-six characters, one past the 25 that the
                                                ' message names.
                                                o.AntTextBox.Text = New String("x"c, 26)
                                                o.OKButton.PerformClick()
                                            End Sub)
            ' Queued between the two OtherAnt answers because the message box shows before the
            ' dialog returns for another try.
            ui.ExpectMessage()
            ui.Expect(Of BRATETRA.OtherAnt)(Sub(o)
                                                Assert.Equal("", o.AntTextBox.Text)
                                                o.AntTextBox.Text = "Loop"
                                                o.OKButton.PerformClick()
                                            End Sub)
            ui.Expect(Of BRATETRA.GainForm)(Sub(g)
                                                ' Unlike a listed antenna, a named one comes with no
                                                ' gain filled in.
                                                Assert.Equal("", g.TextBox1.Text)
                                                prompt = g.GainTextBox.Text
                                                g.TextBox1.Text = "4.5"
                                                g.Button1.PerformClick()
                                            End Sub)
            ui.Do(Sub()
                      Ui.Click(ui.Main.SelAntTextbox)
                      ' Index 8 is the entry that asks for an antenna by name.
                      ui.Main.AntListBox.SelectedIndex = 8
                  End Sub)
            Assert.Equal("Antenna name or description exceeded 25 characters.  Reenter", ui.Messages.Single())
            Assert.StartsWith("Enter the gain", prompt)
            Assert.Equal("Loop", ui.Read(Function() ui.Main.SelAntTextbox.Text))
            Assert.Equal("4.5", ui.Read(Function() ui.Main.GainTextBox.Text))

            ' In the second round the Half-Wave gain is accepted as prefilled, then cancelling
            ' OtherAnt resets the antenna box to its prompt.
            ui.Expect(Of BRATETRA.GainForm)(Sub(g) g.Button1.PerformClick())
            ui.Expect(Of BRATETRA.OtherAnt)(Sub(o) o.OthAntCancelButton.PerformClick())
            ui.Do(Sub()
                      Ui.Click(ui.Main.SelAntTextbox)
                      ui.Main.AntListBox.SelectedIndex = 1
                      Ui.Click(ui.Main.SelAntTextbox)
                      ui.Main.AntListBox.SelectedIndex = 8
                  End Sub)
            Assert.Equal("Click to Enter Antenna Type", ui.Read(Function() ui.Main.SelAntTextbox.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ChosenTransmissionLineIsShownInTheLineBox()
        Using ui As New Ui
            ui.Do(Sub()
                      Ui.Click(ui.Main.SelCoaxTextBox)
                      Assert.True(ui.Main.CoaxListBox.Visible)
                      ' Index 9 is LMR-400; the list hides once a line is chosen.
                      ui.Main.CoaxListBox.SelectedIndex = 9
                  End Sub)
            Assert.Equal("LMR-400", ui.Read(Function() ui.Main.SelCoaxTextBox.Text))
            Assert.False(ui.Read(Function() ui.Main.CoaxListBox.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub DistancesWithGroundReflectionThenWithoutItThroughRecalculate()
        Using ui As New Ui
            ' 100 W at 14.2 MHz through 50 ft of RG-8X; the zero-length test below shows entered
            ' power unchanged, so 89.5 reflects the line.
            ui.EnterStation("100", "14.2")
            ui.WaitFor(Function() ui.Main.SaveResultsToolStripMenuItem.Enabled)
            Assert.Equal("89.5", ui.Read(Function() ui.Main.CalcPwrTextBox.Text.Trim()))
            ' With 89.5 W, gain ratio 1.64 and the limit 180/14.2² ≈ 0.89 mW/cm², R = √(PG/4πS) ≈
            ' 114 cm ≈ 3.75 ft, and the reflection factor 1.6 gives 6 ft. The worst-case columns
            ' match the full 100 W: 6.0 × √(100/89.5) ≈ 6.3.
            Assert.Equal("1.2 ft.|1.7 ft.|1.9 ft.|2.7 ft.|2.8 ft.|2.7 ft.|3.8 ft.|4.2 ft.|6 ft.|6.3 ft.", Distances(ui))

            ' Ticking No clears Yes and shows the Calc button, which must be clicked to
            ' recalculate.
            ui.Do(Sub() Ui.Click(ui.Main.NoCheckBox))
            Assert.False(ui.Read(Function() ui.Main.YesCheckBox.Checked))
            ui.WaitFor(Function() ui.Main.CalcButton.Visible)
            ui.Do(Sub() ui.Main.CalcButton.PerformClick())
            Assert.True(ui.Read(Function() ui.Main.SaveResultsToolStripMenuItem.Enabled))
            ' Without reflection, uncontrolled 100 % drops to the 3.75 ft above, while both
            ' worst-case columns stay at 2.8 and 6.3.
            Assert.Equal("0.8 ft.|1.1 ft.|1.2 ft.|1.7 ft.|2.8 ft.|1.7 ft.|2.4 ft.|2.7 ft.|3.8 ft.|6.3 ft.", Distances(ui))
        End Using
    End Sub

    <Fact>
    Public Sub AntennaPickedLastStartsTheCalculationAtAFractionalPower()
        Using ui As New Ui
            ' Queued because the antenna, picked last, opens the gain dialog; its prefilled gain
            ' is accepted.
            ui.Expect(Of BRATETRA.GainForm)(Sub(g) g.Button1.PerformClick())
            ui.Do(Sub()
                      Ui.Click(ui.Main.SelCoaxTextBox)
                      ui.Main.CoaxListBox.SelectedIndex = 4
                      ' With zero line length nothing is lost, so the calculated power equals the
                      ' 2.5 W entered.
                      ui.Main.LengthTextBox.Text = "0"
                      ui.Main.PowerTextBox.Text = "2.5"
                      ui.Main.FreqTextBox.Text = "14.2"
                      Ui.Click(ui.Main.SelAntTextbox)
                      ui.Main.AntListBox.SelectedIndex = 1
                  End Sub)
            ui.WaitFor(Function() ui.Main.SaveResultsToolStripMenuItem.Enabled)
            Assert.Equal("2.5", ui.Read(Function() ui.Main.CalcPwrTextBox.Text.Trim()))
        End Using
    End Sub

    <Fact>
    Public Sub FrequencyLineAndPowerOutOfRangeEachShowTheirMessage()
        Using ui As New Ui
            ' 0.2 MHz is below the 0.3 MHz floor, so the timer refuses it without a click and
            ' clears the frequency. Messages keeps order, so later cases index 1 to 4.
            ui.EnterStation("100", "0.2")
            ui.ExpectMessage()
            ui.WaitFor(Function() ui.Main.FreqTextBox.Text = "")
            Assert.Equal("The FCC does not require exposure evaluation below 0.3 MHz", ui.Messages.Single())

            ui.Do(Sub() ui.Main.FreqTextBox.Text = "100000")
            ui.WaitFor(Function() ui.Main.CalcButton.Visible)
            ' Each later message shows during the Calc click, so it is queued just before that
            ' click.
            ui.ExpectMessage()
            ui.Do(Sub() ui.Main.CalcButton.PerformClick())
            Assert.Equal("The FCC does not require exposure evaluation above 100 GHz", ui.Messages(1))
            Assert.Equal("", ui.Read(Function() ui.Main.FreqTextBox.Text))

            ui.Do(Sub()
                      Ui.Click(ui.Main.SelCoaxTextBox)
                      ' Line index 0 at 450 MHz is refused as too lossy, and the frequency is
                      ' cleared.
                      ui.Main.CoaxListBox.SelectedIndex = 0
                      ui.Main.FreqTextBox.Text = "450"
                  End Sub)
            ui.WaitFor(Function() ui.Main.CalcButton.Visible)
            ui.ExpectMessage()
            ui.Do(Sub() ui.Main.CalcButton.PerformClick())
            Assert.StartsWith("This transmission line exhibits excessive attenuation", ui.Messages(2))
            Assert.Equal("", ui.Read(Function() ui.Main.FreqTextBox.Text))

            ui.Do(Sub()
                      Ui.Click(ui.Main.SelCoaxTextBox)
                      ui.Main.CoaxListBox.SelectedIndex = 9
                      ' LMR-400, accepted at 14.2 MHz earlier, is refused at 5800 MHz.
                      ui.Main.FreqTextBox.Text = "5800"
                  End Sub)
            ui.WaitFor(Function() ui.Main.CalcButton.Visible)
            ui.ExpectMessage()
            ui.Do(Sub() ui.Main.CalcButton.PerformClick())
            Assert.StartsWith("This transmission line exhibits excessive attenuation", ui.Messages(3))

            ui.Do(Sub()
                      ' A valid line and frequency with only 1 W still fails, and saving stays
                      ' disabled.
                      ui.Main.PowerTextBox.Text = "1"
                      ui.Main.FreqTextBox.Text = "14.2"
                  End Sub)
            ui.WaitFor(Function() ui.Main.CalcButton.Visible)
            ui.ExpectMessage()
            ui.Do(Sub() ui.Main.CalcButton.PerformClick())
            Assert.StartsWith("Cannot calculate MPE.", ui.Messages(4))
            Assert.False(ui.Read(Function() ui.Main.SaveResultsToolStripMenuItem.Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub From134To3MHzWithoutGroundReflectionUsesTheUncontrolledLimitOf180OverFSquared()
        Using ui As New Ui
            ' Ticked first so that the automatic calculation already omits ground reflection.
            ui.Do(Sub() Ui.Click(ui.Main.NoCheckBox))
            ' 180/2.9² ≈ 21.4 mW/cm²; √(1.5e6 × 1.64 / (4π × 21.4)) ≈ 95.6 cm ≈ 3.1 ft.
            ui.EnterStation("1500", "2.9", "0")
            ui.WaitFor(Function() ui.Main.SaveResultsToolStripMenuItem.Enabled)
            Assert.Equal("3.1 ft.", ui.Read(Function() ui.Main.Uncont100TextBox.Text.Trim()))
        End Using
    End Sub
End Class
