<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrasalor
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBrasalor))
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.chkIgnorePunctuations = New System.Windows.Forms.CheckBox()
        Me.chkOnlyScriptBlock = New System.Windows.Forms.CheckBox()
        Me.chkExcluedNumeral = New System.Windows.Forms.CheckBox()
        Me.bgw = New System.ComponentModel.BackgroundWorker()
        Me.rbDirectory = New System.Windows.Forms.RadioButton()
        Me.rbSingleTextFile = New System.Windows.Forms.RadioButton()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.cboScriptBlock = New System.Windows.Forms.ComboBox()
        Me.nudInterval = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.ttp = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblStatus.Location = New System.Drawing.Point(260, 22)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(9, 13)
        Me.lblStatus.TabIndex = 23
        Me.lblStatus.Text = "|"
        '
        'txtFile
        '
        Me.txtFile.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtFile.Location = New System.Drawing.Point(0, 441)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(484, 20)
        Me.txtFile.TabIndex = 22
        '
        'chkIgnorePunctuations
        '
        Me.chkIgnorePunctuations.AutoSize = True
        Me.chkIgnorePunctuations.Checked = True
        Me.chkIgnorePunctuations.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIgnorePunctuations.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.chkIgnorePunctuations.Location = New System.Drawing.Point(304, 102)
        Me.chkIgnorePunctuations.Name = "chkIgnorePunctuations"
        Me.chkIgnorePunctuations.Size = New System.Drawing.Size(121, 17)
        Me.chkIgnorePunctuations.TabIndex = 18
        Me.chkIgnorePunctuations.Text = "Ignore Punctuations"
        Me.chkIgnorePunctuations.UseVisualStyleBackColor = True
        Me.chkIgnorePunctuations.Visible = False
        '
        'chkOnlyScriptBlock
        '
        Me.chkOnlyScriptBlock.AutoSize = True
        Me.chkOnlyScriptBlock.Checked = True
        Me.chkOnlyScriptBlock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOnlyScriptBlock.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.chkOnlyScriptBlock.Location = New System.Drawing.Point(304, 52)
        Me.chkOnlyScriptBlock.Name = "chkOnlyScriptBlock"
        Me.chkOnlyScriptBlock.Size = New System.Drawing.Size(133, 17)
        Me.chkOnlyScriptBlock.TabIndex = 17
        Me.chkOnlyScriptBlock.Text = "Only From Script Block"
        Me.chkOnlyScriptBlock.UseVisualStyleBackColor = True
        Me.chkOnlyScriptBlock.Visible = False
        '
        'chkExcluedNumeral
        '
        Me.chkExcluedNumeral.AutoSize = True
        Me.chkExcluedNumeral.Checked = True
        Me.chkExcluedNumeral.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExcluedNumeral.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.chkExcluedNumeral.Location = New System.Drawing.Point(304, 77)
        Me.chkExcluedNumeral.Name = "chkExcluedNumeral"
        Me.chkExcluedNumeral.Size = New System.Drawing.Size(111, 17)
        Me.chkExcluedNumeral.TabIndex = 16
        Me.chkExcluedNumeral.Text = "Exclude Numerals"
        Me.chkExcluedNumeral.UseVisualStyleBackColor = True
        Me.chkExcluedNumeral.Visible = False
        '
        'rbDirectory
        '
        Me.rbDirectory.AutoSize = True
        Me.rbDirectory.Checked = True
        Me.rbDirectory.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.rbDirectory.Location = New System.Drawing.Point(34, 80)
        Me.rbDirectory.Name = "rbDirectory"
        Me.rbDirectory.Size = New System.Drawing.Size(105, 17)
        Me.rbDirectory.TabIndex = 21
        Me.rbDirectory.TabStop = True
        Me.rbDirectory.Text = "Brwose Directory"
        Me.rbDirectory.UseVisualStyleBackColor = True
        '
        'rbSingleTextFile
        '
        Me.rbSingleTextFile.AutoSize = True
        Me.rbSingleTextFile.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.rbSingleTextFile.Location = New System.Drawing.Point(145, 80)
        Me.rbSingleTextFile.Name = "rbSingleTextFile"
        Me.rbSingleTextFile.Size = New System.Drawing.Size(103, 17)
        Me.rbSingleTextFile.TabIndex = 20
        Me.rbSingleTextFile.Text = "Browse Text File"
        Me.rbSingleTextFile.UseVisualStyleBackColor = True
        '
        'cmdBrowse
        '
        Me.cmdBrowse.BackColor = System.Drawing.Color.CornflowerBlue
        Me.cmdBrowse.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdBrowse.Location = New System.Drawing.Point(34, 102)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(214, 42)
        Me.cmdBrowse.TabIndex = 19
        Me.cmdBrowse.Text = "Calculate Type-Token "
        Me.cmdBrowse.UseVisualStyleBackColor = False
        '
        'cboScriptBlock
        '
        Me.cboScriptBlock.BackColor = System.Drawing.Color.Bisque
        Me.cboScriptBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScriptBlock.FormattingEnabled = True
        Me.cboScriptBlock.Items.AddRange(New Object() {"Malayalam", "Kannada", "Assamese/Bengali", "Devanagari", "Gujarati", "Gurmukhi", "Odia", "Tamil", "Telugu", "Meetei Mayek", "Persio-Arabic"})
        Me.cboScriptBlock.Location = New System.Drawing.Point(79, 22)
        Me.cboScriptBlock.Name = "cboScriptBlock"
        Me.cboScriptBlock.Size = New System.Drawing.Size(127, 21)
        Me.cboScriptBlock.TabIndex = 25
        '
        'nudInterval
        '
        Me.nudInterval.Location = New System.Drawing.Point(79, 50)
        Me.nudInterval.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nudInterval.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudInterval.Name = "nudInterval"
        Me.nudInterval.Size = New System.Drawing.Size(127, 20)
        Me.nudInterval.TabIndex = 26
        Me.nudInterval.Value = New Decimal(New Integer() {100000, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(35, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Interval"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(10, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Select Script"
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv.BackgroundColor = System.Drawing.Color.CornflowerBlue
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.Location = New System.Drawing.Point(0, 0)
        Me.dgv.Name = "dgv"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv.Size = New System.Drawing.Size(484, 289)
        Me.dgv.TabIndex = 29
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdBrowse)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbSingleTextFile)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbDirectory)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkExcluedNumeral)
        Me.SplitContainer1.Panel1.Controls.Add(Me.nudInterval)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkOnlyScriptBlock)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cboScriptBlock)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkIgnorePunctuations)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblStatus)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgv)
        Me.SplitContainer1.Size = New System.Drawing.Size(484, 441)
        Me.SplitContainer1.SplitterDistance = 148
        Me.SplitContainer1.TabIndex = 30
        '
        'frmBrasalor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.RoyalBlue
        Me.ClientSize = New System.Drawing.Size(484, 461)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.txtFile)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBrasalor"
        Me.Text = "Brasalor: Iterative Type-Token Analyser"
        Me.ttp.SetToolTip(Me, "സീമാ/ಸೀಮಾ/सीमा")
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents chkIgnorePunctuations As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnlyScriptBlock As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcluedNumeral As System.Windows.Forms.CheckBox
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents rbDirectory As System.Windows.Forms.RadioButton
    Friend WithEvents rbSingleTextFile As System.Windows.Forms.RadioButton
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents cboScriptBlock As System.Windows.Forms.ComboBox
    Friend WithEvents nudInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents ttp As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer

End Class
