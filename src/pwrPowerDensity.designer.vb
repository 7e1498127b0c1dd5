<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pwrPowerDensity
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pwrPowerDensity))
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.PwrUncont40TextBox = New System.Windows.Forms.TextBox()
        Me.PwrCont40TextBox = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.EnterTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.PwrUncontWorstTextBox = New System.Windows.Forms.TextBox()
        Me.PwrContWorstTextBox = New System.Windows.Forms.TextBox()
        Me.PwrUncont100TextBox = New System.Windows.Forms.TextBox()
        Me.PwrCont100TextBox = New System.Windows.Forms.TextBox()
        Me.PwrUncont50TextBox = New System.Windows.Forms.TextBox()
        Me.PwrCont50TextBox = New System.Windows.Forms.TextBox()
        Me.PwrUncont20TextBox = New System.Windows.Forms.TextBox()
        Me.PwrCont20TextBox = New System.Windows.Forms.TextBox()
        Me.ResultTextBox = New System.Windows.Forms.TextBox()
        Me.DistanceTextBox = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MPEUncontTextBox = New System.Windows.Forms.TextBox()
        Me.MPEContTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SavedLabel = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Location = New System.Drawing.Point(134, 295)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(209, 13)
        Me.TextBox7.TabIndex = 69
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "Conversational CW (40% duty cycle)"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PwrUncont40TextBox
        '
        Me.PwrUncont40TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PwrUncont40TextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PwrUncont40TextBox.ForeColor = System.Drawing.Color.Blue
        Me.PwrUncont40TextBox.Location = New System.Drawing.Point(482, 292)
        Me.PwrUncont40TextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PwrUncont40TextBox.Name = "PwrUncont40TextBox"
        Me.PwrUncont40TextBox.ReadOnly = True
        Me.PwrUncont40TextBox.Size = New System.Drawing.Size(76, 20)
        Me.PwrUncont40TextBox.TabIndex = 68
        Me.PwrUncont40TextBox.TabStop = False
        Me.PwrUncont40TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PwrUncont40TextBox.WordWrap = False
        '
        'PwrCont40TextBox
        '
        Me.PwrCont40TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PwrCont40TextBox.ForeColor = System.Drawing.Color.Blue
        Me.PwrCont40TextBox.Location = New System.Drawing.Point(367, 292)
        Me.PwrCont40TextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PwrCont40TextBox.Name = "PwrCont40TextBox"
        Me.PwrCont40TextBox.ReadOnly = True
        Me.PwrCont40TextBox.Size = New System.Drawing.Size(76, 20)
        Me.PwrCont40TextBox.TabIndex = 67
        Me.PwrCont40TextBox.TabStop = False
        Me.PwrCont40TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PwrCont40TextBox.WordWrap = False
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox6.Location = New System.Drawing.Point(481, 139)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(75, 39)
        Me.TextBox6.TabIndex = 66
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "Uncontrolled Environment"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox5.Location = New System.Drawing.Point(368, 139)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(75, 39)
        Me.TextBox5.TabIndex = 65
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "Controlled Environment"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EnterTextBox
        '
        Me.EnterTextBox.BackColor = System.Drawing.SystemColors.Menu
        Me.EnterTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EnterTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterTextBox.ForeColor = System.Drawing.Color.Black
        Me.EnterTextBox.Location = New System.Drawing.Point(146, 43)
        Me.EnterTextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.EnterTextBox.Multiline = True
        Me.EnterTextBox.Name = "EnterTextBox"
        Me.EnterTextBox.ReadOnly = True
        Me.EnterTextBox.Size = New System.Drawing.Size(208, 39)
        Me.EnterTextBox.TabIndex = 63
        Me.EnterTextBox.TabStop = False
        Me.EnterTextBox.Text = "Enter the distance (in feet) from the point of interest to the antenna:"
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Location = New System.Drawing.Point(110, 373)
        Me.TextBox16.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(234, 37)
        Me.TextBox16.TabIndex = 62
        Me.TextBox16.TabStop = False
        Me.TextBox16.Text = "WORST CASE (100% duty cycle), w/o transmission line attenuation, w/ground reflect" & _
    "ion effects"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Location = New System.Drawing.Point(54, 349)
        Me.TextBox15.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(290, 13)
        Me.TextBox15.TabIndex = 61
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "FM/FSK/PSK/RTTY/AFSK/SSTV (100% duty cycle)"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Location = New System.Drawing.Point(102, 322)
        Me.TextBox14.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(242, 13)
        Me.TextBox14.TabIndex = 60
        Me.TextBox14.TabStop = False
        Me.TextBox14.Text = "SSB w/Heavy Processor (50% duty cycle)"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Location = New System.Drawing.Point(130, 268)
        Me.TextBox13.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(214, 13)
        Me.TextBox13.TabIndex = 59
        Me.TextBox13.TabStop = False
        Me.TextBox13.Text = "SSB w/o Processor (20% duty cycle)"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PwrUncontWorstTextBox
        '
        Me.PwrUncontWorstTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PwrUncontWorstTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PwrUncontWorstTextBox.ForeColor = System.Drawing.Color.Blue
        Me.PwrUncontWorstTextBox.Location = New System.Drawing.Point(482, 380)
        Me.PwrUncontWorstTextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PwrUncontWorstTextBox.Name = "PwrUncontWorstTextBox"
        Me.PwrUncontWorstTextBox.ReadOnly = True
        Me.PwrUncontWorstTextBox.Size = New System.Drawing.Size(76, 20)
        Me.PwrUncontWorstTextBox.TabIndex = 58
        Me.PwrUncontWorstTextBox.TabStop = False
        Me.PwrUncontWorstTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PwrUncontWorstTextBox.WordWrap = False
        '
        'PwrContWorstTextBox
        '
        Me.PwrContWorstTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PwrContWorstTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PwrContWorstTextBox.ForeColor = System.Drawing.Color.Blue
        Me.PwrContWorstTextBox.Location = New System.Drawing.Point(367, 380)
        Me.PwrContWorstTextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PwrContWorstTextBox.Name = "PwrContWorstTextBox"
        Me.PwrContWorstTextBox.ReadOnly = True
        Me.PwrContWorstTextBox.Size = New System.Drawing.Size(76, 20)
        Me.PwrContWorstTextBox.TabIndex = 57
        Me.PwrContWorstTextBox.TabStop = False
        Me.PwrContWorstTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PwrUncont100TextBox
        '
        Me.PwrUncont100TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PwrUncont100TextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PwrUncont100TextBox.ForeColor = System.Drawing.Color.Blue
        Me.PwrUncont100TextBox.Location = New System.Drawing.Point(482, 346)
        Me.PwrUncont100TextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PwrUncont100TextBox.Name = "PwrUncont100TextBox"
        Me.PwrUncont100TextBox.ReadOnly = True
        Me.PwrUncont100TextBox.Size = New System.Drawing.Size(76, 20)
        Me.PwrUncont100TextBox.TabIndex = 56
        Me.PwrUncont100TextBox.TabStop = False
        Me.PwrUncont100TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PwrUncont100TextBox.WordWrap = False
        '
        'PwrCont100TextBox
        '
        Me.PwrCont100TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PwrCont100TextBox.ForeColor = System.Drawing.Color.Blue
        Me.PwrCont100TextBox.Location = New System.Drawing.Point(367, 346)
        Me.PwrCont100TextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PwrCont100TextBox.Name = "PwrCont100TextBox"
        Me.PwrCont100TextBox.ReadOnly = True
        Me.PwrCont100TextBox.Size = New System.Drawing.Size(76, 20)
        Me.PwrCont100TextBox.TabIndex = 55
        Me.PwrCont100TextBox.TabStop = False
        Me.PwrCont100TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PwrCont100TextBox.WordWrap = False
        '
        'PwrUncont50TextBox
        '
        Me.PwrUncont50TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PwrUncont50TextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PwrUncont50TextBox.ForeColor = System.Drawing.Color.Blue
        Me.PwrUncont50TextBox.Location = New System.Drawing.Point(482, 319)
        Me.PwrUncont50TextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PwrUncont50TextBox.Name = "PwrUncont50TextBox"
        Me.PwrUncont50TextBox.ReadOnly = True
        Me.PwrUncont50TextBox.Size = New System.Drawing.Size(76, 20)
        Me.PwrUncont50TextBox.TabIndex = 54
        Me.PwrUncont50TextBox.TabStop = False
        Me.PwrUncont50TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PwrUncont50TextBox.WordWrap = False
        '
        'PwrCont50TextBox
        '
        Me.PwrCont50TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PwrCont50TextBox.ForeColor = System.Drawing.Color.Blue
        Me.PwrCont50TextBox.Location = New System.Drawing.Point(367, 319)
        Me.PwrCont50TextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PwrCont50TextBox.Name = "PwrCont50TextBox"
        Me.PwrCont50TextBox.ReadOnly = True
        Me.PwrCont50TextBox.Size = New System.Drawing.Size(76, 20)
        Me.PwrCont50TextBox.TabIndex = 53
        Me.PwrCont50TextBox.TabStop = False
        Me.PwrCont50TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PwrCont50TextBox.WordWrap = False
        '
        'PwrUncont20TextBox
        '
        Me.PwrUncont20TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PwrUncont20TextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PwrUncont20TextBox.ForeColor = System.Drawing.Color.Blue
        Me.PwrUncont20TextBox.Location = New System.Drawing.Point(482, 266)
        Me.PwrUncont20TextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PwrUncont20TextBox.Name = "PwrUncont20TextBox"
        Me.PwrUncont20TextBox.ReadOnly = True
        Me.PwrUncont20TextBox.Size = New System.Drawing.Size(76, 20)
        Me.PwrUncont20TextBox.TabIndex = 52
        Me.PwrUncont20TextBox.TabStop = False
        Me.PwrUncont20TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PwrUncont20TextBox.WordWrap = False
        '
        'PwrCont20TextBox
        '
        Me.PwrCont20TextBox.BackColor = System.Drawing.SystemColors.Window
        Me.PwrCont20TextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PwrCont20TextBox.ForeColor = System.Drawing.Color.Blue
        Me.PwrCont20TextBox.Location = New System.Drawing.Point(367, 266)
        Me.PwrCont20TextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PwrCont20TextBox.Name = "PwrCont20TextBox"
        Me.PwrCont20TextBox.ReadOnly = True
        Me.PwrCont20TextBox.Size = New System.Drawing.Size(76, 20)
        Me.PwrCont20TextBox.TabIndex = 51
        Me.PwrCont20TextBox.TabStop = False
        Me.PwrCont20TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PwrCont20TextBox.WordWrap = False
        '
        'ResultTextBox
        '
        Me.ResultTextBox.BackColor = System.Drawing.SystemColors.Menu
        Me.ResultTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ResultTextBox.Location = New System.Drawing.Point(31, 219)
        Me.ResultTextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ResultTextBox.Multiline = True
        Me.ResultTextBox.Name = "ResultTextBox"
        Me.ResultTextBox.ReadOnly = True
        Me.ResultTextBox.Size = New System.Drawing.Size(313, 45)
        Me.ResultTextBox.TabIndex = 50
        Me.ResultTextBox.TabStop = False
        Me.ResultTextBox.Text = "Estimated RF power density at the point of interest (specified distance from the " & _
    "antenna) expressed as percent of the Maximum Permissible Exposure (MPE):"
        '
        'DistanceTextBox
        '
        Me.DistanceTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.DistanceTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DistanceTextBox.ForeColor = System.Drawing.Color.Blue
        Me.DistanceTextBox.Location = New System.Drawing.Point(368, 51)
        Me.DistanceTextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.DistanceTextBox.Name = "DistanceTextBox"
        Me.DistanceTextBox.Size = New System.Drawing.Size(76, 20)
        Me.DistanceTextBox.TabIndex = 1
        Me.DistanceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DistanceTextBox.WordWrap = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.SaveReportToolStripMenuItem, Me.CancelToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(591, 24)
        Me.MenuStrip1.TabIndex = 70
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'SaveReportToolStripMenuItem
        '
        Me.SaveReportToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SaveReportToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveReportToolStripMenuItem.Enabled = False
        Me.SaveReportToolStripMenuItem.Name = "SaveReportToolStripMenuItem"
        Me.SaveReportToolStripMenuItem.ShowShortcutKeys = False
        Me.SaveReportToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.SaveReportToolStripMenuItem.Text = "Save Results"
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CancelToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.CancelToolStripMenuItem.Text = "Quit"
        '
        'NewTextBox
        '
        Me.NewTextBox.BackColor = System.Drawing.SystemColors.Menu
        Me.NewTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NewTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewTextBox.ForeColor = System.Drawing.Color.Black
        Me.NewTextBox.Location = New System.Drawing.Point(146, 87)
        Me.NewTextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.NewTextBox.Multiline = True
        Me.NewTextBox.Name = "NewTextBox"
        Me.NewTextBox.ReadOnly = True
        Me.NewTextBox.Size = New System.Drawing.Size(318, 39)
        Me.NewTextBox.TabIndex = 71
        Me.NewTextBox.TabStop = False
        Me.NewTextBox.Text = "Enter a new distance (in feet) from the point of interest to the antenna to calcu" & _
    "late a new power density report."
        Me.NewTextBox.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 195)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(535, 13)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "________________________________________________________________________________________"
        '
        'MPEUncontTextBox
        '
        Me.MPEUncontTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.MPEUncontTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MPEUncontTextBox.ForeColor = System.Drawing.Color.Blue
        Me.MPEUncontTextBox.Location = New System.Drawing.Point(482, 175)
        Me.MPEUncontTextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MPEUncontTextBox.Name = "MPEUncontTextBox"
        Me.MPEUncontTextBox.ReadOnly = True
        Me.MPEUncontTextBox.Size = New System.Drawing.Size(76, 20)
        Me.MPEUncontTextBox.TabIndex = 73
        Me.MPEUncontTextBox.TabStop = False
        Me.MPEUncontTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MPEUncontTextBox.WordWrap = False
        '
        'MPEContTextBox
        '
        Me.MPEContTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.MPEContTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.MPEContTextBox.ForeColor = System.Drawing.Color.Blue
        Me.MPEContTextBox.Location = New System.Drawing.Point(367, 175)
        Me.MPEContTextBox.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MPEContTextBox.Name = "MPEContTextBox"
        Me.MPEContTextBox.ReadOnly = True
        Me.MPEContTextBox.Size = New System.Drawing.Size(76, 20)
        Me.MPEContTextBox.TabIndex = 74
        Me.MPEContTextBox.TabStop = False
        Me.MPEContTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MPEContTextBox.WordWrap = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Location = New System.Drawing.Point(159, 167)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(184, 35)
        Me.TextBox4.TabIndex = 75
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "Maximum Permissible Exposure (MPE) at the selected frequency, milliwatts/sq.cm.:"
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'SavedLabel
        '
        Me.SavedLabel.AutoSize = True
        Me.SavedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SavedLabel.ForeColor = System.Drawing.Color.Blue
        Me.SavedLabel.Location = New System.Drawing.Point(16, 31)
        Me.SavedLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SavedLabel.Name = "SavedLabel"
        Me.SavedLabel.Size = New System.Drawing.Size(95, 17)
        Me.SavedLabel.TabIndex = 76
        Me.SavedLabel.Text = "Report Saved"
        Me.SavedLabel.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'pwrPowerDensity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Menu
        Me.ClientSize = New System.Drawing.Size(591, 423)
        Me.ControlBox = False
        Me.Controls.Add(Me.SavedLabel)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.MPEContTextBox)
        Me.Controls.Add(Me.MPEUncontTextBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NewTextBox)
        Me.Controls.Add(Me.DistanceTextBox)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.PwrUncont40TextBox)
        Me.Controls.Add(Me.PwrCont40TextBox)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.EnterTextBox)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox15)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.PwrUncontWorstTextBox)
        Me.Controls.Add(Me.PwrContWorstTextBox)
        Me.Controls.Add(Me.PwrUncont100TextBox)
        Me.Controls.Add(Me.PwrCont100TextBox)
        Me.Controls.Add(Me.PwrUncont50TextBox)
        Me.Controls.Add(Me.PwrCont50TextBox)
        Me.Controls.Add(Me.PwrUncont20TextBox)
        Me.Controls.Add(Me.PwrCont20TextBox)
        Me.Controls.Add(Me.ResultTextBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximumSize = New System.Drawing.Size(601, 455)
        Me.MinimumSize = New System.Drawing.Size(601, 455)
        Me.Name = "pwrPowerDensity"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Power Density Calculator"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents PwrUncont40TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PwrCont40TextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents EnterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents PwrUncontWorstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PwrContWorstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PwrUncont100TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PwrCont100TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PwrUncont50TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PwrCont50TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PwrUncont20TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PwrCont20TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResultTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DistanceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MPEUncontTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MPEContTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SavedLabel As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
