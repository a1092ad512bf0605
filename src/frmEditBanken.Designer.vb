<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditBanken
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmbBankList = New System.Windows.Forms.ComboBox()
        Me.butClose = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.butNewBank = New System.Windows.Forms.Button()
        Me.butDelBank = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.butImport = New System.Windows.Forms.Button()
        Me.butWriteMemory = New System.Windows.Forms.Button()
        Me.butReadMemory = New System.Windows.Forms.Button()
        Me.butSaveChannel = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmbStepsize = New System.Windows.Forms.ComboBox()
        Me.chkPriority = New System.Windows.Forms.CheckBox()
        Me.butDeleteChannel = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtChannelName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblOffsetFreq = New System.Windows.Forms.Label()
        Me.cmbMode = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtShiftMHZ = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblToneFreq = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblCTCSSfreq = New System.Windows.Forms.Label()
        Me.txtFreq = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbShiftOffset = New System.Windows.Forms.ComboBox()
        Me.cmbSquelch = New System.Windows.Forms.ComboBox()
        Me.cmbTone = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbToneFrequency = New System.Windows.Forms.ComboBox()
        Me.chkATT = New System.Windows.Forms.CheckBox()
        Me.cmbReverse = New System.Windows.Forms.ComboBox()
        Me.txtChannelDescription = New System.Windows.Forms.TextBox()
        Me.cmbCTCSS = New System.Windows.Forms.ComboBox()
        Me.lblDCScode = New System.Windows.Forms.Label()
        Me.chkLockout = New System.Windows.Forms.CheckBox()
        Me.cmbDCS = New System.Windows.Forms.ComboBox()
        Me.cmbCTCSSfrequency = New System.Windows.Forms.ComboBox()
        Me.cmbDCSCode = New System.Windows.Forms.ComboBox()
        Me.dgridKanalen = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.butMoveDown = New System.Windows.Forms.Button()
        Me.butMoveUp = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.butSortName = New System.Windows.Forms.Button()
        Me.butSortFrequency = New System.Windows.Forms.Button()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgridKanalen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbBankList
        '
        Me.cmbBankList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBankList.FormattingEnabled = True
        Me.cmbBankList.Location = New System.Drawing.Point(76, 16)
        Me.cmbBankList.Name = "cmbBankList"
        Me.cmbBankList.Size = New System.Drawing.Size(265, 21)
        Me.cmbBankList.TabIndex = 42
        Me.cmbBankList.TabStop = False
        '
        'butClose
        '
        Me.butClose.Location = New System.Drawing.Point(18, 19)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(93, 33)
        Me.butClose.TabIndex = 14
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.butNewBank)
        Me.GroupBox8.Controls.Add(Me.butDelBank)
        Me.GroupBox8.Controls.Add(Me.cmbBankList)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(470, 45)
        Me.GroupBox8.TabIndex = 43
        Me.GroupBox8.TabStop = False
        '
        'butNewBank
        '
        Me.butNewBank.Location = New System.Drawing.Point(407, 14)
        Me.butNewBank.Name = "butNewBank"
        Me.butNewBank.Size = New System.Drawing.Size(54, 25)
        Me.butNewBank.TabIndex = 20
        Me.butNewBank.TabStop = False
        Me.butNewBank.Text = "New"
        Me.butNewBank.UseVisualStyleBackColor = True
        '
        'butDelBank
        '
        Me.butDelBank.Location = New System.Drawing.Point(347, 14)
        Me.butDelBank.Name = "butDelBank"
        Me.butDelBank.Size = New System.Drawing.Size(54, 25)
        Me.butDelBank.TabIndex = 19
        Me.butDelBank.TabStop = False
        Me.butDelBank.Text = "Delete"
        Me.butDelBank.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Select bank"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.butImport)
        Me.GroupBox2.Controls.Add(Me.butWriteMemory)
        Me.GroupBox2.Controls.Add(Me.butReadMemory)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 416)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(172, 117)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        '
        'butImport
        '
        Me.butImport.Location = New System.Drawing.Point(6, 81)
        Me.butImport.Name = "butImport"
        Me.butImport.Size = New System.Drawing.Size(155, 25)
        Me.butImport.TabIndex = 9
        Me.butImport.TabStop = False
        Me.butImport.Text = "Import from txt file"
        Me.butImport.UseVisualStyleBackColor = True
        '
        'butWriteMemory
        '
        Me.butWriteMemory.Location = New System.Drawing.Point(6, 19)
        Me.butWriteMemory.Name = "butWriteMemory"
        Me.butWriteMemory.Size = New System.Drawing.Size(155, 25)
        Me.butWriteMemory.TabIndex = 12
        Me.butWriteMemory.TabStop = False
        Me.butWriteMemory.Text = "Write into receiver memory"
        Me.butWriteMemory.UseVisualStyleBackColor = True
        '
        'butReadMemory
        '
        Me.butReadMemory.Location = New System.Drawing.Point(6, 50)
        Me.butReadMemory.Name = "butReadMemory"
        Me.butReadMemory.Size = New System.Drawing.Size(155, 25)
        Me.butReadMemory.TabIndex = 9
        Me.butReadMemory.TabStop = False
        Me.butReadMemory.Text = "Read from receiver memory"
        Me.butReadMemory.UseVisualStyleBackColor = True
        '
        'butSaveChannel
        '
        Me.butSaveChannel.Location = New System.Drawing.Point(273, 309)
        Me.butSaveChannel.Name = "butSaveChannel"
        Me.butSaveChannel.Size = New System.Drawing.Size(93, 25)
        Me.butSaveChannel.TabIndex = 49
        Me.butSaveChannel.Text = "Save channel"
        Me.butSaveChannel.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmbStepsize)
        Me.Panel2.Controls.Add(Me.chkPriority)
        Me.Panel2.Controls.Add(Me.butDeleteChannel)
        Me.Panel2.Controls.Add(Me.butSaveChannel)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtChannelName)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.lblOffsetFreq)
        Me.Panel2.Controls.Add(Me.cmbMode)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.txtShiftMHZ)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.lblToneFreq)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.lblCTCSSfreq)
        Me.Panel2.Controls.Add(Me.txtFreq)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.cmbShiftOffset)
        Me.Panel2.Controls.Add(Me.cmbSquelch)
        Me.Panel2.Controls.Add(Me.cmbTone)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.cmbToneFrequency)
        Me.Panel2.Controls.Add(Me.chkATT)
        Me.Panel2.Controls.Add(Me.cmbReverse)
        Me.Panel2.Controls.Add(Me.txtChannelDescription)
        Me.Panel2.Controls.Add(Me.cmbCTCSS)
        Me.Panel2.Controls.Add(Me.lblDCScode)
        Me.Panel2.Controls.Add(Me.chkLockout)
        Me.Panel2.Controls.Add(Me.cmbDCS)
        Me.Panel2.Controls.Add(Me.cmbCTCSSfrequency)
        Me.Panel2.Controls.Add(Me.cmbDCSCode)
        Me.Panel2.Location = New System.Drawing.Point(490, 63)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(384, 347)
        Me.Panel2.TabIndex = 54
        '
        'cmbStepsize
        '
        Me.cmbStepsize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStepsize.FormattingEnabled = True
        Me.cmbStepsize.Location = New System.Drawing.Point(85, 144)
        Me.cmbStepsize.Name = "cmbStepsize"
        Me.cmbStepsize.Size = New System.Drawing.Size(80, 21)
        Me.cmbStepsize.TabIndex = 8
        '
        'chkPriority
        '
        Me.chkPriority.AutoSize = True
        Me.chkPriority.Location = New System.Drawing.Point(286, 70)
        Me.chkPriority.Name = "chkPriority"
        Me.chkPriority.Size = New System.Drawing.Size(15, 14)
        Me.chkPriority.TabIndex = 5
        Me.chkPriority.UseVisualStyleBackColor = True
        '
        'butDeleteChannel
        '
        Me.butDeleteChannel.Location = New System.Drawing.Point(177, 309)
        Me.butDeleteChannel.Name = "butDeleteChannel"
        Me.butDeleteChannel.Size = New System.Drawing.Size(93, 25)
        Me.butDeleteChannel.TabIndex = 52
        Me.butDeleteChannel.TabStop = False
        Me.butDeleteChannel.Text = "Delete channel"
        Me.butDeleteChannel.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label6.Location = New System.Drawing.Point(10, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Stepsize"
        '
        'txtChannelName
        '
        Me.txtChannelName.Location = New System.Drawing.Point(85, 11)
        Me.txtChannelName.MaxLength = 8
        Me.txtChannelName.Name = "txtChannelName"
        Me.txtChannelName.Size = New System.Drawing.Size(80, 20)
        Me.txtChannelName.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label7.Location = New System.Drawing.Point(10, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Shift/Offset"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label17.Location = New System.Drawing.Point(242, 70)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "Priority"
        '
        'lblOffsetFreq
        '
        Me.lblOffsetFreq.AutoSize = True
        Me.lblOffsetFreq.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblOffsetFreq.Location = New System.Drawing.Point(188, 179)
        Me.lblOffsetFreq.Name = "lblOffsetFreq"
        Me.lblOffsetFreq.Size = New System.Drawing.Size(85, 13)
        Me.lblOffsetFreq.TabIndex = 6
        Me.lblOffsetFreq.Text = "Offset frequency"
        '
        'cmbMode
        '
        Me.cmbMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMode.FormattingEnabled = True
        Me.cmbMode.Location = New System.Drawing.Point(85, 89)
        Me.cmbMode.Name = "cmbMode"
        Me.cmbMode.Size = New System.Drawing.Size(80, 21)
        Me.cmbMode.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label12.Location = New System.Drawing.Point(10, 206)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Tone"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label3.Location = New System.Drawing.Point(10, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Name"
        '
        'txtShiftMHZ
        '
        Me.txtShiftMHZ.Location = New System.Drawing.Point(286, 172)
        Me.txtShiftMHZ.MaxLength = 10
        Me.txtShiftMHZ.Name = "txtShiftMHZ"
        Me.txtShiftMHZ.Size = New System.Drawing.Size(80, 20)
        Me.txtShiftMHZ.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label11.Location = New System.Drawing.Point(10, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 13)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Mode"
        '
        'lblToneFreq
        '
        Me.lblToneFreq.AutoSize = True
        Me.lblToneFreq.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblToneFreq.Location = New System.Drawing.Point(188, 206)
        Me.lblToneFreq.Name = "lblToneFreq"
        Me.lblToneFreq.Size = New System.Drawing.Size(82, 13)
        Me.lblToneFreq.TabIndex = 8
        Me.lblToneFreq.Text = "Tone frequency"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label4.Location = New System.Drawing.Point(10, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Description"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label10.Location = New System.Drawing.Point(10, 233)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "CTCSS"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label5.Location = New System.Drawing.Point(10, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Frequency"
        '
        'lblCTCSSfreq
        '
        Me.lblCTCSSfreq.AutoSize = True
        Me.lblCTCSSfreq.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblCTCSSfreq.Location = New System.Drawing.Point(188, 233)
        Me.lblCTCSSfreq.Name = "lblCTCSSfreq"
        Me.lblCTCSSfreq.Size = New System.Drawing.Size(92, 13)
        Me.lblCTCSSfreq.TabIndex = 10
        Me.lblCTCSSfreq.Text = "CTCSS frequency"
        '
        'txtFreq
        '
        Me.txtFreq.Location = New System.Drawing.Point(85, 63)
        Me.txtFreq.MaxLength = 10
        Me.txtFreq.Name = "txtFreq"
        Me.txtFreq.Size = New System.Drawing.Size(80, 20)
        Me.txtFreq.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label15.Location = New System.Drawing.Point(234, 97)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Lockout"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label13.Location = New System.Drawing.Point(10, 261)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "DCS"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label16.Location = New System.Drawing.Point(10, 288)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 13)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Reverse"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label14.Location = New System.Drawing.Point(252, 124)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "ATT"
        '
        'cmbShiftOffset
        '
        Me.cmbShiftOffset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShiftOffset.FormattingEnabled = True
        Me.cmbShiftOffset.Location = New System.Drawing.Point(85, 171)
        Me.cmbShiftOffset.Name = "cmbShiftOffset"
        Me.cmbShiftOffset.Size = New System.Drawing.Size(80, 21)
        Me.cmbShiftOffset.TabIndex = 9
        '
        'cmbSquelch
        '
        Me.cmbSquelch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSquelch.FormattingEnabled = True
        Me.cmbSquelch.Location = New System.Drawing.Point(85, 116)
        Me.cmbSquelch.Name = "cmbSquelch"
        Me.cmbSquelch.Size = New System.Drawing.Size(80, 21)
        Me.cmbSquelch.TabIndex = 4
        '
        'cmbTone
        '
        Me.cmbTone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTone.FormattingEnabled = True
        Me.cmbTone.Location = New System.Drawing.Point(85, 198)
        Me.cmbTone.Name = "cmbTone"
        Me.cmbTone.Size = New System.Drawing.Size(80, 21)
        Me.cmbTone.TabIndex = 11
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.InfoText
        Me.Label18.Location = New System.Drawing.Point(10, 124)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 13)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Squelch"
        '
        'cmbToneFrequency
        '
        Me.cmbToneFrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbToneFrequency.FormattingEnabled = True
        Me.cmbToneFrequency.Location = New System.Drawing.Point(286, 198)
        Me.cmbToneFrequency.Name = "cmbToneFrequency"
        Me.cmbToneFrequency.Size = New System.Drawing.Size(80, 21)
        Me.cmbToneFrequency.TabIndex = 12
        '
        'chkATT
        '
        Me.chkATT.AutoSize = True
        Me.chkATT.Location = New System.Drawing.Point(286, 124)
        Me.chkATT.Name = "chkATT"
        Me.chkATT.Size = New System.Drawing.Size(15, 14)
        Me.chkATT.TabIndex = 7
        Me.chkATT.UseVisualStyleBackColor = True
        '
        'cmbReverse
        '
        Me.cmbReverse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReverse.FormattingEnabled = True
        Me.cmbReverse.Location = New System.Drawing.Point(85, 280)
        Me.cmbReverse.Name = "cmbReverse"
        Me.cmbReverse.Size = New System.Drawing.Size(80, 21)
        Me.cmbReverse.TabIndex = 17
        '
        'txtChannelDescription
        '
        Me.txtChannelDescription.Location = New System.Drawing.Point(85, 37)
        Me.txtChannelDescription.MaxLength = 50
        Me.txtChannelDescription.Name = "txtChannelDescription"
        Me.txtChannelDescription.Size = New System.Drawing.Size(274, 20)
        Me.txtChannelDescription.TabIndex = 0
        '
        'cmbCTCSS
        '
        Me.cmbCTCSS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCTCSS.FormattingEnabled = True
        Me.cmbCTCSS.Location = New System.Drawing.Point(85, 225)
        Me.cmbCTCSS.Name = "cmbCTCSS"
        Me.cmbCTCSS.Size = New System.Drawing.Size(80, 21)
        Me.cmbCTCSS.TabIndex = 13
        '
        'lblDCScode
        '
        Me.lblDCScode.AutoSize = True
        Me.lblDCScode.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblDCScode.Location = New System.Drawing.Point(188, 261)
        Me.lblDCScode.Name = "lblDCScode"
        Me.lblDCScode.Size = New System.Drawing.Size(56, 13)
        Me.lblDCScode.TabIndex = 36
        Me.lblDCScode.Text = "DCS code"
        '
        'chkLockout
        '
        Me.chkLockout.AutoSize = True
        Me.chkLockout.Location = New System.Drawing.Point(286, 97)
        Me.chkLockout.Name = "chkLockout"
        Me.chkLockout.Size = New System.Drawing.Size(15, 14)
        Me.chkLockout.TabIndex = 6
        Me.chkLockout.UseVisualStyleBackColor = True
        '
        'cmbDCS
        '
        Me.cmbDCS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDCS.FormattingEnabled = True
        Me.cmbDCS.Location = New System.Drawing.Point(85, 253)
        Me.cmbDCS.Name = "cmbDCS"
        Me.cmbDCS.Size = New System.Drawing.Size(80, 21)
        Me.cmbDCS.TabIndex = 15
        '
        'cmbCTCSSfrequency
        '
        Me.cmbCTCSSfrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCTCSSfrequency.FormattingEnabled = True
        Me.cmbCTCSSfrequency.Location = New System.Drawing.Point(286, 225)
        Me.cmbCTCSSfrequency.Name = "cmbCTCSSfrequency"
        Me.cmbCTCSSfrequency.Size = New System.Drawing.Size(80, 21)
        Me.cmbCTCSSfrequency.TabIndex = 14
        '
        'cmbDCSCode
        '
        Me.cmbDCSCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDCSCode.FormattingEnabled = True
        Me.cmbDCSCode.Location = New System.Drawing.Point(286, 253)
        Me.cmbDCSCode.Name = "cmbDCSCode"
        Me.cmbDCSCode.Size = New System.Drawing.Size(80, 21)
        Me.cmbDCSCode.TabIndex = 16
        '
        'dgridKanalen
        '
        Me.dgridKanalen.AllowUserToAddRows = False
        Me.dgridKanalen.AllowUserToDeleteRows = False
        Me.dgridKanalen.AllowUserToResizeColumns = False
        Me.dgridKanalen.AllowUserToResizeRows = False
        Me.dgridKanalen.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgridKanalen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgridKanalen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.dgridKanalen.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgridKanalen.Location = New System.Drawing.Point(12, 63)
        Me.dgridKanalen.MultiSelect = False
        Me.dgridKanalen.Name = "dgridKanalen"
        Me.dgridKanalen.ReadOnly = True
        Me.dgridKanalen.RowHeadersVisible = False
        Me.dgridKanalen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgridKanalen.Size = New System.Drawing.Size(470, 347)
        Me.dgridKanalen.TabIndex = 48
        Me.dgridKanalen.TabStop = False
        '
        'Column1
        '
        Me.Column1.FillWeight = 152.2843!
        Me.Column1.HeaderText = "Chan"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 35
        '
        'Column2
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column2.FillWeight = 89.54314!
        Me.Column2.HeaderText = "Frequency"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 65
        '
        'Column3
        '
        Me.Column3.HeaderText = "Mode"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 40
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Column4.FillWeight = 89.54314!
        Me.Column4.HeaderText = "Name"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 60
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column5.FillWeight = 89.54314!
        Me.Column5.HeaderText = "Description"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.FillWeight = 89.54314!
        Me.Column6.HeaderText = "L/A/P"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Width = 50
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.butClose)
        Me.GroupBox1.Location = New System.Drawing.Point(746, 441)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(128, 63)
        Me.GroupBox1.TabIndex = 55
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.butMoveDown)
        Me.GroupBox3.Controls.Add(Me.butMoveUp)
        Me.GroupBox3.Location = New System.Drawing.Point(414, 416)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(68, 117)
        Me.GroupBox3.TabIndex = 56
        Me.GroupBox3.TabStop = False
        '
        'butMoveDown
        '
        Me.butMoveDown.Font = New System.Drawing.Font("Webdings", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.butMoveDown.Location = New System.Drawing.Point(6, 64)
        Me.butMoveDown.Name = "butMoveDown"
        Me.butMoveDown.Size = New System.Drawing.Size(55, 46)
        Me.butMoveDown.TabIndex = 22
        Me.butMoveDown.TabStop = False
        Me.butMoveDown.Tag = "down"
        Me.butMoveDown.Text = "6"
        Me.butMoveDown.UseVisualStyleBackColor = True
        '
        'butMoveUp
        '
        Me.butMoveUp.Font = New System.Drawing.Font("Webdings", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.butMoveUp.Location = New System.Drawing.Point(6, 12)
        Me.butMoveUp.Name = "butMoveUp"
        Me.butMoveUp.Size = New System.Drawing.Size(55, 46)
        Me.butMoveUp.TabIndex = 21
        Me.butMoveUp.TabStop = False
        Me.butMoveUp.Tag = "up"
        Me.butMoveUp.Text = "5"
        Me.butMoveUp.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(497, 478)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(39, 13)
        Me.lblStatus.TabIndex = 57
        Me.lblStatus.Text = "Label2"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.butSortName)
        Me.GroupBox4.Controls.Add(Me.butSortFrequency)
        Me.GroupBox4.Location = New System.Drawing.Point(204, 416)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(172, 117)
        Me.GroupBox4.TabIndex = 58
        Me.GroupBox4.TabStop = False
        '
        'butSortName
        '
        Me.butSortName.Location = New System.Drawing.Point(9, 81)
        Me.butSortName.Name = "butSortName"
        Me.butSortName.Size = New System.Drawing.Size(155, 25)
        Me.butSortName.TabIndex = 11
        Me.butSortName.TabStop = False
        Me.butSortName.Text = "Sort on name"
        Me.butSortName.UseVisualStyleBackColor = True
        '
        'butSortFrequency
        '
        Me.butSortFrequency.Location = New System.Drawing.Point(9, 50)
        Me.butSortFrequency.Name = "butSortFrequency"
        Me.butSortFrequency.Size = New System.Drawing.Size(155, 25)
        Me.butSortFrequency.TabIndex = 10
        Me.butSortFrequency.TabStop = False
        Me.butSortFrequency.Text = "Sort on frequency"
        Me.butSortFrequency.UseVisualStyleBackColor = True
        '
        'frmEditBanken
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 537)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dgridKanalen)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "frmEditBanken"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit banks"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgridKanalen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbBankList As System.Windows.Forms.ComboBox
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents butNewBank As System.Windows.Forms.Button
    Friend WithEvents butDelBank As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents butReadMemory As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Namee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents butWriteMemory As System.Windows.Forms.Button
    Friend WithEvents butSaveChannel As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkPriority As System.Windows.Forms.CheckBox
    Friend WithEvents txtChannelName As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFreq As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbSquelch As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chkATT As System.Windows.Forms.CheckBox
    Friend WithEvents txtChannelDescription As System.Windows.Forms.TextBox
    Friend WithEvents chkLockout As System.Windows.Forms.CheckBox
    Friend WithEvents cmbStepsize As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblOffsetFreq As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtShiftMHZ As System.Windows.Forms.TextBox
    Friend WithEvents lblToneFreq As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblCTCSSfreq As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbShiftOffset As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTone As System.Windows.Forms.ComboBox
    Friend WithEvents cmbToneFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents cmbReverse As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCTCSS As System.Windows.Forms.ComboBox
    Friend WithEvents lblDCScode As System.Windows.Forms.Label
    Friend WithEvents cmbDCS As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDCSCode As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCTCSSfrequency As System.Windows.Forms.ComboBox
    Friend WithEvents butDeleteChannel As System.Windows.Forms.Button
    Friend WithEvents dgridKanalen As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents butMoveDown As System.Windows.Forms.Button
    Friend WithEvents butMoveUp As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents butImport As System.Windows.Forms.Button
    Friend WithEvents butSortName As System.Windows.Forms.Button
    Friend WithEvents butSortFrequency As System.Windows.Forms.Button
End Class
