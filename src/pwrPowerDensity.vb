' A Windows form that estimates RF power density at a chosen distance from an antenna, using
' station figures read from Form1 and a distance typed here. It picks the controlled and
' uncontrolled exposure limits by frequency band, computes worst-case, full and reduced duty-cycle
' densities, and shows each as a percent of its limit. Editing the distance starts Timer1, whose
' tick runs PwrDensityCalc, and the calculation enables Save Report. Saving builds the report text
' from the result boxes, so a calculation must finish before a report means anything; that is why
' saving stays disabled until then.
Imports System.IO

Public Class pwrPowerDensity

    'File Name
    Dim pwrReportName As String

    'Output Message For Result Report
    Dim message As String

    'Data from Form1
    Dim pwrfreq As Single
    ''' <summary>
    ''' Linear antenna gain derived from Form1.antgain in dB; it multiplies every density below.
    ''' </summary>
    Dim pwrnumgain As Single
    Dim pwrPower As Single
    Dim pwrERP As Single
    ''' <summary>
    ''' ERP scaled to the 50, 40 and 20 percent duty cycles listed in the report.
    ''' </summary>
    Dim pwrERPfifty As Single
    Dim pwrERPforty As Single
    Dim pwrERPtwenty As Single

    'Power Density Calculation Varialbes - Controlled Environment
    Dim pwrworstCon As Single
    ''' <summary>
    ''' Each of these first holds a raw density and is then overwritten in place with its percent of
    ''' the limit, so the stored value depends on how far PwrDensityCalc has run.
    ''' </summary>
    Dim pwrfullCon As Single
    Dim pwrfiftyCon As Single
    Dim pwrfortyCon As Single
    Dim pwrtwentyCon As Single

    'Power Density Calculation Varialbes - UnControlled Environment
    Dim pwrworstUnCon As Single
    Dim pwrfullUnCon As Single
    Dim pwrfiftyUnCon As Single
    Dim pwrfortyUnCon As Single
    Dim pwrtwentyUnCon As Single

    'MPE and distance variables
    Dim pwrdensityCon As Single
    ''' <summary>
    ''' Rounded copies of the limits, used only when a limit of 1 or more is displayed.
    ''' </summary>
    Dim rndpwrdensityCon As Single
    Dim pwrdensityUncon As Single
    Dim rndpwrdensityUncon As Single
    ''' <summary>
    ''' Distance parsed from DistanceTextBox on each calculation; every density divides by its
    ''' square.
    ''' </summary>
    Dim dist As Single
    Dim denom As Single

    ''' <summary>
    ''' Save Report starts disabled because the report reads result boxes that stay empty until
    ''' PwrDensityCalc has run and enabled it.
    ''' </summary>
    Private Sub pwrPowerDensity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SaveReportToolStripMenuItem.Enabled = False
        HelpToolStripMenuItem.Enabled = True
        CancelToolStripMenuItem.Enabled = True

    End Sub
    'Calculate Power Density from Form1 Data
    Public Sub PwrDensityCalc()

        'obtain Data from Form1
        pwrPower = Form1.power
        ' Form1's values are copied again on every run, so changes made there take effect at the
        ' next recalculation.
        pwrfreq = Form1.freq
        pwrERP = Form1.ERP
        ' Standard dB-to-ratio conversion, for example 3 dB gives about 2.0 and 6 dB about 3.98.
        pwrnumgain = 10 ^ (Form1.antgain / 10)
        pwrERPfifty = pwrERP * 0.5
        pwrERPforty = pwrERP * 0.4
        pwrERPtwenty = pwrERP * 0.2

        'obtain DistanceTextBox Data
        dist = Val(DistanceTextBox.Text)

        'Calculate MPE, Power Density and enter text in result boxes
        If (pwrfreq >= 0.3 And pwrfreq <= 1.34) Then
            ' The bands share their end points, so each frequency from 0.3 to 100000 falls into
            ' exactly one band, and that band sets both limits.
            pwrdensityCon = 100
            pwrdensityUncon = 100
        End If

        If (pwrfreq > 1.34 And pwrfreq <= 3) Then
            pwrdensityCon = 100
            ' In this band only the uncontrolled limit falls with frequency, for example 2 gives
            ' 180/4 = 45.
            pwrdensityUncon = 180 / (pwrfreq ^ 2)
        End If

        If (pwrfreq > 3 And pwrfreq <= 30) Then
            ' Both limits fall with the square of frequency here, for example 10 gives a
            ' controlled limit of 900/100 = 9 and an uncontrolled limit of 180/100 = 1.8.
            pwrdensityCon = 900 / (pwrfreq ^ 2)
            pwrdensityUncon = 180 / (pwrfreq ^ 2)

        End If

        If (pwrfreq > 30 And pwrfreq <= 300) Then
            pwrdensityCon = 1
            pwrdensityUncon = 0.2

        End If
        If (pwrfreq > 300 And pwrfreq <= 1500) Then
            ' Both limits rise linearly with frequency, for example 600 gives 2 controlled and 0.4
            ' uncontrolled.
            pwrdensityCon = pwrfreq / 300
            pwrdensityUncon = pwrfreq / 1500
        End If
        If (pwrfreq > 1500 And pwrfreq <= 100000) Then
            pwrdensityCon = 5
            pwrdensityUncon = 1

        End If

        ' Limits below 1 are shown with one decimal (0.4 shows as "0.4"), while others are rounded
        ' to two places and shown through Str.
        rndpwrdensityCon = Math.Round(pwrdensityCon, 2)
        If pwrdensityCon < 1 Then
            MPEContTextBox.Text = pwrdensityCon.ToString("0.0")

        Else
            ' Str puts a leading space before positive numbers, so 1.8 appears as " 1.8".
            MPEContTextBox.Text = Str(rndpwrdensityCon)
        End If
        rndpwrdensityUncon = Math.Round(pwrdensityUncon, 2)
        If pwrdensityUncon < 1 Then
            MPEUncontTextBox.Text = pwrdensityUncon.ToString("0.0")

        Else
            MPEUncontTextBox.Text = Str(rndpwrdensityUncon)
        End If

        'Calculate Max Power Density if Effeects of Ground Reflection is included or not with Unmodulated Carrier
        If Form1.YesCheckBox.Checked = True Then
            'calc max power density as haed using worst case pwr w/o trans line loss
            pwrworstCon = (2.54 * (1000 * pwrPower) * pwrnumgain) / ((100 * (dist / 3.28)) ^ 2 * 12.57)
            'calculated at full power
            pwrfullCon = (2.54 * (1000 * pwrERP) * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            ' Every density has the form numerator over (100*dist/3.28)^2*12.57, so doubling the
            ' distance cuts each result to a quarter. For example, 100 W, 0 dBi and 3.28 ft give a
            ' denominator of 125700, and with the 2.54 factor the result is 254000/125700, about
            ' 2.02.
            pwrfiftyCon = (2.54 * (1000 * pwrERPfifty) * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrfortyCon = (2.54 * (1000 * pwrERPforty) * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrtwentyCon = (2.54 * (1000 * pwrERPtwenty) * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)

            ' The uncontrolled densities use the same formulas as the controlled ones; the two
            ' sets differ only in the limit they are divided by later.
            pwrworstUnCon = (2.54 * (1000 * pwrPower) * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrfiftyUnCon = (2.54 * (1000 * pwrERPfifty) * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrfullUnCon = (2.54 * (1000 * pwrERP) * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrfortyUnCon = (2.54 * (1000 * pwrERPforty) * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrtwentyUnCon = (2.54 * (1000 * pwrERPtwenty) * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)


        Else
            'calc max power density as haed using worst case pwr w/o trans line loss
            pwrworstCon = (2.54 * (1000 * pwrPower) * pwrnumgain) / ((100 * (dist / 3.28)) ^ 2 * 12.57)
            'calculated at full power
            pwrfullCon = (1000 * pwrERP * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            ' Without ground reflection the 2.54 factor is dropped from the ERP results, so the
            ' same case as above gives about 0.80.
            pwrfiftyCon = (1000 * pwrERPfifty * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrfortyCon = (1000 * pwrERPforty * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrtwentyCon = (1000 * pwrERPtwenty * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)

            ' The worst case keeps the 2.54 factor and uses pwrPower instead of pwrERP in both
            ' branches, which matches the report's statement that it ignores line loss and always
            ' includes reflection.
            pwrworstUnCon = (2.54 * (1000 * pwrPower) * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrfiftyUnCon = (1000 * pwrERPfifty * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrfullUnCon = (1000 * pwrERP * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrfortyUnCon = (1000 * pwrERPforty * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
            pwrtwentyUnCon = (1000 * pwrERPtwenty * pwrnumgain) / ((100 * dist / 3.28) ^ 2 * 12.57)
        End If

        'Calculate Controlled Percentage of MPE and diplay in result boxes
        'Unmodulated carrier power density
        pwrworstCon = ((pwrworstCon / pwrdensityCon) * 100)
        ' The value is rounded to one decimal before the test, so 0.96 becomes 1.0 and shows as "
        ' 1%" instead of "<1%". In the worked case at a frequency of 14, the result is
        ' 2.02/4.59*100, about 44.0, shown as " 44%".
        pwrworstCon = Math.Round(pwrworstCon, 1)
        If pwrworstCon < 1 Then
            PwrContWorstTextBox.Text = "<1%"

        Else
            PwrContWorstTextBox.Text = Str(pwrworstCon) + "%"
        End If

        'calculated at full power Unmodulated Carrier
        pwrfullCon = ((pwrfullCon / pwrdensityCon) * 100)
        ' The full-power, 50, 40 and 20 percent results go through the same divide, round and
        ' "<1%" steps against the controlled limit.
        pwrfullCon = Math.Round(pwrfullCon, 1)
        If pwrfullCon < 1 Then
            PwrCont100TextBox.Text = "<1%"

        Else
            PwrCont100TextBox.Text = Str(pwrfullCon) + "%"
        End If

        'calculated at 50% power Unmodualted Carrier
        pwrfiftyCon = ((pwrfiftyCon / pwrdensityCon) * 100)
        pwrfiftyCon = Math.Round(pwrfiftyCon, 1)
        If pwrfiftyCon < 1 Then
            PwrCont50TextBox.Text = "<1%"

        Else
            PwrCont50TextBox.Text = Str(pwrfiftyCon) + "%"
        End If

        'calculated at 40% power Unmodualated Carrier
        pwrfortyCon = ((pwrfortyCon / pwrdensityCon) * 100)
        pwrfortyCon = Math.Round(pwrfortyCon, 1)
        If pwrfortyCon < 1 Then
            PwrCont40TextBox.Text = "<1%"

        Else
            PwrCont40TextBox.Text = Str(pwrfortyCon) + "%"
        End If

        'calculated at 20% power Unmodulated Carrier
        pwrtwentyCon = ((pwrtwentyCon / pwrdensityCon) * 100)
        pwrtwentyCon = Math.Round(pwrtwentyCon, 1)
        If pwrtwentyCon < 1 Then
            PwrCont20TextBox.Text = "<1%"

        Else
            PwrCont20TextBox.Text = Str(pwrtwentyCon) + "%"
        End If

        'Calculate UnControlled Percentage of MPE and diplay in result boxes
        'Unmodulated carrier power density
        pwrworstUnCon = ((pwrworstUnCon / pwrdensityUncon) * 100)
        ' The uncontrolled results are divided by the lower uncontrolled limit, so the worked case
        ' at a frequency of 14 gives 2.02/0.918*100, about 220.0%.
        pwrworstUnCon = Math.Round(pwrworstUnCon, 1)
        If pwrworstUnCon < 1 Then
            PwrUncontWorstTextBox.Text = "<1%"

        Else
            PwrUncontWorstTextBox.Text = Str(pwrworstUnCon) + "%"
        End If

        'calculated at full power Unmodulated Carrier
        pwrfullUnCon = ((pwrfullUnCon / pwrdensityUncon) * 100)
        pwrfullUnCon = Math.Round(pwrfullUnCon, 1)
        If pwrfullUnCon < 1 Then
            PwrUncont100TextBox.Text = "<1%"

        Else
            PwrUncont100TextBox.Text = Str(pwrfullUnCon) + "%"
        End If

        'calculated at 50% power Unmodualted Carrier
        pwrfiftyUnCon = ((pwrfiftyUnCon / pwrdensityUncon) * 100)
        pwrfiftyUnCon = Math.Round(pwrfiftyUnCon, 1)
        If pwrfiftyUnCon < 1 Then
            PwrUncont50TextBox.Text = "<1%"

        Else
            PwrUncont50TextBox.Text = Str(pwrfiftyUnCon) + "%"
        End If

        'calculated at 40% power Unmodualated Carrier
        pwrfortyUnCon = ((pwrfortyUnCon / pwrdensityUncon) * 100)
        pwrfortyUnCon = Math.Round(pwrfortyUnCon, 1)
        If pwrfortyUnCon < 1 Then
            PwrUncont40TextBox.Text = "<1%"

        Else
            PwrUncont40TextBox.Text = Str(pwrfortyUnCon) + "%"
        End If

        'calculated at 20% power Unmodulated Carrier
        pwrtwentyUnCon = ((pwrtwentyUnCon / pwrdensityUncon) * 100)
        pwrtwentyUnCon = Math.Round(pwrtwentyUnCon, 1)
        If pwrtwentyUnCon < 1 Then
            PwrUncont20TextBox.Text = "<1%"

        Else
            PwrUncont20TextBox.Text = Str(pwrtwentyUnCon) + "%"
        End If

        ' Saving is enabled only here, after every result box has been filled.
        SaveReportToolStripMenuItem.Enabled = True

    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Try
            ' Any failure to open the help file, such as a missing file, is reported in a message
            ' box instead of stopping the form.
            System.Diagnostics.Process.Start("C:\MPE\MPE HElp.pdf")
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub CancelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelToolStripMenuItem.Click
        ' When the form was shown with ShowDialog, setting DialogResult closes it and returns
        ' Cancel to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    'Gets Name and Address Information for File Identification
    Private Sub pwrFileID()
        ' Identification is asked for only once. After a licensee name is stored in Form1, later
        ' saves reuse it without showing the dialog.
        If Form1.licensee = "" Then
            Save.ShowDialog()
            If Not Save.NameTextBox.Text = "" Then
                Form1.licensee = Save.NameTextBox.Text
                Form1.address = Save.AddressTextBox.Text
                Form1.city = Save.CityTextBox.Text
                Form1.state = Save.StateTextBox.Text
                Form1.hamcall = Save.CallTextBox.Text
                Form1.hamzip = Save.ZipTextBox.Text
            Else
                MessageBox.Show("Report will not be saved.  Click on Save Report again and enter the Station Identification Information to save this report.")
                ' Return only leaves this method; the save handler checks Form1.licensee again and
                ' stops there.
                Return
            End If



        End If
    End Sub


    Private Sub SaveReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveReportToolStripMenuItem.Click

        ' One file per antenna text per day. The antenna box's text becomes part of the file name,
        ' with each character that a file name can't hold replaced by "-".
        pwrReportName = "c:\MPE\PwrDensity " & String.Join("-", Form1.SelAntTextbox.Text.Split(Path.GetInvalidFileNameChars())) & Format(DateTime.Now, " MMM dd yyyy")
        ' Because the name holds the current date, a save on a new day starts a new file with a
        ' fresh header.
        pwrReportName += ".txt"

        Dim SW As StreamWriter
        Try
            ' A new file gets the full report with the station header, while an existing file gets
            ' MakeMessageAppend's text added to its end, with no header.
            If Not File.Exists(pwrReportName) Then
                pwrFileID()
                ' If the identification dialog left the name blank, nothing is written.
                If Form1.licensee = "" Then
                    Exit Sub
                End If
                SW = File.CreateText(pwrReportName)
                MakeMessage()
                SW.Write(message)
                SW.Flush()
                SW.Close()
            Else
                ' Appending means repeated saves on the same day stack several result blocks, each
                ' ending with a dashed separator.
                SW = File.AppendText(pwrReportName)
                MakeMessageAppend()
                SW.Write(message)
                SW.Flush()
                SW.Close()
            End If
        Catch ex As Exception
            ' On any file error the message is shown and the "saved" notice is skipped.
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try


        ' The label is hidden again by Timer2 after one interval.
        SavedLabel.Visible = True
        Timer2.Enabled = True

    End Sub

    ''' <summary>
    ''' Builds the whole report into the shared message field, which the save handler then writes.
    ''' The text is copied from the result boxes as displayed, including any "&lt;1%" entries and
    ''' leading spaces, rather than recomputed from the stored numbers.
    ''' </summary>
    Private Sub MakeMessage()
        message = ""

        ' The header lines with the licensee, call, address, city, state and zip come only from
        ' Form1's stored identification fields.
        message = "RESULTS OF POWER DENSITY CALCULAITON FOR:" & vbCrLf & vbCrLf
        message = message + Form1.licensee & " " & Form1.hamcall & vbCrLf
        message = message + Form1.address + vbCrLf
        message = message + Form1.city & ", " & Form1.state & " " & Form1.hamzip & vbCrLf & vbCrLf
        message = message + "Antenna Type: " + Form1.SelAntTextbox.Text
        message = message + vbCrLf + "Antenna Gain: " + Form1.gain + " dBi"
        message = message + vbCrLf + "Transmission Line Type: " + Form1.SelCoaxTextBox.Text
        message = message + vbCrLf + "Transmission Line Length: " + Form1.LengthTextBox.Text + " feet"
        message = message + vbCrLf + "Transmitter Power (Average or Maximum PEP): " + Form1.PowerTextBox.Text + " Watts" & vbCrLf
        message = message + "Calculated Power at the Antenna (minus transmission line loss): " + Form1.CalcPwrTextBox.Text + " Watts"
        message = message & vbCrLf & "Frequency of Operation: " & Form1.FreqTextBox.Text & " MHz" & vbCrLf
        ' The reflection note follows the checkbox as it stands at save time, which can differ
        ' from its state when the results were calculated.
        If Form1.YesCheckBox.Checked = True Then
            message = message & "Ground Reflection Effects are included in the results calculation." & vbCrLf & vbCrLf
        Else
            message = message & "Ground Reflection Effects are not included in the results calculation." & vbCrLf & vbCrLf
        End If
        message = message & "Distance from the point of interest to the antenna: " & DistanceTextBox.Text & " feet" & vbCrLf & vbCrLf
        message += "Except for the 'WORST CASE' results, all results calculations utilized antenna" & vbCrLf
        message += "gain, transmitter power, transmission line losses, frequency of operation, and the" & vbCrLf
        message += "effects of ground reflection (if requested).  Worse case results do not include " & vbCrLf
        message += "tranmission line losses and do include ground reflection effects." & vbCrLf & vbCrLf
        ' The limits are taken as shown in the two MPE boxes.
        message = message & "RESULTS OF POWER DENSITY CALCULATIONS:" & vbCrLf & "Maximum Permissible Exposure at this frequency expressed as milliwatts/sq.cm. is:" & vbCrLf &
        vbCrLf & "               Controlled Environment: " + MPEContTextBox.Text + vbCrLf & "               Uncontrolled Environment: " + MPEUncontTextBox.Text & vbCrLf & vbCrLf
        message += "Estimated RF power density at the point of interest (specified distance from" & vbCrLf & _
                    "the antenna) expressed as percent of the Maximum Permissible Exposure (MPE)." & vbCrLf & _
                    "This percentage value can be added to the power density percentages calculated for" & vbCrLf & _
                    "other nearby antennas to determine if total exposure exceeds FCC guidelines." & vbCrLf & vbCrLf
        message = message & "Check duty cycle(s) used:" & vbCrLf & vbCrLf &
                "     [ ] SSB w/o processor (20% duty cycle):" & vbCrLf & vbCrLf & "               Controlled Environment: " + PwrCont20TextBox.Text & vbCrLf &
                "               Uncontrolled Environment: " + PwrUncont20TextBox.Text & vbCrLf & vbCrLf
        message = message & "     [ ] Conversational CW (40% duty cycle):" & vbCrLf & vbCrLf &
                "               Controlled Environment: " + PwrCont40TextBox.Text & vbCrLf &
                "               Uncontrolled Environment: " + PwrUncont40TextBox.Text & vbCrLf & vbCrLf

        message = message & "     [ ] SSB with heavy processor (50% duty cycle):" & vbCrLf & vbCrLf &
                "               Controlled Environment: " + PwrCont50TextBox.Text & vbCrLf &
                "               Uncontrolled Environment: " + PwrUncont50TextBox.Text & vbCrLf & vbCrLf
        message = message & "     [ ] FM/FSK/PSK/RTTY/AFSK/SSTV (100% duty cycle):" & vbCrLf & vbCrLf &
                "               Controlled Environment: " + PwrCont100TextBox.Text & vbCrLf &
                "               Uncontrolled Environment: " + PwrUncont100TextBox.Text & vbCrLf & vbCrLf

        message = message & "     [ ] WORST CASE (100% duty cycle):" & vbCrLf & vbCrLf &
                "               Controlled Environment: " + PwrContWorstTextBox.Text & vbCrLf &
                "               Uncontrolled Environment: " + PwrUncontWorstTextBox.Text & vbCrLf & vbCrLf

        message = message & "-----------------------------------------------------------------------------------" & vbCrLf & vbCrLf
    End Sub

    ''' <summary>
    ''' Same body as MakeMessage without the station header, used when the day's file already holds
    ''' that header.
    ''' </summary>
    Private Sub MakeMessageAppend()
        message = ""

        ' The message starts straight at the antenna details, because the existing file already
        ' ends with a separator line.
        message = message + "Antenna Type: " + Form1.SelAntTextbox.Text
        message = message + vbCrLf + "Antenna Gain: " + Form1.gain + " dBi"
        message = message + vbCrLf + "Transmission Line Type: " + Form1.SelCoaxTextBox.Text
        message = message + vbCrLf + "Transmission Line Length: " + Form1.LengthTextBox.Text + " feet"
        message = message + vbCrLf + "Transmitter Power (Average or Maximum PEP): " + Form1.PowerTextBox.Text + " Watts" & vbCrLf
        message = message + "Calculated Power at the Antenna (minus transmission line loss): " + Form1.CalcPwrTextBox.Text + " Watts"
        message = message & vbCrLf & "Frequency of Operation: " & Form1.FreqTextBox.Text & " MHz" & vbCrLf
        If Form1.YesCheckBox.Checked = True Then
            message = message & "Ground Reflection Effects are included in the results calculation." & vbCrLf & vbCrLf
        Else
            message = message & "Ground Reflection Effects are not included in the results calculation." & vbCrLf & vbCrLf
        End If
        message = message & "Distance from the point of interest to the antenna: " & DistanceTextBox.Text & " feet" & vbCrLf & vbCrLf
        message += "Except for the 'WORST CASE' results, all results calculations utilized antenna" & vbCrLf
        message += "gain, transmitter power, transmission line losses, frequency of operation, and the" & vbCrLf
        message += "effects of ground reflection (if requested).  Worse case results do not include " & vbCrLf
        message += "tranmission line losses and do include ground reflection effects." & vbCrLf & vbCrLf
        message = message & "RESULTS OF POWER DENSITY CALCULATIONS:" & vbCrLf & "Maximum Permissible Exposure at this frequency expressed as milliwatts/sq.cm. is:" & vbCrLf &
        vbCrLf & "               Controlled Environment: " + MPEContTextBox.Text & vbCrLf & "               Uncontrolled Environment: " + MPEUncontTextBox.Text & vbCrLf & vbCrLf
        message += "Estimated RF power density at the point of interest (specified distance from" & vbCrLf & _
                    "the antenna) expressed as percent of the Maximum Permissible Exposure (MPE)." & vbCrLf & _
                    "This percentage value can be added to the power" & vbCrLf & _
                    "density percentages calculated for other nearby andtnnas to determine" & vbCrLf & _
                    "if total exposure exceeds FCC guidelines." & vbCrLf & vbCrLf
        message = message & "Check duty cycle(s) used:" & vbCrLf & vbCrLf &
                "     [ ] SSB w/o processor (20% duty cycle):" & vbCrLf & vbCrLf & "               Controlled Environment: " + PwrCont20TextBox.Text & vbCrLf &
                "               Uncontrolled Environment: " + PwrUncont20TextBox.Text & vbCrLf & vbCrLf
        message = message & "     [ ] Conversational CW (40% duty cycle):" & vbCrLf & vbCrLf &
                "               Controlled Environment: " + PwrCont40TextBox.Text & vbCrLf &
                "               Uncontrolled Environment: " + PwrUncont40TextBox.Text & vbCrLf & vbCrLf

        message = message & "     [ ] SSB with heavy processor (50% duty cycle):" & vbCrLf & vbCrLf &
                "               Controlled Environment: " + PwrCont50TextBox.Text & vbCrLf &
                "               Uncontrolled Environment: " + PwrUncont50TextBox.Text & vbCrLf & vbCrLf
        message = message & "     [ ] FM/FSK/PSK/RTTY/AFSK/SSTV (100% duty cycle):" & vbCrLf & vbCrLf &
                "               Controlled Environment: " + PwrCont100TextBox.Text & vbCrLf &
                "               Uncontrolled Environment: " + PwrUncont100TextBox.Text & vbCrLf & vbCrLf

        message = message & "     [ ] WORST CASE (100% duty cycle):" & vbCrLf & vbCrLf &
                "               Controlled Environment: " + PwrContWorstTextBox.Text & vbCrLf &
                "               Uncontrolled Environment: " + PwrUncontWorstTextBox.Text & vbCrLf & vbCrLf

        message = message & "-----------------------------------------------------------------------------------" & vbCrLf & vbCrLf
    End Sub

    ''' <summary>
    ''' Each edit re-enables Timer1, so the calculation runs on a tick after typing rather than
    ''' being called directly.
    ''' </summary>
    Private Sub DistanceTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DistanceTextBox.TextChanged
        'DistanceTextBox is the data entry field for the distance between the emitting antenna and the point of intereseted.
        'if changed, start the timer so the calculation runs after a short pause.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Each tick disables the timer and Save Report, so a report can't be saved with results from
    ''' an old distance until PwrDensityCalc enables saving again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'When the timer fires, recalculate using the distance in the DistanceTextBox.
        Timer1.Enabled = False
        SaveReportToolStripMenuItem.Enabled = False
        ' With an empty distance box the timer is re-armed, so it keeps checking on each tick
        ' until a value is entered.
        If DistanceTextBox.Text = "" Then
            Timer1.Enabled = True
            Exit Sub
        End If
        ' NewTextBox is made visible before every recalculation.
        NewTextBox.Visible = True
        PwrDensityCalc()

    End Sub

    ''' <summary>
    ''' Turning Timer2 off first makes the hide run only once for each save.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        '"Report Saved" text is only visible for one timer interval, then it is hidden
        Timer2.Enabled = False
        SavedLabel.Visible = False
    End Sub

End Class
