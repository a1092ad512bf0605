<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Label1 = New System.Windows.Forms.Label
        Me.trkSquelch = New System.Windows.Forms.TrackBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblCTCSS = New System.Windows.Forms.Label
        Me.lblDCS = New System.Windows.Forms.Label
        Me.lblTone = New System.Windows.Forms.Label
        Me.lblPriority = New System.Windows.Forms.Label
        Me.lblCallCounterText = New System.Windows.Forms.Label
        Me.lblCallcounter = New System.Windows.Forms.Label
        Me.lblKanaalnaam = New System.Windows.Forms.Label
        Me.lblBusy = New System.Windows.Forms.Label
        Me.lblDelayed = New System.Windows.Forms.Label
        Me.lblATT = New System.Windows.Forms.Label
        Me.lblKanaalOmschrijving = New System.Windows.Forms.Label
        Me.lblChannelNumber = New System.Windows.Forms.Label
        Me.lblModus5 = New System.Windows.Forms.Label
        Me.lblModus4 = New System.Windows.Forms.Label
        Me.lblModus3 = New System.Windows.Forms.Label
        Me.lblModus2 = New System.Windows.Forms.Label
        Me.lblModus1 = New System.Windows.Forms.Label
        Me.lblModus0 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblFrequency = New System.Windows.Forms.Label
        Me.ButNumBack = New System.Windows.Forms.Button
        Me.butLamp = New System.Windows.Forms.Button
        Me.butNumClear = New System.Windows.Forms.Button
        Me.butATT = New System.Windows.Forms.Button
        Me.butMode = New System.Windows.Forms.Button
        Me.butNum0 = New System.Windows.Forms.Button
        Me.butNum9 = New System.Windows.Forms.Button
        Me.butNum8 = New System.Windows.Forms.Button
        Me.butNum7 = New System.Windows.Forms.Button
        Me.butNum6 = New System.Windows.Forms.Button
        Me.butNum5 = New System.Windows.Forms.Button
        Me.butNum4 = New System.Windows.Forms.Button
        Me.butNum3 = New System.Windows.Forms.Button
        Me.butNum2 = New System.Windows.Forms.Button
        Me.butNum1 = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InfoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ShortkeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UseNumericKeyboardForChannelUpdwnStepUpdownAndRangefreqUpdownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReceiverToolStripMenuItemReceiverConnected = New System.Windows.Forms.ToolStripMenuItem
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbStepSize = New System.Windows.Forms.ComboBox
        Me.butViewlogfile = New System.Windows.Forms.Button
        Me.chkLogfile = New System.Windows.Forms.CheckBox
        Me.cmbDelay = New System.Windows.Forms.ComboBox
        Me.butFreqStepUp = New System.Windows.Forms.Button
        Me.butFreqStepDown = New System.Windows.Forms.Button
        Me.butChannelUp = New System.Windows.Forms.Button
        Me.butChannelDown = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.butEditBank = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbChannels = New System.Windows.Forms.ComboBox
        Me.butScanBank = New System.Windows.Forms.Button
        Me.cmbBanken = New System.Windows.Forms.ComboBox
        Me.pnlSpectrum = New System.Windows.Forms.Panel
        Me.butRangeEdit = New System.Windows.Forms.Button
        Me.cmbRanges = New System.Windows.Forms.ComboBox
        Me.butScanRange = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkUsePriorityScan = New System.Windows.Forms.CheckBox
        Me.cmbPriorityInterval = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.butEditIgnore = New System.Windows.Forms.Button
        Me.butRangeUp = New System.Windows.Forms.Button
        Me.butAddToIgnore = New System.Windows.Forms.Button
        Me.chkUseIgnore = New System.Windows.Forms.CheckBox
        Me.butRangeDown = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.lstLog = New System.Windows.Forms.ListBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkLightOnSignal = New System.Windows.Forms.CheckBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.chkUseDelay = New System.Windows.Forms.CheckBox
        Me.cmbDelayType = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.trkScanSpeed = New System.Windows.Forms.TrackBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.trkSquelch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.trkScanSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 159)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Squelch"
        '
        'trkSquelch
        '
        Me.trkSquelch.AutoSize = False
        Me.trkSquelch.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.trkSquelch.LargeChange = 1
        Me.trkSquelch.Location = New System.Drawing.Point(3, 3)
        Me.trkSquelch.Maximum = 5
        Me.trkSquelch.Name = "trkSquelch"
        Me.trkSquelch.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trkSquelch.Size = New System.Drawing.Size(46, 153)
        Me.trkSquelch.TabIndex = 20
        Me.trkSquelch.TabStop = False
        Me.trkSquelch.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.trkSquelch.Value = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblCTCSS)
        Me.Panel1.Controls.Add(Me.lblDCS)
        Me.Panel1.Controls.Add(Me.lblTone)
        Me.Panel1.Controls.Add(Me.lblPriority)
        Me.Panel1.Controls.Add(Me.lblCallCounterText)
        Me.Panel1.Controls.Add(Me.lblCallcounter)
        Me.Panel1.Controls.Add(Me.lblKanaalnaam)
        Me.Panel1.Controls.Add(Me.lblBusy)
        Me.Panel1.Controls.Add(Me.lblDelayed)
        Me.Panel1.Controls.Add(Me.lblATT)
        Me.Panel1.Controls.Add(Me.lblKanaalOmschrijving)
        Me.Panel1.Controls.Add(Me.lblChannelNumber)
        Me.Panel1.Controls.Add(Me.lblModus5)
        Me.Panel1.Controls.Add(Me.lblModus4)
        Me.Panel1.Controls.Add(Me.lblModus3)
        Me.Panel1.Controls.Add(Me.lblModus2)
        Me.Panel1.Controls.Add(Me.lblModus1)
        Me.Panel1.Controls.Add(Me.lblModus0)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.lblFrequency)
        Me.Panel1.Location = New System.Drawing.Point(5, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(608, 101)
        Me.Panel1.TabIndex = 1
        '
        'lblCTCSS
        '
        Me.lblCTCSS.AutoSize = True
        Me.lblCTCSS.BackColor = System.Drawing.Color.Transparent
        Me.lblCTCSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCTCSS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCTCSS.Location = New System.Drawing.Point(368, 12)
        Me.lblCTCSS.Name = "lblCTCSS"
        Me.lblCTCSS.Size = New System.Drawing.Size(42, 13)
        Me.lblCTCSS.TabIndex = 52
        Me.lblCTCSS.Text = "CTCSS"
        '
        'lblDCS
        '
        Me.lblDCS.AutoSize = True
        Me.lblDCS.BackColor = System.Drawing.Color.Transparent
        Me.lblDCS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDCS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDCS.Location = New System.Drawing.Point(412, 12)
        Me.lblDCS.Name = "lblDCS"
        Me.lblDCS.Size = New System.Drawing.Size(29, 13)
        Me.lblDCS.TabIndex = 51
        Me.lblDCS.Text = "DCS"
        '
        'lblTone
        '
        Me.lblTone.AutoSize = True
        Me.lblTone.BackColor = System.Drawing.Color.Transparent
        Me.lblTone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTone.Location = New System.Drawing.Point(329, 12)
        Me.lblTone.Name = "lblTone"
        Me.lblTone.Size = New System.Drawing.Size(37, 13)
        Me.lblTone.TabIndex = 50
        Me.lblTone.Text = "TONE"
        '
        'lblPriority
        '
        Me.lblPriority.AutoSize = True
        Me.lblPriority.BackColor = System.Drawing.Color.Transparent
        Me.lblPriority.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriority.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPriority.Location = New System.Drawing.Point(269, 12)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(58, 13)
        Me.lblPriority.TabIndex = 49
        Me.lblPriority.Text = "PRIORITY"
        '
        'lblCallCounterText
        '
        Me.lblCallCounterText.AutoSize = True
        Me.lblCallCounterText.BackColor = System.Drawing.Color.Transparent
        Me.lblCallCounterText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallCounterText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCallCounterText.Location = New System.Drawing.Point(8, 81)
        Me.lblCallCounterText.Name = "lblCallCounterText"
        Me.lblCallCounterText.Size = New System.Drawing.Size(32, 13)
        Me.lblCallCounterText.TabIndex = 48
        Me.lblCallCounterText.Text = "Calls:"
        '
        'lblCallcounter
        '
        Me.lblCallcounter.AutoSize = True
        Me.lblCallcounter.BackColor = System.Drawing.Color.Transparent
        Me.lblCallcounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallcounter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCallcounter.Location = New System.Drawing.Point(44, 81)
        Me.lblCallcounter.Name = "lblCallcounter"
        Me.lblCallcounter.Size = New System.Drawing.Size(13, 13)
        Me.lblCallcounter.TabIndex = 47
        Me.lblCallcounter.Text = "--"
        '
        'lblKanaalnaam
        '
        Me.lblKanaalnaam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblKanaalnaam.ForeColor = System.Drawing.Color.Black
        Me.lblKanaalnaam.Location = New System.Drawing.Point(139, 81)
        Me.lblKanaalnaam.Name = "lblKanaalnaam"
        Me.lblKanaalnaam.Size = New System.Drawing.Size(205, 13)
        Me.lblKanaalnaam.TabIndex = 46
        Me.lblKanaalnaam.Text = "--"
        Me.lblKanaalnaam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBusy
        '
        Me.lblBusy.AutoSize = True
        Me.lblBusy.BackColor = System.Drawing.Color.Transparent
        Me.lblBusy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblBusy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblBusy.Location = New System.Drawing.Point(412, 81)
        Me.lblBusy.Name = "lblBusy"
        Me.lblBusy.Size = New System.Drawing.Size(30, 13)
        Me.lblBusy.TabIndex = 45
        Me.lblBusy.Text = "Busy"
        '
        'lblDelayed
        '
        Me.lblDelayed.BackColor = System.Drawing.Color.Transparent
        Me.lblDelayed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblDelayed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDelayed.Location = New System.Drawing.Point(506, 80)
        Me.lblDelayed.Name = "lblDelayed"
        Me.lblDelayed.Size = New System.Drawing.Size(90, 14)
        Me.lblDelayed.TabIndex = 44
        Me.lblDelayed.Text = "Delayed"
        Me.lblDelayed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblATT
        '
        Me.lblATT.AutoSize = True
        Me.lblATT.BackColor = System.Drawing.Color.Transparent
        Me.lblATT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblATT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblATT.Location = New System.Drawing.Point(239, 12)
        Me.lblATT.Name = "lblATT"
        Me.lblATT.Size = New System.Drawing.Size(28, 13)
        Me.lblATT.TabIndex = 41
        Me.lblATT.Text = "ATT"
        '
        'lblKanaalOmschrijving
        '
        Me.lblKanaalOmschrijving.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKanaalOmschrijving.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblKanaalOmschrijving.Location = New System.Drawing.Point(7, 39)
        Me.lblKanaalOmschrijving.Name = "lblKanaalOmschrijving"
        Me.lblKanaalOmschrijving.Size = New System.Drawing.Size(448, 31)
        Me.lblKanaalOmschrijving.TabIndex = 39
        Me.lblKanaalOmschrijving.Text = "--"
        Me.lblKanaalOmschrijving.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChannelNumber
        '
        Me.lblChannelNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChannelNumber.Location = New System.Drawing.Point(560, 7)
        Me.lblChannelNumber.Name = "lblChannelNumber"
        Me.lblChannelNumber.Size = New System.Drawing.Size(36, 20)
        Me.lblChannelNumber.TabIndex = 38
        Me.lblChannelNumber.Text = "---"
        Me.lblChannelNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblModus5
        '
        Me.lblModus5.AutoSize = True
        Me.lblModus5.BackColor = System.Drawing.Color.Transparent
        Me.lblModus5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModus5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblModus5.Location = New System.Drawing.Point(152, 12)
        Me.lblModus5.Name = "lblModus5"
        Me.lblModus5.Size = New System.Drawing.Size(25, 13)
        Me.lblModus5.TabIndex = 30
        Me.lblModus5.Text = "CW"
        '
        'lblModus4
        '
        Me.lblModus4.AutoSize = True
        Me.lblModus4.BackColor = System.Drawing.Color.Transparent
        Me.lblModus4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModus4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblModus4.Location = New System.Drawing.Point(121, 12)
        Me.lblModus4.Name = "lblModus4"
        Me.lblModus4.Size = New System.Drawing.Size(29, 13)
        Me.lblModus4.TabIndex = 29
        Me.lblModus4.Text = "USB"
        '
        'lblModus3
        '
        Me.lblModus3.AutoSize = True
        Me.lblModus3.BackColor = System.Drawing.Color.Transparent
        Me.lblModus3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModus3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblModus3.Location = New System.Drawing.Point(92, 12)
        Me.lblModus3.Name = "lblModus3"
        Me.lblModus3.Size = New System.Drawing.Size(27, 13)
        Me.lblModus3.TabIndex = 28
        Me.lblModus3.Text = "LSB"
        '
        'lblModus2
        '
        Me.lblModus2.AutoSize = True
        Me.lblModus2.BackColor = System.Drawing.Color.Transparent
        Me.lblModus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModus2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblModus2.Location = New System.Drawing.Point(67, 12)
        Me.lblModus2.Name = "lblModus2"
        Me.lblModus2.Size = New System.Drawing.Size(23, 13)
        Me.lblModus2.TabIndex = 27
        Me.lblModus2.Text = "AM"
        '
        'lblModus1
        '
        Me.lblModus1.AutoSize = True
        Me.lblModus1.BackColor = System.Drawing.Color.Transparent
        Me.lblModus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModus1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblModus1.Location = New System.Drawing.Point(32, 12)
        Me.lblModus1.Name = "lblModus1"
        Me.lblModus1.Size = New System.Drawing.Size(33, 13)
        Me.lblModus1.TabIndex = 26
        Me.lblModus1.Text = "WFM"
        '
        'lblModus0
        '
        Me.lblModus0.AutoSize = True
        Me.lblModus0.BackColor = System.Drawing.Color.Transparent
        Me.lblModus0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModus0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblModus0.Location = New System.Drawing.Point(8, 12)
        Me.lblModus0.Name = "lblModus0"
        Me.lblModus0.Size = New System.Drawing.Size(22, 13)
        Me.lblModus0.TabIndex = 25
        Me.lblModus0.Text = "FM"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(506, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 16)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Channel:"
        '
        'lblFrequency
        '
        Me.lblFrequency.BackColor = System.Drawing.Color.Transparent
        Me.lblFrequency.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrequency.Location = New System.Drawing.Point(416, 39)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(184, 31)
        Me.lblFrequency.TabIndex = 0
        Me.lblFrequency.Text = "--"
        Me.lblFrequency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButNumBack
        '
        Me.ButNumBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ButNumBack.Font = New System.Drawing.Font("Webdings", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ButNumBack.Location = New System.Drawing.Point(202, 107)
        Me.ButNumBack.Name = "ButNumBack"
        Me.ButNumBack.Size = New System.Drawing.Size(54, 28)
        Me.ButNumBack.TabIndex = 41
        Me.ButNumBack.TabStop = False
        Me.ButNumBack.Text = Global.Microsoft.VisualBasic.ChrW(61554)
        Me.ButNumBack.UseVisualStyleBackColor = False
        '
        'butLamp
        '
        Me.butLamp.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butLamp.Font = New System.Drawing.Font("Webdings", 14.25!)
        Me.butLamp.Location = New System.Drawing.Point(82, 107)
        Me.butLamp.Name = "butLamp"
        Me.butLamp.Size = New System.Drawing.Size(54, 28)
        Me.butLamp.TabIndex = 40
        Me.butLamp.TabStop = False
        Me.butLamp.Text = Global.Microsoft.VisualBasic.ChrW(61653)
        Me.butLamp.UseVisualStyleBackColor = False
        '
        'butNumClear
        '
        Me.butNumClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butNumClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNumClear.Location = New System.Drawing.Point(6, 95)
        Me.butNumClear.Name = "butNumClear"
        Me.butNumClear.Size = New System.Drawing.Size(70, 40)
        Me.butNumClear.TabIndex = 39
        Me.butNumClear.TabStop = False
        Me.butNumClear.Text = "Clear"
        Me.butNumClear.UseVisualStyleBackColor = False
        '
        'butATT
        '
        Me.butATT.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butATT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butATT.Location = New System.Drawing.Point(6, 50)
        Me.butATT.Name = "butATT"
        Me.butATT.Size = New System.Drawing.Size(70, 40)
        Me.butATT.TabIndex = 38
        Me.butATT.TabStop = False
        Me.butATT.Text = "ATT"
        Me.butATT.UseVisualStyleBackColor = False
        '
        'butMode
        '
        Me.butMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butMode.Location = New System.Drawing.Point(6, 4)
        Me.butMode.Name = "butMode"
        Me.butMode.Size = New System.Drawing.Size(70, 40)
        Me.butMode.TabIndex = 37
        Me.butMode.TabStop = False
        Me.butMode.Text = "Mode"
        Me.butMode.UseVisualStyleBackColor = False
        '
        'butNum0
        '
        Me.butNum0.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butNum0.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNum0.Location = New System.Drawing.Point(142, 107)
        Me.butNum0.Name = "butNum0"
        Me.butNum0.Size = New System.Drawing.Size(54, 28)
        Me.butNum0.TabIndex = 25
        Me.butNum0.TabStop = False
        Me.butNum0.Text = "0"
        Me.butNum0.UseVisualStyleBackColor = False
        '
        'butNum9
        '
        Me.butNum9.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butNum9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNum9.Location = New System.Drawing.Point(202, 73)
        Me.butNum9.Name = "butNum9"
        Me.butNum9.Size = New System.Drawing.Size(54, 28)
        Me.butNum9.TabIndex = 24
        Me.butNum9.TabStop = False
        Me.butNum9.Text = "9"
        Me.butNum9.UseVisualStyleBackColor = False
        '
        'butNum8
        '
        Me.butNum8.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butNum8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNum8.Location = New System.Drawing.Point(142, 73)
        Me.butNum8.Name = "butNum8"
        Me.butNum8.Size = New System.Drawing.Size(54, 28)
        Me.butNum8.TabIndex = 23
        Me.butNum8.TabStop = False
        Me.butNum8.Text = "8"
        Me.butNum8.UseVisualStyleBackColor = False
        '
        'butNum7
        '
        Me.butNum7.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butNum7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNum7.Location = New System.Drawing.Point(82, 73)
        Me.butNum7.Name = "butNum7"
        Me.butNum7.Size = New System.Drawing.Size(54, 28)
        Me.butNum7.TabIndex = 22
        Me.butNum7.TabStop = False
        Me.butNum7.Text = "7"
        Me.butNum7.UseVisualStyleBackColor = False
        '
        'butNum6
        '
        Me.butNum6.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butNum6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNum6.Location = New System.Drawing.Point(202, 39)
        Me.butNum6.Name = "butNum6"
        Me.butNum6.Size = New System.Drawing.Size(54, 28)
        Me.butNum6.TabIndex = 21
        Me.butNum6.TabStop = False
        Me.butNum6.Text = "6"
        Me.butNum6.UseVisualStyleBackColor = False
        '
        'butNum5
        '
        Me.butNum5.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butNum5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNum5.Location = New System.Drawing.Point(142, 39)
        Me.butNum5.Name = "butNum5"
        Me.butNum5.Size = New System.Drawing.Size(54, 28)
        Me.butNum5.TabIndex = 20
        Me.butNum5.TabStop = False
        Me.butNum5.Text = "5"
        Me.butNum5.UseVisualStyleBackColor = False
        '
        'butNum4
        '
        Me.butNum4.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butNum4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNum4.Location = New System.Drawing.Point(82, 39)
        Me.butNum4.Name = "butNum4"
        Me.butNum4.Size = New System.Drawing.Size(54, 28)
        Me.butNum4.TabIndex = 19
        Me.butNum4.TabStop = False
        Me.butNum4.Text = "4"
        Me.butNum4.UseVisualStyleBackColor = False
        '
        'butNum3
        '
        Me.butNum3.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butNum3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNum3.Location = New System.Drawing.Point(202, 5)
        Me.butNum3.Name = "butNum3"
        Me.butNum3.Size = New System.Drawing.Size(54, 28)
        Me.butNum3.TabIndex = 18
        Me.butNum3.TabStop = False
        Me.butNum3.Text = "3"
        Me.butNum3.UseVisualStyleBackColor = False
        '
        'butNum2
        '
        Me.butNum2.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butNum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNum2.Location = New System.Drawing.Point(142, 5)
        Me.butNum2.Name = "butNum2"
        Me.butNum2.Size = New System.Drawing.Size(54, 28)
        Me.butNum2.TabIndex = 17
        Me.butNum2.TabStop = False
        Me.butNum2.Text = "2"
        Me.butNum2.UseVisualStyleBackColor = False
        '
        'butNum1
        '
        Me.butNum1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.butNum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNum1.Location = New System.Drawing.Point(82, 5)
        Me.butNum1.Name = "butNum1"
        Me.butNum1.Size = New System.Drawing.Size(54, 28)
        Me.butNum1.TabIndex = 16
        Me.butNum1.TabStop = False
        Me.butNum1.Text = "1"
        Me.butNum1.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 486)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1015, 20)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 24
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(121, 15)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ReceiverToolStripMenuItemReceiverConnected})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1015, 23)
        Me.MenuStrip1.TabIndex = 25
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ShortkeyToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 19)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'InfoToolStripMenuItem1
        '
        Me.InfoToolStripMenuItem1.Name = "InfoToolStripMenuItem1"
        Me.InfoToolStripMenuItem1.Size = New System.Drawing.Size(120, 22)
        Me.InfoToolStripMenuItem1.Text = "Info"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(117, 6)
        '
        'ShortkeyToolStripMenuItem
        '
        Me.ShortkeyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UseNumericKeyboardForChannelUpdwnStepUpdownAndRangefreqUpdownToolStripMenuItem})
        Me.ShortkeyToolStripMenuItem.Name = "ShortkeyToolStripMenuItem"
        Me.ShortkeyToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ShortkeyToolStripMenuItem.Text = "Shortkey"
        '
        'UseNumericKeyboardForChannelUpdwnStepUpdownAndRangefreqUpdownToolStripMenuItem
        '
        Me.UseNumericKeyboardForChannelUpdwnStepUpdownAndRangefreqUpdownToolStripMenuItem.Name = "UseNumericKeyboardForChannelUpdwnStepUpdownAndRangefreqUpdownToolStripMenuItem"
        Me.UseNumericKeyboardForChannelUpdwnStepUpdownAndRangefreqUpdownToolStripMenuItem.Size = New System.Drawing.Size(434, 22)
        Me.UseNumericKeyboardForChannelUpdwnStepUpdownAndRangefreqUpdownToolStripMenuItem.Text = "F1-F2 channel up-dwn, F9-F10 step up-down, F11-F12 freq up-down"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'ReceiverToolStripMenuItemReceiverConnected
        '
        Me.ReceiverToolStripMenuItemReceiverConnected.Name = "ReceiverToolStripMenuItemReceiverConnected"
        Me.ReceiverToolStripMenuItemReceiverConnected.Size = New System.Drawing.Size(63, 19)
        Me.ReceiverToolStripMenuItemReceiverConnected.Text = "Receiver"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Delay period"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Stepsize"
        '
        'cmbStepSize
        '
        Me.cmbStepSize.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStepSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStepSize.FormattingEnabled = True
        Me.cmbStepSize.Location = New System.Drawing.Point(59, 9)
        Me.cmbStepSize.Name = "cmbStepSize"
        Me.cmbStepSize.Size = New System.Drawing.Size(91, 21)
        Me.cmbStepSize.TabIndex = 4
        Me.cmbStepSize.TabStop = False
        '
        'butViewlogfile
        '
        Me.butViewlogfile.BackColor = System.Drawing.SystemColors.Control
        Me.butViewlogfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.butViewlogfile.Location = New System.Drawing.Point(174, 5)
        Me.butViewlogfile.Name = "butViewlogfile"
        Me.butViewlogfile.Size = New System.Drawing.Size(82, 26)
        Me.butViewlogfile.TabIndex = 40
        Me.butViewlogfile.TabStop = False
        Me.butViewlogfile.Text = "View logfile"
        Me.butViewlogfile.UseVisualStyleBackColor = False
        '
        'chkLogfile
        '
        Me.chkLogfile.AutoSize = True
        Me.chkLogfile.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.chkLogfile.Location = New System.Drawing.Point(140, 14)
        Me.chkLogfile.Name = "chkLogfile"
        Me.chkLogfile.Size = New System.Drawing.Size(15, 14)
        Me.chkLogfile.TabIndex = 39
        Me.chkLogfile.TabStop = False
        Me.chkLogfile.UseVisualStyleBackColor = False
        '
        'cmbDelay
        '
        Me.cmbDelay.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDelay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDelay.FormattingEnabled = True
        Me.cmbDelay.Location = New System.Drawing.Point(104, 73)
        Me.cmbDelay.Name = "cmbDelay"
        Me.cmbDelay.Size = New System.Drawing.Size(82, 21)
        Me.cmbDelay.TabIndex = 41
        Me.cmbDelay.TabStop = False
        '
        'butFreqStepUp
        '
        Me.butFreqStepUp.BackColor = System.Drawing.SystemColors.Control
        Me.butFreqStepUp.Font = New System.Drawing.Font("Webdings", 14.25!)
        Me.butFreqStepUp.Location = New System.Drawing.Point(251, 4)
        Me.butFreqStepUp.Name = "butFreqStepUp"
        Me.butFreqStepUp.Size = New System.Drawing.Size(90, 28)
        Me.butFreqStepUp.TabIndex = 25
        Me.butFreqStepUp.TabStop = False
        Me.butFreqStepUp.Text = Global.Microsoft.VisualBasic.ChrW(61496)
        Me.butFreqStepUp.UseVisualStyleBackColor = False
        '
        'butFreqStepDown
        '
        Me.butFreqStepDown.BackColor = System.Drawing.SystemColors.Control
        Me.butFreqStepDown.Font = New System.Drawing.Font("Webdings", 14.25!)
        Me.butFreqStepDown.Location = New System.Drawing.Point(155, 4)
        Me.butFreqStepDown.Name = "butFreqStepDown"
        Me.butFreqStepDown.Size = New System.Drawing.Size(90, 28)
        Me.butFreqStepDown.TabIndex = 24
        Me.butFreqStepDown.TabStop = False
        Me.butFreqStepDown.Text = Global.Microsoft.VisualBasic.ChrW(61495)
        Me.butFreqStepDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.butFreqStepDown.UseVisualStyleBackColor = False
        '
        'butChannelUp
        '
        Me.butChannelUp.BackColor = System.Drawing.SystemColors.Control
        Me.butChannelUp.Font = New System.Drawing.Font("Webdings", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.butChannelUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.butChannelUp.Location = New System.Drawing.Point(251, 60)
        Me.butChannelUp.Name = "butChannelUp"
        Me.butChannelUp.Size = New System.Drawing.Size(90, 28)
        Me.butChannelUp.TabIndex = 39
        Me.butChannelUp.TabStop = False
        Me.butChannelUp.Text = Global.Microsoft.VisualBasic.ChrW(61492)
        Me.butChannelUp.UseVisualStyleBackColor = False
        '
        'butChannelDown
        '
        Me.butChannelDown.BackColor = System.Drawing.SystemColors.Control
        Me.butChannelDown.Font = New System.Drawing.Font("Webdings", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.butChannelDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.butChannelDown.Location = New System.Drawing.Point(155, 60)
        Me.butChannelDown.Name = "butChannelDown"
        Me.butChannelDown.Size = New System.Drawing.Size(90, 28)
        Me.butChannelDown.TabIndex = 38
        Me.butChannelDown.TabStop = False
        Me.butChannelDown.Text = Global.Microsoft.VisualBasic.ChrW(61491)
        Me.butChannelDown.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(6, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Bank"
        '
        'butEditBank
        '
        Me.butEditBank.BackColor = System.Drawing.SystemColors.Control
        Me.butEditBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.butEditBank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.butEditBank.Location = New System.Drawing.Point(7, 60)
        Me.butEditBank.Name = "butEditBank"
        Me.butEditBank.Size = New System.Drawing.Size(46, 28)
        Me.butEditBank.TabIndex = 37
        Me.butEditBank.TabStop = False
        Me.butEditBank.Text = "Edit"
        Me.butEditBank.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(4, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Channels"
        '
        'cmbChannels
        '
        Me.cmbChannels.BackColor = System.Drawing.SystemColors.Window
        Me.cmbChannels.DropDownHeight = 200
        Me.cmbChannels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChannels.FormattingEnabled = True
        Me.cmbChannels.IntegralHeight = False
        Me.cmbChannels.Location = New System.Drawing.Point(59, 33)
        Me.cmbChannels.Name = "cmbChannels"
        Me.cmbChannels.Size = New System.Drawing.Size(282, 21)
        Me.cmbChannels.TabIndex = 5
        Me.cmbChannels.TabStop = False
        '
        'butScanBank
        '
        Me.butScanBank.BackColor = System.Drawing.SystemColors.Control
        Me.butScanBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.butScanBank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.butScanBank.Location = New System.Drawing.Point(59, 60)
        Me.butScanBank.Name = "butScanBank"
        Me.butScanBank.Size = New System.Drawing.Size(90, 28)
        Me.butScanBank.TabIndex = 36
        Me.butScanBank.TabStop = False
        Me.butScanBank.Text = "Scan bank"
        Me.butScanBank.UseVisualStyleBackColor = False
        '
        'cmbBanken
        '
        Me.cmbBanken.BackColor = System.Drawing.SystemColors.Window
        Me.cmbBanken.DropDownHeight = 200
        Me.cmbBanken.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBanken.FormattingEnabled = True
        Me.cmbBanken.IntegralHeight = False
        Me.cmbBanken.Location = New System.Drawing.Point(59, 6)
        Me.cmbBanken.Name = "cmbBanken"
        Me.cmbBanken.Size = New System.Drawing.Size(282, 21)
        Me.cmbBanken.TabIndex = 3
        Me.cmbBanken.TabStop = False
        '
        'pnlSpectrum
        '
        Me.pnlSpectrum.BackColor = System.Drawing.Color.LimeGreen
        Me.pnlSpectrum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSpectrum.Location = New System.Drawing.Point(6, 6)
        Me.pnlSpectrum.Name = "pnlSpectrum"
        Me.pnlSpectrum.Size = New System.Drawing.Size(356, 102)
        Me.pnlSpectrum.TabIndex = 38
        '
        'butRangeEdit
        '
        Me.butRangeEdit.BackColor = System.Drawing.SystemColors.Control
        Me.butRangeEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.butRangeEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.butRangeEdit.Location = New System.Drawing.Point(6, 160)
        Me.butRangeEdit.Name = "butRangeEdit"
        Me.butRangeEdit.Size = New System.Drawing.Size(68, 28)
        Me.butRangeEdit.TabIndex = 37
        Me.butRangeEdit.TabStop = False
        Me.butRangeEdit.Text = "Edit"
        Me.butRangeEdit.UseVisualStyleBackColor = False
        '
        'cmbRanges
        '
        Me.cmbRanges.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRanges.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRanges.FormattingEnabled = True
        Me.cmbRanges.Location = New System.Drawing.Point(6, 128)
        Me.cmbRanges.Name = "cmbRanges"
        Me.cmbRanges.Size = New System.Drawing.Size(356, 21)
        Me.cmbRanges.TabIndex = 3
        Me.cmbRanges.TabStop = False
        '
        'butScanRange
        '
        Me.butScanRange.BackColor = System.Drawing.SystemColors.Control
        Me.butScanRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.butScanRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.butScanRange.Location = New System.Drawing.Point(80, 160)
        Me.butScanRange.Name = "butScanRange"
        Me.butScanRange.Size = New System.Drawing.Size(90, 28)
        Me.butScanRange.TabIndex = 36
        Me.butScanRange.TabStop = False
        Me.butScanRange.Text = "Scan range"
        Me.butScanRange.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Use priority"
        '
        'chkUsePriorityScan
        '
        Me.chkUsePriorityScan.AutoSize = True
        Me.chkUsePriorityScan.BackColor = System.Drawing.SystemColors.Control
        Me.chkUsePriorityScan.Location = New System.Drawing.Point(105, 11)
        Me.chkUsePriorityScan.Name = "chkUsePriorityScan"
        Me.chkUsePriorityScan.Size = New System.Drawing.Size(15, 14)
        Me.chkUsePriorityScan.TabIndex = 40
        Me.chkUsePriorityScan.TabStop = False
        Me.chkUsePriorityScan.UseVisualStyleBackColor = False
        '
        'cmbPriorityInterval
        '
        Me.cmbPriorityInterval.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPriorityInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPriorityInterval.FormattingEnabled = True
        Me.cmbPriorityInterval.Location = New System.Drawing.Point(105, 32)
        Me.cmbPriorityInterval.Name = "cmbPriorityInterval"
        Me.cmbPriorityInterval.Size = New System.Drawing.Size(82, 21)
        Me.cmbPriorityInterval.TabIndex = 1
        Me.cmbPriorityInterval.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Priorityinterval"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.butEditIgnore)
        Me.Panel3.Controls.Add(Me.butRangeUp)
        Me.Panel3.Controls.Add(Me.butAddToIgnore)
        Me.Panel3.Controls.Add(Me.chkUseIgnore)
        Me.Panel3.Controls.Add(Me.butRangeDown)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.pnlSpectrum)
        Me.Panel3.Controls.Add(Me.butRangeEdit)
        Me.Panel3.Controls.Add(Me.cmbRanges)
        Me.Panel3.Controls.Add(Me.butScanRange)
        Me.Panel3.ForeColor = System.Drawing.Color.Silver
        Me.Panel3.Location = New System.Drawing.Point(638, 26)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(371, 261)
        Me.Panel3.TabIndex = 49
        '
        'butEditIgnore
        '
        Me.butEditIgnore.BackColor = System.Drawing.SystemColors.Control
        Me.butEditIgnore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.butEditIgnore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.butEditIgnore.Location = New System.Drawing.Point(227, 227)
        Me.butEditIgnore.Name = "butEditIgnore"
        Me.butEditIgnore.Size = New System.Drawing.Size(135, 28)
        Me.butEditIgnore.TabIndex = 45
        Me.butEditIgnore.TabStop = False
        Me.butEditIgnore.Text = "Edit ignore table"
        Me.butEditIgnore.UseVisualStyleBackColor = False
        '
        'butRangeUp
        '
        Me.butRangeUp.BackColor = System.Drawing.SystemColors.Control
        Me.butRangeUp.Font = New System.Drawing.Font("Webdings", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.butRangeUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.butRangeUp.Location = New System.Drawing.Point(272, 160)
        Me.butRangeUp.Name = "butRangeUp"
        Me.butRangeUp.Size = New System.Drawing.Size(90, 28)
        Me.butRangeUp.TabIndex = 41
        Me.butRangeUp.TabStop = False
        Me.butRangeUp.Text = Global.Microsoft.VisualBasic.ChrW(61492)
        Me.butRangeUp.UseVisualStyleBackColor = False
        '
        'butAddToIgnore
        '
        Me.butAddToIgnore.BackColor = System.Drawing.SystemColors.Control
        Me.butAddToIgnore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.butAddToIgnore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.butAddToIgnore.Location = New System.Drawing.Point(6, 227)
        Me.butAddToIgnore.Name = "butAddToIgnore"
        Me.butAddToIgnore.Size = New System.Drawing.Size(215, 28)
        Me.butAddToIgnore.TabIndex = 44
        Me.butAddToIgnore.TabStop = False
        Me.butAddToIgnore.Text = "Add current frequency to  ignore table"
        Me.butAddToIgnore.UseVisualStyleBackColor = False
        '
        'chkUseIgnore
        '
        Me.chkUseIgnore.AutoSize = True
        Me.chkUseIgnore.BackColor = System.Drawing.SystemColors.Control
        Me.chkUseIgnore.Location = New System.Drawing.Point(227, 205)
        Me.chkUseIgnore.Name = "chkUseIgnore"
        Me.chkUseIgnore.Size = New System.Drawing.Size(15, 14)
        Me.chkUseIgnore.TabIndex = 42
        Me.chkUseIgnore.TabStop = False
        Me.chkUseIgnore.UseVisualStyleBackColor = False
        '
        'butRangeDown
        '
        Me.butRangeDown.BackColor = System.Drawing.SystemColors.Control
        Me.butRangeDown.Font = New System.Drawing.Font("Webdings", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.butRangeDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.butRangeDown.Location = New System.Drawing.Point(176, 160)
        Me.butRangeDown.Name = "butRangeDown"
        Me.butRangeDown.Size = New System.Drawing.Size(90, 28)
        Me.butRangeDown.TabIndex = 40
        Me.butRangeDown.TabStop = False
        Me.butRangeDown.Text = Global.Microsoft.VisualBasic.ChrW(61491)
        Me.butRangeDown.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(5, 206)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(207, 13)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Ignore specific frequencies while scanning"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.butChannelUp)
        Me.Panel4.Controls.Add(Me.cmbBanken)
        Me.Panel4.Controls.Add(Me.cmbChannels)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.butChannelDown)
        Me.Panel4.Controls.Add(Me.butEditBank)
        Me.Panel4.Controls.Add(Me.butScanBank)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Location = New System.Drawing.Point(12, 147)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(351, 96)
        Me.Panel4.TabIndex = 50
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.butFreqStepUp)
        Me.Panel5.Controls.Add(Me.butFreqStepDown)
        Me.Panel5.Controls.Add(Me.cmbStepSize)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Location = New System.Drawing.Point(12, 249)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(351, 38)
        Me.Panel5.TabIndex = 51
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.ButNumBack)
        Me.Panel6.Controls.Add(Me.butNum4)
        Me.Panel6.Controls.Add(Me.butLamp)
        Me.Panel6.Controls.Add(Me.butNum1)
        Me.Panel6.Controls.Add(Me.butNumClear)
        Me.Panel6.Controls.Add(Me.butNum2)
        Me.Panel6.Controls.Add(Me.butATT)
        Me.Panel6.Controls.Add(Me.butNum3)
        Me.Panel6.Controls.Add(Me.butMode)
        Me.Panel6.Controls.Add(Me.butNum5)
        Me.Panel6.Controls.Add(Me.butNum0)
        Me.Panel6.Controls.Add(Me.butNum6)
        Me.Panel6.Controls.Add(Me.butNum9)
        Me.Panel6.Controls.Add(Me.butNum7)
        Me.Panel6.Controls.Add(Me.butNum8)
        Me.Panel6.Location = New System.Drawing.Point(369, 147)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(263, 140)
        Me.Panel6.TabIndex = 52
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.trkSquelch)
        Me.Panel7.Location = New System.Drawing.Point(579, 293)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(53, 188)
        Me.Panel7.TabIndex = 53
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.chkUsePriorityScan)
        Me.Panel8.Controls.Add(Me.cmbPriorityInterval)
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Location = New System.Drawing.Point(369, 293)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(204, 72)
        Me.Panel8.TabIndex = 54
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 15)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "(Only on bankscanning)"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Location = New System.Drawing.Point(12, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(620, 115)
        Me.Panel2.TabIndex = 55
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.lstLog)
        Me.Panel10.Location = New System.Drawing.Point(12, 293)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(351, 188)
        Me.Panel10.TabIndex = 57
        '
        'lstLog
        '
        Me.lstLog.BackColor = System.Drawing.SystemColors.Info
        Me.lstLog.FormattingEnabled = True
        Me.lstLog.Location = New System.Drawing.Point(3, 7)
        Me.lstLog.Name = "lstLog"
        Me.lstLog.Size = New System.Drawing.Size(343, 173)
        Me.lstLog.TabIndex = 1
        Me.lstLog.TabStop = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label13)
        Me.Panel11.Controls.Add(Me.chkLightOnSignal)
        Me.Panel11.Location = New System.Drawing.Point(638, 293)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(371, 37)
        Me.Panel11.TabIndex = 58
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(122, 13)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Use backlight on signals"
        '
        'chkLightOnSignal
        '
        Me.chkLightOnSignal.AutoSize = True
        Me.chkLightOnSignal.Checked = True
        Me.chkLightOnSignal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLightOnSignal.Location = New System.Drawing.Point(140, 11)
        Me.chkLightOnSignal.Name = "chkLightOnSignal"
        Me.chkLightOnSignal.Size = New System.Drawing.Size(15, 14)
        Me.chkLightOnSignal.TabIndex = 0
        Me.chkLightOnSignal.TabStop = False
        Me.chkLightOnSignal.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label10)
        Me.Panel12.Controls.Add(Me.chkUseDelay)
        Me.Panel12.Controls.Add(Me.cmbDelayType)
        Me.Panel12.Controls.Add(Me.Label9)
        Me.Panel12.Controls.Add(Me.cmbDelay)
        Me.Panel12.Controls.Add(Me.Label3)
        Me.Panel12.Location = New System.Drawing.Point(370, 371)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(203, 110)
        Me.Panel12.TabIndex = 59
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Use delay"
        '
        'chkUseDelay
        '
        Me.chkUseDelay.AutoSize = True
        Me.chkUseDelay.BackColor = System.Drawing.SystemColors.Control
        Me.chkUseDelay.Location = New System.Drawing.Point(104, 15)
        Me.chkUseDelay.Name = "chkUseDelay"
        Me.chkUseDelay.Size = New System.Drawing.Size(15, 14)
        Me.chkUseDelay.TabIndex = 44
        Me.chkUseDelay.TabStop = False
        Me.chkUseDelay.UseVisualStyleBackColor = False
        '
        'cmbDelayType
        '
        Me.cmbDelayType.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDelayType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDelayType.FormattingEnabled = True
        Me.cmbDelayType.Location = New System.Drawing.Point(104, 41)
        Me.cmbDelayType.Name = "cmbDelayType"
        Me.cmbDelayType.Size = New System.Drawing.Size(82, 21)
        Me.cmbDelayType.TabIndex = 43
        Me.cmbDelayType.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Delay type"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label14)
        Me.Panel13.Controls.Add(Me.chkLogfile)
        Me.Panel13.Controls.Add(Me.butViewlogfile)
        Me.Panel13.Location = New System.Drawing.Point(638, 336)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(371, 37)
        Me.Panel13.TabIndex = 60
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(129, 13)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "Use logfile while scanning"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Controls.Add(Me.Label15)
        Me.Panel9.Controls.Add(Me.trkScanSpeed)
        Me.Panel9.Location = New System.Drawing.Point(638, 379)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(371, 102)
        Me.Panel9.TabIndex = 61
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(285, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 12)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "More sensitive"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(16, 62)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 12)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "More speed"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(27, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(299, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Scanspeed adjust the balance between speed and sensitivity." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'trkScanSpeed
        '
        Me.trkScanSpeed.AutoSize = False
        Me.trkScanSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.trkScanSpeed.LargeChange = 1
        Me.trkScanSpeed.Location = New System.Drawing.Point(6, 33)
        Me.trkScanSpeed.Maximum = 50
        Me.trkScanSpeed.Name = "trkScanSpeed"
        Me.trkScanSpeed.Size = New System.Drawing.Size(356, 33)
        Me.trkScanSpeed.TabIndex = 21
        Me.trkScanSpeed.TabStop = False
        Me.trkScanSpeed.TickFrequency = 3
        Me.trkScanSpeed.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.trkScanSpeed.Value = 25
        '
        'Timer1
        '
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1015, 506)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zalnodor TH-F7 Radio Control Center"
        CType(Me.trkSquelch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.trkScanSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents trkSquelch As System.Windows.Forms.TrackBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents butNum0 As System.Windows.Forms.Button
    Friend WithEvents butNum9 As System.Windows.Forms.Button
    Friend WithEvents butNum8 As System.Windows.Forms.Button
    Friend WithEvents butNum7 As System.Windows.Forms.Button
    Friend WithEvents butNum6 As System.Windows.Forms.Button
    Friend WithEvents butNum5 As System.Windows.Forms.Button
    Friend WithEvents butNum4 As System.Windows.Forms.Button
    Friend WithEvents butNum3 As System.Windows.Forms.Button
    Friend WithEvents butNum2 As System.Windows.Forms.Button
    Friend WithEvents butNum1 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cmbStepSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkLogfile As System.Windows.Forms.CheckBox
    Friend WithEvents butViewlogfile As System.Windows.Forms.Button
    Friend WithEvents lblModus5 As System.Windows.Forms.Label
    Friend WithEvents lblModus4 As System.Windows.Forms.Label
    Friend WithEvents lblModus3 As System.Windows.Forms.Label
    Friend WithEvents lblModus2 As System.Windows.Forms.Label
    Friend WithEvents lblModus1 As System.Windows.Forms.Label
    Friend WithEvents lblModus0 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Friend WithEvents lblChannelNumber As System.Windows.Forms.Label
    Friend WithEvents lblKanaalOmschrijving As System.Windows.Forms.Label
    Friend WithEvents lblFrequency As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblATT As System.Windows.Forms.Label
    Friend WithEvents lblDelayed As System.Windows.Forms.Label
    Friend WithEvents cmbDelay As System.Windows.Forms.ComboBox
    Friend WithEvents butFreqStepUp As System.Windows.Forms.Button
    Friend WithEvents butFreqStepDown As System.Windows.Forms.Button
    Friend WithEvents lblBusy As System.Windows.Forms.Label
    Friend WithEvents lblKanaalnaam As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlSpectrum As System.Windows.Forms.Panel
    Friend WithEvents butRangeEdit As System.Windows.Forms.Button
    Friend WithEvents butScanRange As System.Windows.Forms.Button
    Friend WithEvents cmbRanges As System.Windows.Forms.ComboBox
    Friend WithEvents ButNumBack As System.Windows.Forms.Button
    Friend WithEvents butLamp As System.Windows.Forms.Button
    Friend WithEvents butNumClear As System.Windows.Forms.Button
    Friend WithEvents butATT As System.Windows.Forms.Button
    Friend WithEvents butMode As System.Windows.Forms.Button
    Friend WithEvents butChannelUp As System.Windows.Forms.Button
    Friend WithEvents butChannelDown As System.Windows.Forms.Button
    Friend WithEvents butEditBank As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbChannels As System.Windows.Forms.ComboBox
    Friend WithEvents butScanBank As System.Windows.Forms.Button
    Friend WithEvents cmbBanken As System.Windows.Forms.ComboBox
    Friend WithEvents lblCallCounterText As System.Windows.Forms.Label
    Friend WithEvents lblCallcounter As System.Windows.Forms.Label
    Friend WithEvents lblPriority As System.Windows.Forms.Label
    Friend WithEvents cmbPriorityInterval As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkUsePriorityScan As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ReceiverToolStripMenuItemReceiverConnected As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents lstLog As System.Windows.Forms.ListBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents butEditIgnore As System.Windows.Forms.Button
    Friend WithEvents butAddToIgnore As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkUseIgnore As System.Windows.Forms.CheckBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents cmbDelayType As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkUseDelay As System.Windows.Forms.CheckBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblCTCSS As System.Windows.Forms.Label
    Friend WithEvents lblDCS As System.Windows.Forms.Label
    Friend WithEvents lblTone As System.Windows.Forms.Label
    Friend WithEvents butRangeUp As System.Windows.Forms.Button
    Friend WithEvents butRangeDown As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkLightOnSignal As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents trkScanSpeed As System.Windows.Forms.TrackBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ShortkeyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UseNumericKeyboardForChannelUpdwnStepUpdownAndRangefreqUpdownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
