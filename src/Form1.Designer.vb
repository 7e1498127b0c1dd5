<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.FCCtextbox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EnterAntTextBox = New System.Windows.Forms.TextBox()
        Me.GainTextBox = New System.Windows.Forms.TextBox()
        Me.GainLabel = New System.Windows.Forms.Label()
        Me.EnterCoaxTextBox = New System.Windows.Forms.TextBox()
        Me.LengthTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PowerTextBox = New System.Windows.Forms.TextBox()
        Me.PrLossTextBox = New System.Windows.Forms.TextBox()
        Me.CalcPwrTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.FreqTextBox = New System.Windows.Forms.TextBox()
        Me.GndTextBox = New System.Windows.Forms.TextBox()
        Me.YesCheckBox = New System.Windows.Forms.CheckBox()
        Me.NoCheckBox = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculatePowerDensityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelAntTextbox = New System.Windows.Forms.TextBox()
        Me.AntListBox = New System.Windows.Forms.ListBox()
        Me.ResultTextBox = New System.Windows.Forms.TextBox()
        Me.Cont20TextBox = New System.Windows.Forms.TextBox()
        Me.Uncont20TextBox = New System.Windows.Forms.TextBox()
        Me.Cont50TextBox = New System.Windows.Forms.TextBox()
        Me.Uncont50TextBox = New System.Windows.Forms.TextBox()
        Me.Cont100TextBox = New System.Windows.Forms.TextBox()
        Me.Uncont100TextBox = New System.Windows.Forms.TextBox()
        Me.ContWorstTextBox = New System.Windows.Forms.TextBox()
        Me.UncontWorstTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CalcButton = New System.Windows.Forms.Button()
        Me.CoaxListBox = New System.Windows.Forms.ListBox()
        Me.SelCoaxTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Uncont40TextBox = New System.Windows.Forms.TextBox()
        Me.Cont40TextBox = New System.Windows.Forms.TextBox()
        Me.SavedLabel = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FCCtextbox
        '
        Me.FCCtextbox.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.FCCtextbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FCCtextbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.FCCtextbox.Location = New System.Drawing.Point(94, 102)
        Me.FCCtextbox.MaxLength = 30
        Me.FCCtextbox.Multiline = True
        Me.FCCtextbox.Name = "FCCtextbox"
        Me.FCCtextbox.ReadOnly = True
        Me.FCCtextbox.Size = New System.Drawing.Size(1047, 118)
        Me.FCCtextbox.TabIndex = 0
        Me.FCCtextbox.TabStop = False
        Me.FCCtextbox.Text = resources.GetString("FCCtextbox.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!)
        Me.Label1.Location = New System.Drawing.Point(340, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(546, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Maximum Permissible Exposure (MPE) Calculator"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!)
        Me.Label2.Location = New System.Drawing.Point(403, 241)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(377, 29)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Enter Antenna and Operating Data"
        '
        'EnterAntTextBox
        '
        Me.EnterAntTextBox.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.EnterAntTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EnterAntTextBox.Location = New System.Drawing.Point(89, 286)
        Me.EnterAntTextBox.Multiline = True
        Me.EnterAntTextBox.Name = "EnterAntTextBox"
        Me.EnterAntTextBox.ReadOnly = True
        Me.EnterAntTextBox.Size = New System.Drawing.Size(309, 65)
        Me.EnterAntTextBox.TabIndex = 4
        Me.EnterAntTextBox.TabStop = False
        Me.EnterAntTextBox.Text = "Enter type of antenna.  Select the closest description from those shown.  If none" & _
    " fits, select ""Other Antenna Type"""
        '
        'GainTextBox
        '
        Me.GainTextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.GainTextBox.ForeColor = System.Drawing.Color.Blue
        Me.GainTextBox.Location = New System.Drawing.Point(262, 417)
        Me.GainTextBox.Name = "GainTextBox"
        Me.GainTextBox.Size = New System.Drawing.Size(61, 27)
        Me.GainTextBox.TabIndex = 5
        Me.GainTextBox.TabStop = False
        Me.GainTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GainTextBox.Visible = False
        '
        'GainLabel
        '
        Me.GainLabel.AutoSize = True
        Me.GainLabel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.GainLabel.ForeColor = System.Drawing.Color.Black
        Me.GainLabel.Location = New System.Drawing.Point(112, 419)
        Me.GainLabel.Name = "GainLabel"
        Me.GainLabel.Size = New System.Drawing.Size(144, 20)
        Me.GainLabel.TabIndex = 6
        Me.GainLabel.Text = "Antenna Gain. dBi"
        '
        'EnterCoaxTextBox
        '
        Me.EnterCoaxTextBox.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.EnterCoaxTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EnterCoaxTextBox.Location = New System.Drawing.Point(502, 286)
        Me.EnterCoaxTextBox.Multiline = True
        Me.EnterCoaxTextBox.Name = "EnterCoaxTextBox"
        Me.EnterCoaxTextBox.ReadOnly = True
        Me.EnterCoaxTextBox.Size = New System.Drawing.Size(252, 46)
        Me.EnterCoaxTextBox.TabIndex = 7
        Me.EnterCoaxTextBox.TabStop = False
        Me.EnterCoaxTextBox.Text = "Select the transmission line used from the types listed below. "
        '
        'LengthTextBox
        '
        Me.LengthTextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.LengthTextBox.ForeColor = System.Drawing.Color.Blue
        Me.LengthTextBox.Location = New System.Drawing.Point(1063, 296)
        Me.LengthTextBox.Name = "LengthTextBox"
        Me.LengthTextBox.Size = New System.Drawing.Size(77, 27)
        Me.LengthTextBox.TabIndex = 10
        Me.LengthTextBox.TabStop = False
        Me.LengthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(856, 344)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(201, 52)
        Me.TextBox1.TabIndex = 11
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "Enter Transmitter power (Avg. or Max. PEP), watts "
        '
        'PowerTextBox
        '
        Me.PowerTextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.PowerTextBox.ForeColor = System.Drawing.Color.Blue
        Me.PowerTextBox.Location = New System.Drawing.Point(1063, 357)
        Me.PowerTextBox.Name = "PowerTextBox"
        Me.PowerTextBox.Size = New System.Drawing.Size(77, 27)
        Me.PowerTextBox.TabIndex = 12
        Me.PowerTextBox.TabStop = False
        Me.PowerTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PrLossTextBox
        '
        Me.PrLossTextBox.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PrLossTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PrLossTextBox.Location = New System.Drawing.Point(856, 406)
        Me.PrLossTextBox.Multiline = True
        Me.PrLossTextBox.Name = "PrLossTextBox"
        Me.PrLossTextBox.ReadOnly = True
        Me.PrLossTextBox.Size = New System.Drawing.Size(187, 64)
        Me.PrLossTextBox.TabIndex = 13
        Me.PrLossTextBox.TabStop = False
        Me.PrLossTextBox.Text = "Calculated Power at Antenna, (minus line loss), watts "
        Me.PrLossTextBox.Visible = False
        '
        'CalcPwrTextBox
        '
        Me.CalcPwrTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.CalcPwrTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.CalcPwrTextBox.ForeColor = System.Drawing.Color.Blue
        Me.CalcPwrTextBox.Location = New System.Drawing.Point(1063, 416)
        Me.CalcPwrTextBox.Name = "CalcPwrTextBox"
        Me.CalcPwrTextBox.ReadOnly = True
        Me.CalcPwrTextBox.Size = New System.Drawing.Size(77, 27)
        Me.CalcPwrTextBox.TabIndex = 14
        Me.CalcPwrTextBox.TabStop = False
        Me.CalcPwrTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CalcPwrTextBox.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Location = New System.Drawing.Point(856, 286)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(175, 52)
        Me.TextBox3.TabIndex = 15
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "Enter Tranmmission Line Length, feet"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Location = New System.Drawing.Point(502, 406)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(152, 52)
        Me.TextBox4.TabIndex = 16
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "Enter Frequency of Operation, MHz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'FreqTextBox
        '
        Me.FreqTextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.FreqTextBox.ForeColor = System.Drawing.Color.Blue
        Me.FreqTextBox.Location = New System.Drawing.Point(660, 416)
        Me.FreqTextBox.Name = "FreqTextBox"
        Me.FreqTextBox.Size = New System.Drawing.Size(103, 27)
        Me.FreqTextBox.TabIndex = 17
        Me.FreqTextBox.TabStop = False
        Me.FreqTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GndTextBox
        '
        Me.GndTextBox.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.GndTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GndTextBox.Location = New System.Drawing.Point(93, 480)
        Me.GndTextBox.Multiline = True
        Me.GndTextBox.Name = "GndTextBox"
        Me.GndTextBox.ReadOnly = True
        Me.GndTextBox.Size = New System.Drawing.Size(646, 77)
        Me.GndTextBox.TabIndex = 18
        Me.GndTextBox.TabStop = False
        Me.GndTextBox.Text = resources.GetString("GndTextBox.Text")
        '
        'YesCheckBox
        '
        Me.YesCheckBox.AutoSize = True
        Me.YesCheckBox.Checked = True
        Me.YesCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.YesCheckBox.ForeColor = System.Drawing.Color.Blue
        Me.YesCheckBox.Location = New System.Drawing.Point(757, 480)
        Me.YesCheckBox.Name = "YesCheckBox"
        Me.YesCheckBox.Size = New System.Drawing.Size(59, 24)
        Me.YesCheckBox.TabIndex = 19
        Me.YesCheckBox.TabStop = False
        Me.YesCheckBox.Text = "Yes"
        Me.YesCheckBox.UseVisualStyleBackColor = True
        '
        'NoCheckBox
        '
        Me.NoCheckBox.AutoSize = True
        Me.NoCheckBox.ForeColor = System.Drawing.Color.Blue
        Me.NoCheckBox.Location = New System.Drawing.Point(757, 510)
        Me.NoCheckBox.Name = "NoCheckBox"
        Me.NoCheckBox.Size = New System.Drawing.Size(52, 24)
        Me.NoCheckBox.TabIndex = 20
        Me.NoCheckBox.TabStop = False
        Me.NoCheckBox.Text = "No"
        Me.NoCheckBox.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem, Me.HelpToolStripMenuItem, Me.SaveResultsToolStripMenuItem, Me.CalculatePowerDensityToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1213, 28)
        Me.MenuStrip1.TabIndex = 21
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExitToolStripMenuItem.Font = New System.Drawing.Font("Times New Roman", 10.2!)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(49, 24)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HelpToolStripMenuItem.Font = New System.Drawing.Font("Times New Roman", 10.2!)
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(54, 24)
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.HelpToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SaveResultsToolStripMenuItem
        '
        Me.SaveResultsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveResultsToolStripMenuItem.Enabled = False
        Me.SaveResultsToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.SaveResultsToolStripMenuItem.Name = "SaveResultsToolStripMenuItem"
        Me.SaveResultsToolStripMenuItem.Size = New System.Drawing.Size(160, 24)
        Me.SaveResultsToolStripMenuItem.Text = "    Save Results    "
        '
        'CalculatePowerDensityToolStripMenuItem
        '
        Me.CalculatePowerDensityToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CalculatePowerDensityToolStripMenuItem.Enabled = False
        Me.CalculatePowerDensityToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.CalculatePowerDensityToolStripMenuItem.Name = "CalculatePowerDensityToolStripMenuItem"
        Me.CalculatePowerDensityToolStripMenuItem.Size = New System.Drawing.Size(205, 24)
        Me.CalculatePowerDensityToolStripMenuItem.Text = "Calculate Power Density"
        '
        'SelAntTextbox
        '
        Me.SelAntTextbox.BackColor = System.Drawing.SystemColors.Window
        Me.SelAntTextbox.Cursor = System.Windows.Forms.Cursors.Default
        Me.SelAntTextbox.ForeColor = System.Drawing.Color.Blue
        Me.SelAntTextbox.Location = New System.Drawing.Point(116, 357)
        Me.SelAntTextbox.Name = "SelAntTextbox"
        Me.SelAntTextbox.ReadOnly = True
        Me.SelAntTextbox.Size = New System.Drawing.Size(220, 27)
        Me.SelAntTextbox.TabIndex = 23
        Me.SelAntTextbox.TabStop = False
        Me.SelAntTextbox.Text = "Click to Enter Antenna Type"
        Me.SelAntTextbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SelAntTextbox.WordWrap = False
        '
        'AntListBox
        '
        Me.AntListBox.ForeColor = System.Drawing.Color.Blue
        Me.AntListBox.FormattingEnabled = True
        Me.AntListBox.ItemHeight = 20
        Me.AntListBox.Items.AddRange(New Object() {"Quarter-Wave Vertical", "Half-Wave Dipole", "2-element Yagi Array", "3-element Yagi Array", "5-element Yagi Array", "8-element Yagi Array", "10-element Yagi Array", "17-element Yagi Array", "Other Antenna Type"})
        Me.AntListBox.Location = New System.Drawing.Point(116, 357)
        Me.AntListBox.Name = "AntListBox"
        Me.AntListBox.Size = New System.Drawing.Size(220, 164)
        Me.AntListBox.TabIndex = 1
        Me.AntListBox.TabStop = False
        Me.AntListBox.UseTabStops = False
        '
        'ResultTextBox
        '
        Me.ResultTextBox.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ResultTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ResultTextBox.Location = New System.Drawing.Point(93, 567)
        Me.ResultTextBox.Multiline = True
        Me.ResultTextBox.Name = "ResultTextBox"
        Me.ResultTextBox.ReadOnly = True
        Me.ResultTextBox.Size = New System.Drawing.Size(670, 55)
        Me.ResultTextBox.TabIndex = 25
        Me.ResultTextBox.TabStop = False
        Me.ResultTextBox.Text = "Estimated distances that must be mainitained from your transmitting antenna (in f" & _
    "eet) in order to meet FCC power density limits for Maximum Permissible Exposure " & _
    "(MPE):"
        '
        'Cont20TextBox
        '
        Me.Cont20TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.Cont20TextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Cont20TextBox.ForeColor = System.Drawing.Color.Blue
        Me.Cont20TextBox.Location = New System.Drawing.Point(770, 625)
        Me.Cont20TextBox.Name = "Cont20TextBox"
        Me.Cont20TextBox.ReadOnly = True
        Me.Cont20TextBox.Size = New System.Drawing.Size(100, 27)
        Me.Cont20TextBox.TabIndex = 29
        Me.Cont20TextBox.TabStop = False
        Me.Cont20TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cont20TextBox.WordWrap = False
        '
        'Uncont20TextBox
        '
        Me.Uncont20TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.Uncont20TextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Uncont20TextBox.ForeColor = System.Drawing.Color.Blue
        Me.Uncont20TextBox.Location = New System.Drawing.Point(924, 625)
        Me.Uncont20TextBox.Name = "Uncont20TextBox"
        Me.Uncont20TextBox.ReadOnly = True
        Me.Uncont20TextBox.Size = New System.Drawing.Size(100, 27)
        Me.Uncont20TextBox.TabIndex = 30
        Me.Uncont20TextBox.TabStop = False
        Me.Uncont20TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Uncont20TextBox.WordWrap = False
        '
        'Cont50TextBox
        '
        Me.Cont50TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.Cont50TextBox.ForeColor = System.Drawing.Color.Blue
        Me.Cont50TextBox.Location = New System.Drawing.Point(770, 691)
        Me.Cont50TextBox.Name = "Cont50TextBox"
        Me.Cont50TextBox.ReadOnly = True
        Me.Cont50TextBox.Size = New System.Drawing.Size(100, 27)
        Me.Cont50TextBox.TabIndex = 31
        Me.Cont50TextBox.TabStop = False
        Me.Cont50TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cont50TextBox.WordWrap = False
        '
        'Uncont50TextBox
        '
        Me.Uncont50TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.Uncont50TextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Uncont50TextBox.ForeColor = System.Drawing.Color.Blue
        Me.Uncont50TextBox.Location = New System.Drawing.Point(923, 691)
        Me.Uncont50TextBox.Name = "Uncont50TextBox"
        Me.Uncont50TextBox.ReadOnly = True
        Me.Uncont50TextBox.Size = New System.Drawing.Size(100, 27)
        Me.Uncont50TextBox.TabIndex = 32
        Me.Uncont50TextBox.TabStop = False
        Me.Uncont50TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Uncont50TextBox.WordWrap = False
        '
        'Cont100TextBox
        '
        Me.Cont100TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.Cont100TextBox.ForeColor = System.Drawing.Color.Blue
        Me.Cont100TextBox.Location = New System.Drawing.Point(770, 724)
        Me.Cont100TextBox.Name = "Cont100TextBox"
        Me.Cont100TextBox.ReadOnly = True
        Me.Cont100TextBox.Size = New System.Drawing.Size(100, 27)
        Me.Cont100TextBox.TabIndex = 33
        Me.Cont100TextBox.TabStop = False
        Me.Cont100TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cont100TextBox.WordWrap = False
        '
        'Uncont100TextBox
        '
        Me.Uncont100TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.Uncont100TextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Uncont100TextBox.ForeColor = System.Drawing.Color.Blue
        Me.Uncont100TextBox.Location = New System.Drawing.Point(923, 724)
        Me.Uncont100TextBox.Name = "Uncont100TextBox"
        Me.Uncont100TextBox.ReadOnly = True
        Me.Uncont100TextBox.Size = New System.Drawing.Size(100, 27)
        Me.Uncont100TextBox.TabIndex = 34
        Me.Uncont100TextBox.TabStop = False
        Me.Uncont100TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Uncont100TextBox.WordWrap = False
        '
        'ContWorstTextBox
        '
        Me.ContWorstTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ContWorstTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ContWorstTextBox.ForeColor = System.Drawing.Color.Blue
        Me.ContWorstTextBox.Location = New System.Drawing.Point(770, 766)
        Me.ContWorstTextBox.Name = "ContWorstTextBox"
        Me.ContWorstTextBox.ReadOnly = True
        Me.ContWorstTextBox.Size = New System.Drawing.Size(100, 27)
        Me.ContWorstTextBox.TabIndex = 35
        Me.ContWorstTextBox.TabStop = False
        Me.ContWorstTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UncontWorstTextBox
        '
        Me.UncontWorstTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.UncontWorstTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UncontWorstTextBox.ForeColor = System.Drawing.Color.Blue
        Me.UncontWorstTextBox.Location = New System.Drawing.Point(923, 766)
        Me.UncontWorstTextBox.Name = "UncontWorstTextBox"
        Me.UncontWorstTextBox.ReadOnly = True
        Me.UncontWorstTextBox.Size = New System.Drawing.Size(100, 27)
        Me.UncontWorstTextBox.TabIndex = 36
        Me.UncontWorstTextBox.TabStop = False
        Me.UncontWorstTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UncontWorstTextBox.WordWrap = False
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Location = New System.Drawing.Point(454, 628)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(285, 20)
        Me.TextBox13.TabIndex = 37
        Me.TextBox13.TabStop = False
        Me.TextBox13.Text = "SSB w/o Processor (20% duty cycle)"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Location = New System.Drawing.Point(417, 694)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(322, 20)
        Me.TextBox14.TabIndex = 38
        Me.TextBox14.TabStop = False
        Me.TextBox14.Text = "SSB w/Heavy Processor (50% duty cycle)"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Location = New System.Drawing.Point(353, 727)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(386, 20)
        Me.TextBox15.TabIndex = 39
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "FM/FSK/PSK/RTTY/AFSK/SSTV (100% duty cycle)"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Location = New System.Drawing.Point(339, 757)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(400, 45)
        Me.TextBox16.TabIndex = 40
        Me.TextBox16.TabStop = False
        Me.TextBox16.Text = "WORST CASE (100% duty cycle), w/o transmission line attenuation, w/ground reflect" & _
    "ion effects"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.ForeColor = System.Drawing.Color.Blue
        Me.TextBox2.Location = New System.Drawing.Point(89, 625)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(225, 108)
        Me.TextBox2.TabIndex = 41
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Antenna and Operating Data can be changed by clicking on the data boxes.  MPE res" & _
    "ults must then be recalculated."
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'CalcButton
        '
        Me.CalcButton.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CalcButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CalcButton.ForeColor = System.Drawing.Color.Blue
        Me.CalcButton.Location = New System.Drawing.Point(991, 490)
        Me.CalcButton.Name = "CalcButton"
        Me.CalcButton.Size = New System.Drawing.Size(150, 51)
        Me.CalcButton.TabIndex = 42
        Me.CalcButton.TabStop = False
        Me.CalcButton.Text = "Click to Recalculate MPE"
        Me.CalcButton.UseVisualStyleBackColor = False
        Me.CalcButton.Visible = False
        '
        'CoaxListBox
        '
        Me.CoaxListBox.ForeColor = System.Drawing.Color.Blue
        Me.CoaxListBox.FormattingEnabled = True
        Me.CoaxListBox.ItemHeight = 20
        Me.CoaxListBox.Items.AddRange(New Object() {"RG-58 (solid)", "RG-58 (foam)", "RG-59 (solid)", "RG-59 (foam)", "RG-8X", "RG-8 (solid)", "RG-8 (foam)", "RG-213", "9913", "LMR-400", "1/2 inch Hardline", "7/8 inch Hardline", "Ladder Line"})
        Me.CoaxListBox.Location = New System.Drawing.Point(519, 338)
        Me.CoaxListBox.Name = "CoaxListBox"
        Me.CoaxListBox.Size = New System.Drawing.Size(199, 244)
        Me.CoaxListBox.TabIndex = 43
        Me.CoaxListBox.TabStop = False
        Me.CoaxListBox.UseTabStops = False
        '
        'SelCoaxTextBox
        '
        Me.SelCoaxTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.SelCoaxTextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.SelCoaxTextBox.ForeColor = System.Drawing.Color.Blue
        Me.SelCoaxTextBox.Location = New System.Drawing.Point(519, 338)
        Me.SelCoaxTextBox.Name = "SelCoaxTextBox"
        Me.SelCoaxTextBox.ReadOnly = True
        Me.SelCoaxTextBox.Size = New System.Drawing.Size(199, 27)
        Me.SelCoaxTextBox.TabIndex = 44
        Me.SelCoaxTextBox.TabStop = False
        Me.SelCoaxTextBox.Text = "Click to Enter Coax Type"
        Me.SelCoaxTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SelCoaxTextBox.WordWrap = False
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox5.Location = New System.Drawing.Point(770, 567)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(100, 48)
        Me.TextBox5.TabIndex = 45
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "Controlled Environment"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox6.Location = New System.Drawing.Point(924, 567)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(100, 48)
        Me.TextBox6.TabIndex = 46
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "Uncontrolled Environment"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Location = New System.Drawing.Point(460, 661)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(279, 20)
        Me.TextBox7.TabIndex = 49
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "Conversational CW (40% duty cycle)"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Uncont40TextBox
        '
        Me.Uncont40TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.Uncont40TextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Uncont40TextBox.ForeColor = System.Drawing.Color.Blue
        Me.Uncont40TextBox.Location = New System.Drawing.Point(923, 658)
        Me.Uncont40TextBox.Name = "Uncont40TextBox"
        Me.Uncont40TextBox.ReadOnly = True
        Me.Uncont40TextBox.Size = New System.Drawing.Size(100, 27)
        Me.Uncont40TextBox.TabIndex = 48
        Me.Uncont40TextBox.TabStop = False
        Me.Uncont40TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Uncont40TextBox.WordWrap = False
        '
        'Cont40TextBox
        '
        Me.Cont40TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.Cont40TextBox.ForeColor = System.Drawing.Color.Blue
        Me.Cont40TextBox.Location = New System.Drawing.Point(770, 658)
        Me.Cont40TextBox.Name = "Cont40TextBox"
        Me.Cont40TextBox.ReadOnly = True
        Me.Cont40TextBox.Size = New System.Drawing.Size(100, 27)
        Me.Cont40TextBox.TabIndex = 47
        Me.Cont40TextBox.TabStop = False
        Me.Cont40TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cont40TextBox.WordWrap = False
        '
        'SavedLabel
        '
        Me.SavedLabel.AutoSize = True
        Me.SavedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.SavedLabel.ForeColor = System.Drawing.Color.Blue
        Me.SavedLabel.Location = New System.Drawing.Point(89, 41)
        Me.SavedLabel.Name = "SavedLabel"
        Me.SavedLabel.Size = New System.Drawing.Size(131, 25)
        Me.SavedLabel.TabIndex = 50
        Me.SavedLabel.Text = "Report Saved"
        Me.SavedLabel.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(1200, 1050)
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(1234, 867)
        Me.Controls.Add(Me.SavedLabel)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Uncont40TextBox)
        Me.Controls.Add(Me.Cont40TextBox)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.SelCoaxTextBox)
        Me.Controls.Add(Me.CoaxListBox)
        Me.Controls.Add(Me.CalcButton)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.UncontWorstTextBox)
        Me.Controls.Add(Me.ContWorstTextBox)
        Me.Controls.Add(Me.Uncont100TextBox)
        Me.Controls.Add(Me.Cont100TextBox)
        Me.Controls.Add(Me.Uncont50TextBox)
        Me.Controls.Add(Me.Cont50TextBox)
        Me.Controls.Add(Me.Uncont20TextBox)
        Me.Controls.Add(Me.Cont20TextBox)
        Me.Controls.Add(Me.ResultTextBox)
        Me.Controls.Add(Me.AntListBox)
        Me.Controls.Add(Me.SelAntTextbox)
        Me.Controls.Add(Me.NoCheckBox)
        Me.Controls.Add(Me.YesCheckBox)
        Me.Controls.Add(Me.GndTextBox)
        Me.Controls.Add(Me.FreqTextBox)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.CalcPwrTextBox)
        Me.Controls.Add(Me.PrLossTextBox)
        Me.Controls.Add(Me.PowerTextBox)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.LengthTextBox)
        Me.Controls.Add(Me.EnterCoaxTextBox)
        Me.Controls.Add(Me.GainLabel)
        Me.Controls.Add(Me.GainTextBox)
        Me.Controls.Add(Me.EnterAntTextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FCCtextbox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1240, 900)
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SOLDAVIO Maximum Permissible RF Exposure Calculator, V 1.5"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FCCtextbox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EnterAntTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GainTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GainLabel As System.Windows.Forms.Label
    Friend WithEvents EnterCoaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LengthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PowerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PrLossTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CalcPwrTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents FreqTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GndTextBox As System.Windows.Forms.TextBox
    Friend WithEvents YesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelAntTextbox As System.Windows.Forms.TextBox
    Friend WithEvents AntListBox As System.Windows.Forms.ListBox
    Friend WithEvents ResultTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Cont20TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Uncont20TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Cont50TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Uncont50TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Cont100TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Uncont100TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ContWorstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UncontWorstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CalcButton As System.Windows.Forms.Button
    Friend WithEvents CoaxListBox As System.Windows.Forms.ListBox
    Friend WithEvents SelCoaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents SaveResultsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculatePowerDensityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Uncont40TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Cont40TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SavedLabel As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

End Class
