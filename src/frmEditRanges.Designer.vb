<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditRanges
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
        Me.butCancel = New System.Windows.Forms.Button()
        Me.butSaveRange = New System.Windows.Forms.Button()
        Me.butDeleteRange = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblOffsetFreq = New System.Windows.Forms.Label()
        Me.txtRangeName = New System.Windows.Forms.TextBox()
        Me.cmbStepsize = New System.Windows.Forms.ComboBox()
        Me.txtFreqLow = New System.Windows.Forms.TextBox()
        Me.txtFreqHigh = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbMode = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.butNewRange = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'butCancel
        '
        Me.butCancel.Location = New System.Drawing.Point(267, 193)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(77, 25)
        Me.butCancel.TabIndex = 49
        Me.butCancel.TabStop = False
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'butSaveRange
        '
        Me.butSaveRange.Location = New System.Drawing.Point(184, 193)
        Me.butSaveRange.Name = "butSaveRange"
        Me.butSaveRange.Size = New System.Drawing.Size(77, 25)
        Me.butSaveRange.TabIndex = 47
        Me.butSaveRange.TabStop = False
        Me.butSaveRange.Text = "Save range"
        Me.butSaveRange.UseVisualStyleBackColor = True
        '
        'butDeleteRange
        '
        Me.butDeleteRange.Location = New System.Drawing.Point(101, 193)
        Me.butDeleteRange.Name = "butDeleteRange"
        Me.butDeleteRange.Size = New System.Drawing.Size(77, 25)
        Me.butDeleteRange.TabIndex = 48
        Me.butDeleteRange.TabStop = False
        Me.butDeleteRange.Text = "Delete range"
        Me.butDeleteRange.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(12, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Rangename"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(12, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Frequency low"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(12, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Stepsize"
        '
        'lblOffsetFreq
        '
        Me.lblOffsetFreq.AutoSize = True
        Me.lblOffsetFreq.ForeColor = System.Drawing.Color.DarkRed
        Me.lblOffsetFreq.Location = New System.Drawing.Point(12, 81)
        Me.lblOffsetFreq.Name = "lblOffsetFreq"
        Me.lblOffsetFreq.Size = New System.Drawing.Size(80, 13)
        Me.lblOffsetFreq.TabIndex = 6
        Me.lblOffsetFreq.Text = "Frequency high"
        '
        'txtRangeName
        '
        Me.txtRangeName.Location = New System.Drawing.Point(106, 22)
        Me.txtRangeName.MaxLength = 25
        Me.txtRangeName.Name = "txtRangeName"
        Me.txtRangeName.Size = New System.Drawing.Size(211, 20)
        Me.txtRangeName.TabIndex = 3
        '
        'cmbStepsize
        '
        Me.cmbStepsize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStepsize.FormattingEnabled = True
        Me.cmbStepsize.Location = New System.Drawing.Point(106, 100)
        Me.cmbStepsize.Name = "cmbStepsize"
        Me.cmbStepsize.Size = New System.Drawing.Size(80, 21)
        Me.cmbStepsize.TabIndex = 5
        '
        'txtFreqLow
        '
        Me.txtFreqLow.Location = New System.Drawing.Point(106, 48)
        Me.txtFreqLow.Name = "txtFreqLow"
        Me.txtFreqLow.Size = New System.Drawing.Size(133, 20)
        Me.txtFreqLow.TabIndex = 4
        '
        'txtFreqHigh
        '
        Me.txtFreqHigh.Location = New System.Drawing.Point(106, 74)
        Me.txtFreqHigh.Name = "txtFreqHigh"
        Me.txtFreqHigh.Size = New System.Drawing.Size(133, 20)
        Me.txtFreqHigh.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.Location = New System.Drawing.Point(12, 135)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 13)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "Mode"
        '
        'cmbMode
        '
        Me.cmbMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMode.FormattingEnabled = True
        Me.cmbMode.Location = New System.Drawing.Point(106, 127)
        Me.cmbMode.Name = "cmbMode"
        Me.cmbMode.Size = New System.Drawing.Size(80, 21)
        Me.cmbMode.TabIndex = 49
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbMode)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtFreqHigh)
        Me.GroupBox2.Controls.Add(Me.txtFreqLow)
        Me.GroupBox2.Controls.Add(Me.cmbStepsize)
        Me.GroupBox2.Controls.Add(Me.txtRangeName)
        Me.GroupBox2.Controls.Add(Me.lblOffsetFreq)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(332, 175)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.TabStop = False
        '
        'butNewRange
        '
        Me.butNewRange.Location = New System.Drawing.Point(18, 193)
        Me.butNewRange.Name = "butNewRange"
        Me.butNewRange.Size = New System.Drawing.Size(77, 25)
        Me.butNewRange.TabIndex = 50
        Me.butNewRange.TabStop = False
        Me.butNewRange.Text = "New range"
        Me.butNewRange.UseVisualStyleBackColor = True
        '
        'frmEditRanges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(356, 235)
        Me.ControlBox = False
        Me.Controls.Add(Me.butNewRange)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butSaveRange)
        Me.Controls.Add(Me.butDeleteRange)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditRanges"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit ranges"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents butSaveRange As System.Windows.Forms.Button
    Friend WithEvents butDeleteRange As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblOffsetFreq As System.Windows.Forms.Label
    Friend WithEvents txtRangeName As System.Windows.Forms.TextBox
    Friend WithEvents cmbStepsize As System.Windows.Forms.ComboBox
    Friend WithEvents txtFreqLow As System.Windows.Forms.TextBox
    Friend WithEvents txtFreqHigh As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents butNewRange As System.Windows.Forms.Button
End Class
