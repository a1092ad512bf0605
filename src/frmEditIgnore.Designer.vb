<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditIgnore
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.butClose = New System.Windows.Forms.Button()
        Me.dgridFrequencys = New System.Windows.Forms.DataGridView()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.butDelFreq = New System.Windows.Forms.Button()
        Me.freq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgridFrequencys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'butClose
        '
        Me.butClose.Location = New System.Drawing.Point(115, 430)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(93, 33)
        Me.butClose.TabIndex = 14
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'dgridFrequencys
        '
        Me.dgridFrequencys.AllowUserToAddRows = False
        Me.dgridFrequencys.AllowUserToDeleteRows = False
        Me.dgridFrequencys.AllowUserToResizeColumns = False
        Me.dgridFrequencys.AllowUserToResizeRows = False
        Me.dgridFrequencys.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgridFrequencys.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgridFrequencys.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.freq, Me.Column2})
        Me.dgridFrequencys.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgridFrequencys.Location = New System.Drawing.Point(12, 12)
        Me.dgridFrequencys.MultiSelect = False
        Me.dgridFrequencys.Name = "dgridFrequencys"
        Me.dgridFrequencys.ReadOnly = True
        Me.dgridFrequencys.RowHeadersVisible = False
        Me.dgridFrequencys.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgridFrequencys.Size = New System.Drawing.Size(196, 347)
        Me.dgridFrequencys.TabIndex = 57
        Me.dgridFrequencys.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.butDelFreq)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 365)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(196, 45)
        Me.GroupBox8.TabIndex = 56
        Me.GroupBox8.TabStop = False
        '
        'butDelFreq
        '
        Me.butDelFreq.Location = New System.Drawing.Point(6, 13)
        Me.butDelFreq.Name = "butDelFreq"
        Me.butDelFreq.Size = New System.Drawing.Size(184, 25)
        Me.butDelFreq.TabIndex = 19
        Me.butDelFreq.TabStop = False
        Me.butDelFreq.Text = "Delete frequency"
        Me.butDelFreq.UseVisualStyleBackColor = True
        '
        'freq
        '
        Me.freq.HeaderText = "freq"
        Me.freq.Name = "freq"
        Me.freq.ReadOnly = True
        Me.freq.Visible = False
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column2.FillWeight = 89.54314!
        Me.Column2.HeaderText = "Frequency"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'frmEditIgnore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(225, 476)
        Me.ControlBox = False
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.dgridFrequencys)
        Me.Controls.Add(Me.GroupBox8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditIgnore"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ignore frequencys"
        CType(Me.dgridFrequencys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents dgridFrequencys As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents butDelFreq As System.Windows.Forms.Button
    Friend WithEvents freq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
