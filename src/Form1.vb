''' <summary>
''' Takes transmitter power, frequency, antenna gain, transmission line type and line length, and
''' works out the power left at the antenna after line loss. From that power it estimates ten
''' minimum distances in feet: a worst case plus 100, 50, 40 and 20 percent duty cycle, each for a
''' controlled and an uncontrolled environment. Once all six inputs are filled in, the input
''' handlers arm Timer1. Its tick runs CalcMPE by itself the first time and afterwards only shows
''' CalcButton. CalcMPE reads a line multiplier from a table by line type and frequency band, fills
''' the result boxes and enables the Save and power-density menu items only if it succeeds. Saving
''' asks for station details once, keeps them in Shared fields, and then either creates a dated file
''' per antenna with a header or appends results to that file.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Antenna gain as text, read by the report as dBi. The antenna list presets it and AddAnt
    ''' empties it before GainForm opens. ConfirmGain parses whatever it holds after the dialog
    ''' closes into antgain, and MakeMessage writes it into the report exactly as it stands. Being
    ''' Shared, it can be reached without a Form1 reference.
    ''' </summary>
    Public Shared gain As String
    Public Shared NewAnt As String

    ''' <summary>
    ''' Stays 0 until CalcMPE first runs, then stays 1 for the rest of the session. Timer1_Tick
    ''' reads it: while it is 0 the calculation runs by itself, and after that the tick only reveals
    ''' CalcButton, so each later recalculation waits for a click.
    ''' </summary>
    Dim recalc As Integer = 0
    Dim last As Integer
    ''' <summary>
    ''' One-based position of the chosen antenna list entry, where 0 means nothing has been chosen
    ''' yet. The code only tests whether it is above zero, in the readiness checks.
    ''' </summary>
    Dim ant As Integer = 0
    ''' <summary>
    ''' One-based position of the chosen transmission line, which selects the multiplier row in
    ''' CalcMPE (rows 1 to 13). While it is 0, every readiness check fails, so Timer1 is never armed
    ''' and CalcButton never shown before a line is picked.
    ''' </summary>
    Dim coax As Integer = 0
    ''' <summary>
    ''' Line length read with Val inside CalcMPE. The ERP formula divides it by 100, so the table
    ''' multiplier applies once per 100 length units, which the report labels as feet.
    ''' </summary>
    Dim length As Double = 0

    ''' <summary>
    ''' Transmitter power in watts, read with Val from PowerTextBox. The worst-case distances use
    ''' this value directly and so leave out line loss.
    ''' </summary>
    Public Shared power As Single
    ''' <summary>
    ''' Power remaining after line loss: power minus power times (1 - multPower) times length/100.
    ''' CalcMPE rejects any result below 1.
    ''' </summary>
    Public Shared ERP As Single
    ''' <summary>
    ''' ERP rounded to one decimal and shown in CalcPwrTextBox. The distance formulas use the
    ''' unrounded ERP.
    ''' </summary>
    Dim textERP As Single
    ''' <summary>
    ''' These hold ERP scaled to 50, 40 and 20 percent for the duty-cycle columns. Distance varies
    ''' with the square root of power, so the 50 percent distance comes out about 0.707 times the
    ''' full-duty distance, and the 20 percent one about 0.447 times.
    ''' </summary>
    Dim ERPfifty As Single
    Dim ERPforty As Single
    Dim ERPtwenty As Single
    Public Shared freq As Single
    ''' <summary>
    ''' Gain in dB parsed by Val from gain. CalcMPE turns it into the linear factor numgain.
    ''' </summary>
    Public Shared antgain As Single
    Public Shared numgain As Single
    ''' <summary>
    ''' Fraction of power the line keeps per 100 length units, chosen by line row and frequency
    ''' band. For rows 1 to 13, every path through CalcMPE's Select Case either assigns it or leaves
    ''' the method through TooHigh, so a run never uses a stale value.
    ''' </summary>
    Public Shared multPower As Single
    ''' <summary>
    ''' Controlled-environment distances in feet, rounded to 0.1. The worst case comes from power,
    ''' the full-duty one from ERP, and the other three from the ERP fractions.
    ''' </summary>
    Public Shared worstCon As Single
    Public Shared fullCon As Single
    Public Shared fiftyCon As Single
    Public Shared fortyCon As Single
    Public Shared twentyCon As Single
    ''' <summary>
    ''' Uncontrolled-environment counterparts of the controlled distances. They are built from the
    ''' same powers but use their own divisor, or frequency-dependent divisor, in each band.
    ''' </summary>
    Public Shared worstUncon As Single
    Public Shared fullUncon As Single
    Public Shared fiftyUncon As Single
    Public Shared fortyUncon As Single
    Public Shared twentyUncon As Single
    Public Shared twentyConStr As String
    ''' <summary>
    ''' Station identity that FileID collects from the Save dialog. An empty licensee means it has
    ''' not been collected yet. Once it is set, every later new report in the session reuses these
    ''' values without asking again.
    ''' </summary>
    Public Shared licensee As String
    Public Shared address As String
    Public Shared city As String
    Public Shared state As String
    Public Shared hamcall As String
    Public Shared hamzip As String

    Dim Report As String
    Dim ReportName As String
    ''' <summary>
    ''' Report text built by MakeMessage or MakeMessageAppend and then written by the Save handler.
    ''' Each builder starts it afresh, so nothing carries over from an earlier save.
    ''' </summary>
    Dim message As String

    ''' <summary>
    ''' Starts with the calculate, save and power-density entry points off and both selection lists
    ''' hidden. A list appears only when its summary text box is clicked, and results stay
    ''' unavailable until the first calculation succeeds.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        SaveResultsToolStripMenuItem.Enabled = False
        CalcButton.Visible = False
        AntListBox.Visible = False
        CoaxListBox.Visible = False
        GainLabel.Visible = False
    End Sub

    ''' <summary>
    ''' Opens GainForm modally, then copies the Shared gain into GainTextBox and antgain. The
    ''' results actions are disabled first because the gain may change. Setting GainTextBox.Text
    ''' raises its TextChanged handler, which reruns the readiness check. Callers set gain
    ''' beforehand (a preset number or empty), so that is the value gain holds while the dialog is
    ''' open.
    ''' </summary>
    Private Sub ConfirmGain()
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        SaveResultsToolStripMenuItem.Enabled = False
        CalcButton.Visible = False
        Dim GainForm = New GainForm
        GainForm.ShowDialog()
        GainTextBox.Text = gain
        ' Val reads only a leading number and returns 0 when there is none. Non-numeric gain text
        ' therefore gives antgain 0, which becomes a linear factor of 1 in CalcMPE.
        antgain = Val(gain)
        GainTextBox.Visible = True
        GainLabel.Visible = True
    End Sub

    ''' <summary>
    ''' Handles the custom antenna entry. It asks OtherAnt for a description, shows it in the
    ''' summary box and, if one came back, goes on to ask for the gain. An empty description puts
    ''' the prompt text back and skips the gain dialog.
    ''' </summary>
    Private Sub AddAnt()
        AntListBox.SelectedValue = ""
        Dim OtherAnt = New OtherAnt
        OtherAnt.ShowDialog()
        SelAntTextbox.Text = OtherAnt.NewAnt
        ' Emptying gain stops the custom antenna from taking over the preset gain of an antenna
        ' chosen earlier.
        gain = ""
        If OtherAnt.NewAnt <> "" Then
            ConfirmGain()
        Else
            SelAntTextbox.Text = "Click to Enter Antenna Type"
        End If
    End Sub

    ''' <summary>
    ''' End terminates the application at once, without going through the usual form closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' Replaces the antenna summary box with the list so a new antenna can be picked. Clearing
    ''' GainTextBox raises its TextChanged handler, which stops Timer1 until a gain is entered
    ''' again.
    ''' </summary>
    Private Sub SelAntTextbox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelAntTextbox.Click
        SaveResultsToolStripMenuItem.Enabled = False
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        CalcButton.Visible = False
        SelAntTextbox.Visible = False
        SelAntTextbox.Text = ""
        GainTextBox.Text = ""
        AntListBox.Visible = True
    End Sub

    ''' <summary>
    ''' Replaces the line summary box with the list. coax keeps its previous value until a new entry
    ''' is picked, because only the summary text is cleared here.
    ''' </summary>
    Private Sub SelCoaxTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelCoaxTextBox.Click
        SaveResultsToolStripMenuItem.Enabled = False
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        CalcButton.Visible = False
        SelCoaxTextBox.Visible = False
        SelCoaxTextBox.Text = ""
        CoaxListBox.Visible = True
        CalcButton.Visible = False
    End Sub

    ''' <summary>
    ''' Records the chosen antenna, presets its gain, confirms the gain through GainForm, and then
    ''' decides whether enough input is present to schedule a calculation.
    ''' </summary>
    Private Sub AntListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AntListBox.SelectedIndexChanged
        SaveResultsToolStripMenuItem.Enabled = False
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        CalcButton.Visible = False
        AntListBox.Visible = False
        SelAntTextbox.Visible = True
        ' Stored one-based so that 0 can mean no antenna has been chosen.
        ant = AntListBox.SelectedIndex + 1
        ' Entry 8 is the custom-antenna choice. AddAnt fills its summary text from the OtherAnt
        ' dialog instead of from the list text.
        If AntListBox.SelectedIndex = 8 Then
            SelAntTextbox.Text = ""
        Else
            SelAntTextbox.Text = AntListBox.Text
        End If
        ' Entries 0 to 7 each set a fixed preset gain string before ConfirmGain. For example,
        ' entry 1 sets "2.15", which becomes antgain 2.15 and, in CalcMPE, numgain of about 1.64.
        If AntListBox.SelectedIndex = 0 Then
            gain = "1"
            ConfirmGain()
        ElseIf AntListBox.SelectedIndex = 1 Then
            gain = "2.15"
            ConfirmGain()
        ElseIf AntListBox.SelectedIndex = 2 Then
            gain = "6"
            ConfirmGain()
        ElseIf AntListBox.SelectedIndex = 3 Then
            gain = "7.2"
            ConfirmGain()
        ElseIf AntListBox.SelectedIndex = 4 Then
            gain = "9.4"
            ConfirmGain()
        ElseIf AntListBox.SelectedIndex = 5 Then
            gain = "13.2"
            ConfirmGain()
        ElseIf AntListBox.SelectedIndex = 6 Then
            gain = "14.8"
            ConfirmGain()
        ElseIf AntListBox.SelectedIndex = 7 Then
            gain = "16.8"
            ConfirmGain()
        ElseIf AntListBox.SelectedIndex = 8 Then
            AddAnt()
        End If
        ' Readiness check repeated in every input handler: antenna, line, length, power, frequency
        ' and gain must all be present before Timer1 is armed. Any failing input disarms the
        ' timer, so a tick that was already scheduled does not run with incomplete data.
        If ant > 0 And coax > 0 And LengthTextBox.Text <> "" And PowerTextBox.Text <> "" And FreqTextBox.Text <> "" And GainTextBox.Text <> "" Then
            Timer1.Enabled = True
        Else
            CalcButton.Visible = False
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Records the chosen line and reruns the readiness check. The new coax value selects the
    ''' multiplier row that CalcMPE will use.
    ''' </summary>
    Private Sub CoaxListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoaxListBox.SelectedIndexChanged
        SaveResultsToolStripMenuItem.Enabled = False
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        CalcButton.Visible = False
        SelCoaxTextBox.Text = CoaxListBox.Text
        CoaxListBox.Visible = False
        SelCoaxTextBox.Visible = True
        ' The readiness check uses coax rather than SelCoaxTextBox, so the summary text only
        ' affects what the report shows.
        coax = CoaxListBox.SelectedIndex + 1
        If ant > 0 And coax > 0 And LengthTextBox.Text <> "" And PowerTextBox.Text <> "" And FreqTextBox.Text <> "" And GainTextBox.Text <> "" Then
            Timer1.Enabled = True
        Else
            CalcButton.Visible = False
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking the gain box reopens GainForm while gain still holds the current value, which lets
    ''' the user override a preset.
    ''' </summary>
    Private Sub GainTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GainTextBox.Click
        ConfirmGain()
    End Sub

    ''' <summary>
    ''' Runs on every gain change, including the ones made by ConfirmGain and SelAntTextbox_Click.
    ''' The results actions therefore stay off until the next calculation.
    ''' </summary>
    Private Sub GainTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainTextBox.TextChanged
        SaveResultsToolStripMenuItem.Enabled = False
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        If ant > 0 And coax > 0 And LengthTextBox.Text <> "" And PowerTextBox.Text <> "" And FreqTextBox.Text <> "" And GainTextBox.Text <> "" Then
            Timer1.Enabled = True
        Else
            CalcButton.Visible = False
            Timer1.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Opens a help PDF from a fixed path with the viewer the shell associates with PDF files. If
    ''' the file is missing or cannot be opened, the exception text is shown and the program carries
    ''' on.
    ''' </summary>
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Try
            Process.Start("C:\MPE\MPE HElp.pdf")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Any change to the frequency invalidates the results, including the clearing done by
    ''' CalcMPE's range checks and by TooHigh. An empty box fails the readiness check and stops
    ''' Timer1.
    ''' </summary>
    Private Sub FreqTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreqTextBox.TextChanged
        SaveResultsToolStripMenuItem.Enabled = False
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        CalcButton.Visible = False
        If ant > 0 And coax > 0 And LengthTextBox.Text <> "" And PowerTextBox.Text <> "" And FreqTextBox.Text <> "" And GainTextBox.Text <> "" Then
            Timer1.Enabled = True
        Else
            CalcButton.Visible = False
            Timer1.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' A length change invalidates the results and reruns the readiness check. The value itself is
    ''' parsed only later, inside CalcMPE.
    ''' </summary>
    Private Sub LengthTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LengthTextBox.TextChanged
        SaveResultsToolStripMenuItem.Enabled = False
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        CalcButton.Visible = False
        If ant > 0 And coax > 0 And LengthTextBox.Text <> "" And PowerTextBox.Text <> "" And FreqTextBox.Text <> "" And GainTextBox.Text <> "" Then
            Timer1.Enabled = True
        Else
            CalcButton.Visible = False
            Timer1.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' A power change invalidates the results and reruns the readiness check. A power of 0 passes
    ''' this check but is later caught by CalcMPE's ERP below 1 message.
    ''' </summary>
    Private Sub PowerTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerTextBox.TextChanged
        SaveResultsToolStripMenuItem.Enabled = False
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        CalcButton.Visible = False
        If ant > 0 And coax > 0 And LengthTextBox.Text <> "" And PowerTextBox.Text <> "" And FreqTextBox.Text <> "" And GainTextBox.Text <> "" Then
            Timer1.Enabled = True
        Else
            CalcButton.Visible = False
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Manual recalculation, used once recalc is 1. The button hides afterwards even when CalcMPE
    ''' left early.
    ''' </summary>
    Private Sub CalcButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcButton.Click
        CalcMPE()
        CalcButton.Visible = False
    End Sub

    ''' <summary>
    ''' Disabling the timer first means each arming produces only one tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ' Before the first calculation, this tick runs CalcMPE by itself. After that, an edit only
        ' shows CalcButton, and the user decides when to recalculate.
        If recalc = 1 Then
            CalcButton.Visible = True
            Exit Sub
        Else
            CalcMPE()
        End If
    End Sub

    ''' <summary>
    ''' Called when the frequency is at or above the top band of the selected line row. Clearing
    ''' FreqTextBox raises its TextChanged handler, which disarms Timer1 until a new frequency is
    ''' typed. Exit Sub only leaves TooHigh, so the caller still has to exit CalcMPE itself.
    ''' </summary>
    Private Sub TooHigh()
        MessageBox.Show("This transmission line exhibits excessive attenuation or is otherwise unsuitable for use at the selected frequency")
        FreqTextBox.Text = ""
        CalcButton.Visible = False
        Exit Sub
    End Sub

    ''' <summary>
    ''' Checks the frequency, looks up the line multiplier, computes ERP, and then computes the ten
    ''' distances for the frequency band and ground-reflection choice before filling the result
    ''' boxes. An early exit leaves the previous result boxes as they were and does not enable the
    ''' Save or power-density menu items.
    ''' </summary>
    Private Sub CalcMPE()
        ' Set before any validation, so even a rejected frequency moves later runs onto the manual
        ' CalcButton path.
        If recalc = 0 Then
            recalc = 1
        End If
        ' Val reads the leading number and ignores the rest. For example, "14.2 MHz" reads as
        ' 14.2, while text with no leading number reads as 0 and fails the lower bound below.
        freq = Val(FreqTextBox.Text)
        ' The accepted range runs from 0.3 up to, but not including, 100000. Clearing the box
        ' disarms Timer1 through its TextChanged handler.
        If freq >= 100000 Then
            MessageBox.Show("The FCC does not require exposure evaluation above 100 GHz")
            Me.FreqTextBox.Text = ""
            Exit Sub
        ElseIf freq < 0.3 Then
            MessageBox.Show("The FCC does not require exposure evaluation below 0.3 MHz")
            Me.FreqTextBox.Text = ""
            Exit Sub
        End If
        ' multiplier to be used to calculate worst case transmission line power density 
        Select Case coax
            ' Each row splits the frequency into bands: up to and including 2, then above 2 up to
            ' and including 4, then above 4 and below 7, then half-open ranges. A frequency of
            ' exactly 7 therefore takes the 7-to-10 value. Example: row 1 at 14.2 gives 0.72.
            Case 1
                If freq <= 2 Then
                    multPower = 0.91
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.87
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.82
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.76
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.72
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.65
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.62
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.6
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.56
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.49
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.24
                ElseIf freq >= 222 And freq < 400 Then
                    multPower = 0.18
                ElseIf freq >= 400 Then
                    ' This row has no value at or above 400. TooHigh clears the frequency, and
                    ' Exit Sub leaves CalcMPE before ERP is recomputed.
                    TooHigh()
                    Exit Sub
                End If

            ' Uses the same band edges and the same 400 cut-off as row 1, but keeps a larger
            ' fraction of the power in every band.
            Case 2
                If freq <= 2 Then
                    multPower = 0.91
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.88
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.85
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.8
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.76
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.72
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.7
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.68
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.66
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.6
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.4
                ElseIf freq >= 222 And freq < 400 Then
                    multPower = 0.35
                ElseIf freq >= 400 Then
                    TooHigh()
                    Exit Sub
                End If

            Case 3
                If freq <= 2 Then
                    multPower = 0.91
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.88
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.85
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.8
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.76
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.72
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.7
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.68
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.66
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.6
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.4
                ElseIf freq >= 222 And freq < 400 Then
                    multPower = 0.35
                ElseIf freq >= 400 Then
                    TooHigh()
                    Exit Sub
                End If

            Case 4
                If freq <= 2 Then
                    multPower = 0.93
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.91
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.87
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.84
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.81
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.74
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.72
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.72
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.71
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.65
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.54
                ElseIf freq >= 222 And freq < 400 Then
                    multPower = 0.49
                ElseIf freq >= 400 Then
                    TooHigh()
                    Exit Sub
                End If

            ' Rows 5 to 8 divide the range above 222 into two bands that meet at 420, and they
            ' reject frequencies only from 950 up rather than from 400.
            Case 5
                If freq <= 2 Then
                    multPower = 0.93
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.89
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.86
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.83
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.79
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.72
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.71
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.66
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.63
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.56
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.34
                ElseIf freq >= 222 And freq < 420 Then
                    ' The upper edge of this band is 420, where rows 1 to 4 use 400, so a
                    ' frequency such as 410 still falls into it.
                    multPower = 0.25
                ElseIf freq >= 420 And freq < 950 Then
                    multPower = 0.14
                ElseIf freq >= 950 Then
                    TooHigh()
                    Exit Sub
                End If

            Case 6
                If freq <= 2 Then
                    multPower = 0.95
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.94
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.91
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.88
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.86
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.82
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.79
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.78
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.75
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.71
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.54
                ElseIf freq >= 222 And freq < 420 Then
                    multPower = 0.45
                ElseIf freq >= 420 And freq < 950 Then
                    multPower = 0.32
                ElseIf freq >= 950 Then
                    TooHigh()
                    Exit Sub
                End If

            Case 7
                If freq <= 2 Then
                    multPower = 0.97
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.95
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.93
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.91
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.89
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.86
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.85
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.83
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.81
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.76
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.62
                ElseIf freq >= 222 And freq < 420 Then
                    multPower = 0.56
                ElseIf freq >= 420 And freq < 950 Then
                    multPower = 0.44
                ElseIf freq >= 950 Then
                    TooHigh()
                    Exit Sub
                End If

            Case 8
                If freq <= 2 Then
                    multPower = 0.95
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.94
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.91
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.88
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.86
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.82
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.79
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.78
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.75
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.71
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.54
                ElseIf freq >= 222 And freq < 420 Then
                    multPower = 0.45
                ElseIf freq >= 420 And freq < 950 Then
                    multPower = 0.32
                ElseIf freq >= 950 Then
                    TooHigh()
                    Exit Sub
                End If

            ' Row 9 has no cut-off. It adds bands at 900 and 1240, and every frequency from 1240
            ' up to the 100000 limit gets 0.35.
            Case 9
                If freq <= 2 Then
                    multPower = 0.98
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.97
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.95
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.93
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.91
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.89
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.87
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.85
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.83
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.81
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.74
                ElseIf freq >= 222 And freq < 420 Then
                    multPower = 0.66
                ElseIf freq >= 420 And freq < 900 Then
                    multPower = 0.55
                ElseIf freq >= 900 And freq < 1240 Then
                    multPower = 0.38
                ElseIf freq >= 1240 Then
                    multPower = 0.35
                End If

            ' Row 10 reaches 2500, with extra bands starting at 1240, 1500, 1800 and 2000.
            ' Frequencies of 2500 and above are rejected.
            Case 10
                If freq <= 2 Then
                    multPower = 0.98
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.98
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.97
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.95
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.93
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.91
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.89
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.87
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.85
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.81
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.71
                ElseIf freq >= 222 And freq < 420 Then
                    multPower = 0.66
                ElseIf freq >= 420 And freq < 900 Then
                    multPower = 0.54
                ElseIf freq >= 900 And freq < 1240 Then
                    multPower = 0.41
                ElseIf freq >= 1240 And freq < 1500 Then
                    multPower = 0.31
                ElseIf freq >= 1500 And freq < 1800 Then
                    multPower = 0.27
                ElseIf freq >= 1800 And freq < 2000 Then
                    multPower = 0.25
                ElseIf freq >= 2000 And freq < 2500 Then
                    multPower = 0.21
                ElseIf freq >= 2500 Then
                    TooHigh()
                    Exit Sub
                End If

            ' Of the rows that reject high frequencies, this one has the highest limit. It covers
            ' 1500 to just under 8800 with a single band at 0.44.
            Case 11
                If freq <= 2 Then
                    multPower = 0.98
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.98
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.97
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.96
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.95
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.93
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.93
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.92
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.91
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.87
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.78
                ElseIf freq >= 222 And freq < 420 Then
                    multPower = 0.72
                ElseIf freq >= 420 And freq < 900 Then
                    multPower = 0.65
                ElseIf freq >= 900 And freq < 1500 Then
                    ' A single band covers 900 up to 1500 here, where other rows split that range
                    ' at 1240.
                    multPower = 0.5
                ElseIf freq >= 1500 And freq < 8800 Then
                    multPower = 0.44
                ElseIf freq >= 8800 Then
                    TooHigh()
                    Exit Sub
                End If

            ' Row 12 runs to 5000, with bands starting at 1240, 2100, 2500 and 3000.
            Case 12
                If freq <= 2 Then
                    multPower = 0.98
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.98
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.98
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.97
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.97
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.96
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.95
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.95
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.95
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.94
                ElseIf freq >= 150 And freq < 222 Then
                    multPower = 0.89
                ElseIf freq >= 222 And freq < 420 Then
                    multPower = 0.86
                ElseIf freq >= 420 And freq < 900 Then
                    multPower = 0.8
                ElseIf freq >= 900 And freq < 1240 Then
                    multPower = 0.71
                ElseIf freq >= 1240 And freq < 2100 Then
                    multPower = 0.69
                ElseIf freq >= 2100 And freq < 2500 Then
                    multPower = 0.65
                ElseIf freq >= 2500 And freq < 3000 Then
                    multPower = 0.63
                ElseIf freq >= 3000 And freq < 5000 Then
                    multPower = 0.51
                ElseIf freq >= 5000 Then
                    TooHigh()
                    Exit Sub
                End If

            ' Row 13 rejects everything at or above 150. Below 50 it keeps between 0.96 and 0.98
            ' of the power.
            Case 13
                If freq <= 2 Then
                    multPower = 0.98
                ElseIf freq > 2 And freq <= 4 Then
                    multPower = 0.98
                ElseIf freq > 4 And freq < 7 Then
                    multPower = 0.98
                ElseIf freq >= 7 And freq < 10 Then
                    multPower = 0.98
                ElseIf freq >= 10 And freq < 18 Then
                    multPower = 0.98
                ElseIf freq >= 18 And freq < 21 Then
                    multPower = 0.98
                ElseIf freq >= 21 And freq < 24 Then
                    multPower = 0.97
                ElseIf freq >= 24 And freq < 30 Then
                    multPower = 0.97
                ElseIf freq >= 30 And freq < 50 Then
                    multPower = 0.96
                ElseIf freq >= 50 And freq < 150 Then
                    multPower = 0.93
                ElseIf freq >= 150 Then
                    TooHigh()
                    Exit Sub
                End If
        End Select

        ' Length and power are read only at this point, so the calculation uses whatever the boxes
        ' hold now. Val gives 0 for non-numeric text.
        length = Val(LengthTextBox.Text)
        power = Val(PowerTextBox.Text)
        ' Loss grows linearly with length instead of compounding. Example: power 100, multPower
        ' 0.6 and length 50 give 100 - 100 x 0.4 x 0.5 = 80. Length 300 with the same values gives
        ' 100 - 120 = -20, which the check below catches.
        ERP = power - (power * (1 - multPower) * (length / 100))

        ' Also catches zero power and lines long enough to push ERP below zero. Example: power 1.2
        ' on row 1 at 150 with length 100 gives 1.2 - 1.2 x 0.76 x 1 = 0.288, so the message is
        ' shown.
        If ERP < 1 Then
            MessageBox.Show("Cannot calculate MPE.  Choice of transmission line, length of transmission line, or transmitter power results in an effective radiated power of less than 1 watt")
            CalcButton.Visible = False
            Exit Sub
        Else
            ERPfifty = ERP * 0.5
            ERPforty = ERP * 0.4
            ERPtwenty = ERP * 0.2
            ' Math.Round on this Single rounds half to even. Str then adds a leading space and
            ' drops a trailing .0, so 80 shows as " 80".
            textERP = Math.Round(ERP, 1)
            ' The report later copies this box as the power at the antenna.
            CalcPwrTextBox.Text = Str(textERP)
            CalcPwrTextBox.Visible = True
            PrLossTextBox.Visible = True
            ' Converts dB to a linear factor: 6 gives about 3.98, 2.15 gives about 1.64, and 0
            ' gives 1.
            numgain = 10 ^ (antgain / 10)
            ' Determines MPE Distance for Gains at Frequencies from 0.3 to 1.34 MHz
            If freq >= 0.3 And freq <= 1.34 Then
                ' In this band the checked branch uses the same divisor for both environments, so
                ' with ground reflection the controlled and uncontrolled columns show the same
                ' distances.
                If YesCheckBox.Checked = True Then
                    ' Every distance in CalcMPE has the form sqrt(watts x 1000 x numgain [x 2.56]
                    ' [x frequency term] / divisor) / 100 x 3.28, rounded to 0.1. The 2.56 factor
                    ' multiplies the distance by 1.6, and it appears whenever ground reflection is
                    ' chosen.
                    worstCon = (((power * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    fullCon = (((ERP * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    worstUncon = (((power * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                Else
                    ' The worst-case values keep the 2.56 factor and use power rather than ERP
                    ' even when ground reflection is off. The other eight values drop the factor.
                    worstCon = (((power * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    ' Example: ERP 100 and numgain 1 give sqrt(100000 / 1257) = 8.92, then 8.92 /
                    ' 100 x 3.28 = 0.29, which is stored as 0.3 and shown as "0.3 ft.".
                    fullCon = (((ERP * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    worstUncon = (((power * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                End If
            End If

            ' Determines MPE Distance for Gains at Frequencies from 1.34 to 3 MHz
            If freq > 1.34 And freq <= 3.0 Then
                ' Controlled values use the same frequency-independent divisor as the band below,
                ' while uncontrolled values scale with freq squared over 2263. Example at freq 2,
                ' ERP 100, numgain 1 without reflection: sqrt(100000 x 4 / 2263) = 13.3, which
                ' gives 0.4 ft.
                If YesCheckBox.Checked = True Then
                    worstCon = (((power * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    fullCon = (((ERP * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    ' freq enters squared under the square root, so within this band the
                    ' uncontrolled distance grows in direct proportion to frequency.
                    worstUncon = (((power * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                Else
                    worstCon = (((power * 1000 * numgain * 2.56) / (1257)) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    fullCon = (((ERP * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain) / (1257)) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    worstUncon = (((power * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                End If
            End If

            'Determines MPE Distance for Gains at Frequencies from 3 to 30 MHz
            If freq > 3.0 And freq <= 30.0 Then
                ' Both environments now scale with freq squared, the controlled ones over 11310
                ' and the uncontrolled ones over 2263. Example at 14, ERP 100, numgain 1 without
                ' reflection: controlled sqrt(100000 x 196 / 11310) = 41.6, giving 1.4 ft;
                ' uncontrolled sqrt(100000 x 196 / 2263) = 93.1, giving 3.1 ft.
                If YesCheckBox.Checked = True Then
                    worstCon = (((power * 1000 * numgain * 2.56 * freq ^ 2) / (11310)) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    fullCon = (((ERP * 1000 * numgain * 2.56 * freq ^ 2) / (11310)) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain * 2.56 * freq ^ 2) / (11310)) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain * 2.56 * freq ^ 2) / (11310)) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain * 2.56 * freq ^ 2) / (11310)) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    worstUncon = (((power * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                Else
                    worstCon = (((power * 1000 * numgain * 2.56 * freq ^ 2) / (11310)) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    fullCon = (((ERP * 1000 * numgain * freq ^ 2) / (11310)) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain * freq ^ 2) / (11310)) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain * freq ^ 2) / (11310)) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain * freq ^ 2) / (11310)) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    worstUncon = (((power * 1000 * numgain * 2.56 * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain * freq ^ 2) / (2263)) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                End If
            End If

            ' Determines MPE Distance for Gains at Frequencies from 30 to 300 MHz
            If freq > 30.0 And freq <= 300.0 Then
                ' Frequency drops out of the formulas in this band: the divisors are fixed at 12.6
                ' for controlled and 2.5 for uncontrolled. Example with reflection, ERP 100,
                ' numgain 1: controlled sqrt(100000 x 2.56 / 12.6) = 142.5, giving 4.7 ft;
                ' uncontrolled sqrt(100000 x 2.56 / 2.5) = 320, giving 10.5 ft.
                If YesCheckBox.Checked = True Then
                    worstCon = (((power * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    fullCon = (((ERP * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    worstUncon = (((power * 1000 * numgain * 2.56) / 2.5) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain * 2.56) / 2.5) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain * 2.56) / 2.5) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain * 2.56) / 2.5) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain * 2.56) / 2.5) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                Else
                    worstCon = (((power * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    ' Without reflection, the same inputs give 2.9 ft controlled and 6.6 ft
                    ' uncontrolled, which are the reflected results divided by 1.6.
                    fullCon = (((ERP * 1000 * numgain) / 12.6) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain) / 12.6) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain) / 12.6) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain) / 12.6) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    worstUncon = (((power * 1000 * numgain * 2.56) / 2.5) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain) / 2.5) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain) / 2.5) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain) / 2.5) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain) / 2.5) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                End If
            End If

            'Determines MPE Distance for Gains at Frequencies from 300 to 1500 MHz
            If freq > 300.0 And freq <= 1500.0 Then
                ' The divisor grows with frequency as 12.56 x freq, against a numerator factor of
                ' 300 for controlled and 1500 for uncontrolled, so distances shrink as frequency
                ' rises. Example at 450, ERP 100, numgain 1 without reflection: controlled
                ' sqrt(100000 x 300 / 5652) = 72.9, giving 2.4 ft. The uncontrolled result is
                ' sqrt(5) times larger, 5.3 ft.
                If YesCheckBox.Checked = True Then
                    worstCon = (((power * 1000 * numgain * 2.56 * 300) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    fullCon = (((ERP * 1000 * numgain * 2.56 * 300) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain * 2.56 * 300) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain * 2.56 * 300) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain * 2.56 * 300) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    ' Because the numerator factor is five times the controlled one, each
                    ' uncontrolled distance in this band is about 2.24 times its controlled
                    ' counterpart before rounding.
                    worstUncon = (((power * 1000 * numgain * 2.56 * 1500) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain * 2.56 * 1500) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain * 2.56 * 1500) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain * 2.56 * 1500) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain * 2.56 * 1500) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                Else
                    worstCon = (((power * 1000 * numgain * 2.56 * 300) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    fullCon = (((ERP * 1000 * numgain * 300) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain * 300) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain * 300) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain * 300) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    worstUncon = (((power * 1000 * numgain * 2.56 * 1500) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain * 1500) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain * 1500) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain * 1500) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain * 1500) / (12.56 * freq)) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                End If
            End If

            ' Determines MPE Distance for Gains at Frequencies from 1500 to 100000 MHz
            If freq > 1500.0 And freq <= 100000 Then
                ' The divisors are fixed again, at 62.8 for controlled and 12.6 for uncontrolled.
                ' Exactly 1500 still belongs to the band above. Example at 2400, ERP 10, numgain 1
                ' without reflection: controlled sqrt(10000 / 62.8) = 12.6, giving 0.4 ft;
                ' uncontrolled sqrt(10000 / 12.6) = 28.2, giving 0.9 ft.
                If YesCheckBox.Checked = True Then
                    worstCon = (((power * 1000 * numgain * 2.56) / 62.8) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    fullCon = (((ERP * 1000 * numgain * 2.56) / 62.8) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain * 2.56) / 62.8) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain * 2.56) / 62.8) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain * 2.56) / 62.8) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    worstUncon = (((power * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                Else
                    worstCon = (((power * 1000 * numgain * 2.56) / 62.8) ^ 0.5) / 100 * 3.28
                    worstCon = Math.Round(worstCon, 1)
                    fullCon = (((ERP * 1000 * numgain) / 62.8) ^ 0.5) / 100 * 3.28
                    fullCon = Math.Round(fullCon, 1)
                    fiftyCon = (((ERPfifty * 1000 * numgain) / 62.8) ^ 0.5) / 100 * 3.28
                    fiftyCon = Math.Round(fiftyCon, 1)
                    fortyCon = (((ERPforty * 1000 * numgain) / 62.8) ^ 0.5) / 100 * 3.28
                    fortyCon = Math.Round(fortyCon, 1)
                    twentyCon = (((ERPtwenty * 1000 * numgain) / 62.8) ^ 0.5) / 100 * 3.28
                    twentyCon = Math.Round(twentyCon, 1)
                    worstUncon = (((power * 1000 * numgain * 2.56) / 12.6) ^ 0.5) / 100 * 3.28
                    worstUncon = Math.Round(worstUncon, 1)
                    fullUncon = (((ERP * 1000 * numgain) / 12.6) ^ 0.5) / 100 * 3.28
                    fullUncon = Math.Round(fullUncon, 1)
                    fiftyUncon = (((ERPfifty * 1000 * numgain) / 12.6) ^ 0.5) / 100 * 3.28
                    fiftyUncon = Math.Round(fiftyUncon, 1)
                    fortyUncon = (((ERPforty * 1000 * numgain) / 12.6) ^ 0.5) / 100 * 3.28
                    fortyUncon = Math.Round(fortyUncon, 1)
                    twentyUncon = (((ERPtwenty * 1000 * numgain) / 12.6) ^ 0.5) / 100 * 3.28
                    twentyUncon = Math.Round(twentyUncon, 1)
                End If
            End If

            ' output the results to the screen, with a leading zero for results < 1 ft.
            If worstCon < 1 Then
                ' Str prints a positive value under 1 with a leading space and no digit before the
                ' point, so ToString("0.0") handles those; ToString follows the current culture's
                ' decimal separator, while Str always uses a period. Values of 1 or more go
                ' through Str, which drops a trailing .0, so 5.0 appears as " 5 ft.".
                ContWorstTextBox.Text = worstCon.ToString("0.0") + (" ft.")
            Else
                ContWorstTextBox.Text = Str(worstCon) + (" ft.")
            End If
            If fullCon < 1 Then
                Cont100TextBox.Text = fullCon.ToString("0.0") + (" ft.")
            Else
                Cont100TextBox.Text = Str(fullCon) + (" ft.")
            End If
            If fiftyCon < 1 Then
                Cont50TextBox.Text = fiftyCon.ToString("0.0") + (" ft.")
            Else
                Cont50TextBox.Text = Str(fiftyCon) + (" ft.")
            End If
            If fortyCon < 1 Then
                Cont40TextBox.Text = fortyCon.ToString("0.0") + (" ft.")
            Else
                Cont40TextBox.Text = Str(fortyCon) + (" ft.")
            End If
            If twentyCon < 1 Then
                Cont20TextBox.Text = twentyCon.ToString("0.0") + (" ft.")
            Else
                Cont20TextBox.Text = Str(twentyCon) + (" ft.")
            End If
            If worstUncon < 1 Then
                UncontWorstTextBox.Text = worstUncon.ToString("0.0") + (" ft.")
            Else
                UncontWorstTextBox.Text = Str(worstUncon) + (" ft.")
            End If
            If fullUncon < 1 Then
                Uncont100TextBox.Text = fullUncon.ToString("0.0") + (" ft.")
            Else
                Uncont100TextBox.Text = Str(fullUncon) + (" ft.")
            End If
            If fiftyUncon < 1 Then
                Uncont50TextBox.Text = fiftyUncon.ToString("0.0") + (" ft.")
            Else
                Uncont50TextBox.Text = Str(fiftyUncon) + (" ft.")
            End If
            If fortyUncon < 1 Then
                Uncont40TextBox.Text = fortyUncon.ToString("0.0") + (" ft.")
            Else
                Uncont40TextBox.Text = Str(fortyUncon) + (" ft.")
            End If
            If twentyUncon < 1 Then
                Uncont20TextBox.Text = twentyUncon.ToString("0.0") + (" ft.")
            Else
                Uncont20TextBox.Text = Str(twentyUncon) + (" ft.")
            End If

            ' Reached only after all ten result boxes and the power box have been filled, so
            ' saving and the power-density form are offered only after a complete calculation.
            SaveResultsToolStripMenuItem.Enabled = True
            CalculatePowerDensityToolStripMenuItem.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps Yes and No mutually exclusive: unchecking Yes checks No, so after any click exactly
    ''' one of the pair is checked. CalcMPE and the report builders read only YesCheckBox.
    ''' </summary>
    Private Sub YesCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles YesCheckBox.Click
        SaveResultsToolStripMenuItem.Enabled = False
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        CalcButton.Visible = False
        If YesCheckBox.Checked = True Then
            ' Setting Checked in code raises CheckedChanged but not Click, so the two click
            ' handlers do not set each other off.
            NoCheckBox.Checked = False
        Else
            NoCheckBox.Checked = True
        End If
        If ant > 0 And coax > 0 And LengthTextBox.Text <> "" And PowerTextBox.Text <> "" And FreqTextBox.Text <> "" And GainTextBox.Text <> "" Then
            Timer1.Enabled = True
        Else
            SaveResultsToolStripMenuItem.Enabled = False
            CalculatePowerDensityToolStripMenuItem.Enabled = False
            CalcButton.Visible = False
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of YesCheckBox_Click: changing the choice invalidates the results and reruns the
    ''' readiness check.
    ''' </summary>
    Private Sub NoCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NoCheckBox.Click
        SaveResultsToolStripMenuItem.Enabled = False
        CalculatePowerDensityToolStripMenuItem.Enabled = False
        CalcButton.Visible = False
        If NoCheckBox.Checked = True Then
            YesCheckBox.Checked = False
        Else
            YesCheckBox.Checked = True
        End If
        If ant > 0 And coax > 0 And LengthTextBox.Text <> "" And PowerTextBox.Text <> "" And FreqTextBox.Text <> "" And GainTextBox.Text <> "" Then
            Timer1.Enabled = True
        Else
            SaveResultsToolStripMenuItem.Enabled = False
            CalculatePowerDensityToolStripMenuItem.Enabled = False
            CalcButton.Visible = False
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Collects the station identity the first time a new report file is needed. While licensee is
    ''' empty it shows the default Save form instance and copies its six fields into the Shared
    ''' station fields. An empty name leaves licensee empty, and the caller checks that to abandon
    ''' the save.
    ''' </summary>
    Private Sub FileID()
        If licensee = "" Then
            Save.ShowDialog()
            ' Only the name decides whether the details are accepted. Address, city, state, call
            ' and ZIP are copied as typed, even when empty.
            If Save.NameTextBox.Text <> "" Then
                licensee = Save.NameTextBox.Text
                address = Save.AddressTextBox.Text
                city = Save.CityTextBox.Text
                state = Save.StateTextBox.Text
                hamcall = Save.CallTextBox.Text
                hamzip = Save.ZipTextBox.Text
            Else
                MessageBox.Show("Report will not be saved.  Click on Save Results again and enter the Station Identification Information to save this report.")
                ' Exit Sub only leaves FileID. The caller's own licensee test is what stops the
                ' file from being written.
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the current results to a text file in a fixed folder, one file per antenna
    ''' description and day. A new file gets the station header once FileID has supplied it, while
    ''' an existing file only has the results appended. Any I/O error, such as a missing folder, is
    ''' shown and SavedLabel stays hidden.
    ''' </summary>
    Private Sub SaveResultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveResultsToolStripMenuItem.Click
        ' Splitting on the invalid file-name characters and joining with "-" replaces each such
        ' character, so "1/4 wave" becomes "1-4 wave". The date is added as the abbreviated month
        ' name, a two-digit day and a four-digit year.
        ReportName = "c:\MPE\MPE " + String.Join("-", SelAntTextbox.Text.Split(System.IO.Path.GetInvalidFileNameChars())) + Format(DateTime.Now, " MMM dd yyyy")
        ReportName = ReportName & ".txt"
        Try
            ' This existence check decides between header and append. Station details are
            ' therefore asked for only when a new file is created and no identity is stored yet.
            If System.IO.File.Exists(ReportName) = False Then
                FileID()
                ' Empty here means FileID's dialog returned without a name, so no file is created.
                If licensee = "" Then
                    Exit Sub
                End If
                Dim sw1 As System.IO.StreamWriter = System.IO.File.CreateText(ReportName)
                MakeMessage()
                sw1.Write(message)
                sw1.Flush()
                sw1.Close()
            Else
                ' Appended entries carry the same results section as a new file but no station
                ' identity, so the header written at creation covers every later entry in that
                ' day's file.
                Dim sw1 As System.IO.StreamWriter = System.IO.File.AppendText(ReportName)
                MakeMessageAppend()
                sw1.Write(message)
                sw1.Flush()
                sw1.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        ' SavedLabel is a short-lived confirmation that Timer2's next tick hides.
        SavedLabel.Visible = True
        Timer2.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds the full report. It starts with a station header from the Shared identity fields and
    ''' blank lines for the transmitter and amplifier descriptions. Then come the inputs as shown in
    ''' the boxes, the ground-reflection choice, and the ten distances grouped by duty cycle under
    ''' empty [ ] marks.
    ''' </summary>
    Private Sub MakeMessage()
        message = ""
        ' The name, call and address lines come from FileID. When an earlier save in the session
        ' set them, this header reuses them unchanged.
        message = "RESULTS OF STATION EVALUATION FOR:" & vbNewLine & vbNewLine & licensee & " " & hamcall & vbNewLine & address & vbNewLine & city & ", " & state & " " & hamzip & vbNewLine & vbNewLine
        message = message & "Transmitter Description: _________________________________________________________" & vbNewLine & vbNewLine & "External Amplifier Description: __________________________________________________" & vbNewLine & vbNewLine
        ' Inputs are copied from the text boxes and the gain string rather than from the parsed
        ' fields, so the report shows exactly what was entered. The power line carries the rounded
        ' ERP from CalcPwrTextBox.
        message = message & "Antenna Type: " & SelAntTextbox.Text & vbNewLine & "Antenna Gain: " & gain & " dBi" & vbNewLine & "Transmission Line Type: " & SelCoaxTextBox.Text & vbNewLine & "Transmission Line Length: " & LengthTextBox.Text & " feet" & vbNewLine & "Transmitter Power (Average or Maximum PEP): " & PowerTextBox.Text & " Watts" & vbNewLine
        message = message & "Calculated Power at the Antenna (minus transmission line loss): " & CalcPwrTextBox.Text & " Watts" & vbNewLine & "Frequency of Operation: " & FreqTextBox.Text & " MHz" & vbNewLine
        If YesCheckBox.Checked = True Then
            message = message & "Ground Reflection Effects are included in the results calculation." & vbNewLine & vbNewLine
        Else
            message = message & "Ground Reflection Effects are not included in the results calculation." & vbNewLine & vbNewLine
        End If
        message = message & "Except for the 'WORST CASE' results, all results calculations utilized antenna" & vbNewLine & "gain, transmitter power, transmission line losses, frequency of operation, and the" & vbNewLine & "effects of ground reflection (if requested).  Worse case results do not include " & vbNewLine
        message = message & "tranmission line losses and do include ground reflection effects." & vbNewLine & vbNewLine
        message = message & "RESULTS OF MPE CALCULATIONS:" & vbNewLine & "Estimated minimum distances from radiating part of the antenna to meet FCC power " & vbNewLine & "density limits for Maximum Permissible Exposure (MPE)" & vbNewLine & vbNewLine
        ' Groups appear in the order 20, 40, 50 and 100 percent, then worst case. Each group pairs
        ' the controlled and uncontrolled box contents, including their " ft." suffix.
        message = message & "Check duty cycle(s) used:" & vbNewLine & vbNewLine & "     [ ] SSB w/o processor (20% duty cycle):" & vbNewLine & vbNewLine & "               Controlled Environment: " & Cont20TextBox.Text & vbNewLine & "               Uncontrolled Environment: " & Uncont20TextBox.Text & vbNewLine & vbNewLine
        message = message & "     [ ] Conversational CW (40% duty cycle):" & vbNewLine & vbNewLine & "               Controlled Environment: " & Cont40TextBox.Text & vbNewLine & "               Uncontrolled Environment: " & Uncont40TextBox.Text & vbNewLine & vbNewLine
        message = message & "     [ ] SSB with heavy processor (50% duty cycle):" & vbNewLine & vbNewLine & "               Controlled Environment: " & Cont50TextBox.Text & vbNewLine & "               Uncontrolled Environment: " & Uncont50TextBox.Text & vbNewLine & vbNewLine
        message = message & "     [ ] FM/FSK/PSK/RTTY/AFSK/SSTV (100% duty cycle):" & vbNewLine & vbNewLine & "               Controlled Environment: " & Cont100TextBox.Text & vbNewLine & "               Uncontrolled Environment: " & Uncont100TextBox.Text & vbNewLine & vbNewLine
        message = message & "     [ ] WORST CASE (100% duty cycle):" & vbNewLine & vbNewLine & "               Controlled Environment: " & ContWorstTextBox.Text & vbNewLine & "               Uncontrolled Environment: " & UncontWorstTextBox.Text & vbNewLine & vbNewLine & "-----------------------------------------------------------------------------------" & vbNewLine & vbNewLine
    End Sub

    ''' <summary>
    ''' Builds the same results section as MakeMessage, without the station header or description
    ''' blanks. It is used when appending to a file that already exists.
    ''' </summary>
    Private Sub MakeMessageAppend()
        message = ""
        message = message & "Antenna Type: " & SelAntTextbox.Text & vbNewLine & "Antenna Gain: " & gain & " dBi" & vbNewLine & "Transmission Line Type: " & SelCoaxTextBox.Text & vbNewLine & "Transmission Line Length: " & LengthTextBox.Text & " feet" & vbNewLine & "Transmitter Power (Average or Maximum PEP): " & PowerTextBox.Text & " Watts" & vbNewLine
        message = message & "Calculated Power at the Antenna (minus transmission line loss): " & CalcPwrTextBox.Text & " Watts" & vbNewLine & "Frequency of Operation: " & FreqTextBox.Text & " MHz" & vbNewLine
        If YesCheckBox.Checked = True Then
            message = message & "Ground Reflection Effects are included in the results calculation." & vbNewLine & vbNewLine
        Else
            message = message & "Ground Reflection Effects are not included in the results calculation." & vbNewLine & vbNewLine
        End If
        message = message & "Except for the 'WORST CASE' results, all results calculations utilized antenna" & vbNewLine & "gain, transmitter power, transmission line losses, frequency of operation, and the" & vbNewLine & "effects of ground reflection (if requested).  Worse case results do not include " & vbNewLine
        message = message & "tranmission line losses and do include ground reflection effects." & vbNewLine & vbNewLine
        message = message & "RESULTS OF MPE CALCULATIONS:" & vbNewLine & "Estimated minimum distances from radiating part of the antenna to meet FCC power " & vbNewLine & "density limits for Maximum Permissible Exposure (MPE)" & vbNewLine & vbNewLine
        message = message & "Check duty cycle(s) used:" & vbNewLine & vbNewLine & "     [ ] SSB w/o processor (20% duty cycle):" & vbNewLine & vbNewLine & "               Controlled Environment: " & Cont20TextBox.Text & vbNewLine & "               Uncontrolled Environment: " & Uncont20TextBox.Text & vbNewLine & vbNewLine
        message = message & "     [ ] Conversational CW (40% duty cycle):" & vbNewLine & vbNewLine & "               Controlled Environment: " & Cont40TextBox.Text & vbNewLine & "               Uncontrolled Environment: " & Uncont40TextBox.Text & vbNewLine & vbNewLine
        message = message & "     [ ] SSB with heavy processor (50% duty cycle):" & vbNewLine & vbNewLine & "               Controlled Environment: " & Cont50TextBox.Text & vbNewLine & "               Uncontrolled Environment: " & Uncont50TextBox.Text & vbNewLine & vbNewLine
        message = message & "     [ ] FM/FSK/PSK/RTTY/AFSK/SSTV (100% duty cycle):" & vbNewLine & vbNewLine & "               Controlled Environment: " & Cont100TextBox.Text & vbNewLine & "               Uncontrolled Environment: " & Uncont100TextBox.Text & vbNewLine & vbNewLine
        message = message & "     [ ] WORST CASE (100% duty cycle):" & vbNewLine & vbNewLine & "               Controlled Environment: " & ContWorstTextBox.Text & vbNewLine & "               Uncontrolled Environment: " & UncontWorstTextBox.Text & vbNewLine & vbNewLine & "-----------------------------------------------------------------------------------" & vbNewLine & vbNewLine
    End Sub

    ''' <summary>
    ''' One-shot timer: it disables itself, so SavedLabel disappears once per save, one Timer2
    ''' interval after it appeared.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        SavedLabel.Visible = False
    End Sub

    ''' <summary>
    ''' Opens pwrPowerDensity modally. The menu item is enabled only at the end of a successful
    ''' CalcMPE, and the input handlers disable it again.
    ''' </summary>
    Private Sub CalculatePowerDensityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatePowerDensityToolStripMenuItem.Click
        Dim pwrPowerDensity = New pwrPowerDensity
        pwrPowerDensity.ShowDialog()
    End Sub
End Class
