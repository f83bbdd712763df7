<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCalc))
        Me.txtAnswer = New System.Windows.Forms.TextBox
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.txtInterest = New System.Windows.Forms.TextBox
        Me.txtPeriod = New System.Windows.Forms.TextBox
        Me.lblAmount = New System.Windows.Forms.Label
        Me.lblInterest = New System.Windows.Forms.Label
        Me.lblperiod = New System.Windows.Forms.Label
        Me.lblanswer = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbFutureValue = New System.Windows.Forms.RadioButton
        Me.rbPresentValue = New System.Windows.Forms.RadioButton
        Me.BtnCalculate = New System.Windows.Forms.Button
        Me.txtCompounding = New System.Windows.Forms.TextBox
        Me.lblcompound = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.lblPosition = New System.Windows.Forms.Label
        Me.BtnTimeView = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.BtnCompounding = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BtnHelp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnSavings = New System.Windows.Forms.ToolStripButton
        Me.AnuityRadioGroup = New System.Windows.Forms.GroupBox
        Me.btnEnd = New System.Windows.Forms.RadioButton
        Me.btnBeginning = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.AnuityRadioGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAnswer
        '
        Me.txtAnswer.BackColor = System.Drawing.Color.White
        Me.txtAnswer.Font = New System.Drawing.Font("Times New Roman", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnswer.Location = New System.Drawing.Point(12, 56)
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.ReadOnly = True
        Me.txtAnswer.Size = New System.Drawing.Size(375, 41)
        Me.txtAnswer.TabIndex = 0
        Me.txtAnswer.TabStop = False
        Me.txtAnswer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAmount
        '
        Me.txtAmount.Font = New System.Drawing.Font("Times New Roman", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(12, 129)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(375, 41)
        Me.txtAmount.TabIndex = 0
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInterest
        '
        Me.txtInterest.Font = New System.Drawing.Font("Times New Roman", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInterest.Location = New System.Drawing.Point(12, 202)
        Me.txtInterest.Name = "txtInterest"
        Me.txtInterest.Size = New System.Drawing.Size(375, 41)
        Me.txtInterest.TabIndex = 2
        Me.txtInterest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPeriod
        '
        Me.txtPeriod.Font = New System.Drawing.Font("Times New Roman", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriod.Location = New System.Drawing.Point(203, 275)
        Me.txtPeriod.Name = "txtPeriod"
        Me.txtPeriod.Size = New System.Drawing.Size(184, 41)
        Me.txtPeriod.TabIndex = 3
        Me.txtPeriod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.Location = New System.Drawing.Point(12, 107)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(162, 19)
        Me.lblAmount.TabIndex = 4
        Me.lblAmount.Text = "Initial Investment Amount"
        '
        'lblInterest
        '
        Me.lblInterest.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblInterest.AutoSize = True
        Me.lblInterest.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterest.Location = New System.Drawing.Point(12, 180)
        Me.lblInterest.Name = "lblInterest"
        Me.lblInterest.Size = New System.Drawing.Size(113, 19)
        Me.lblInterest.TabIndex = 5
        Me.lblInterest.Text = "Interest Rate (%)"
        '
        'lblperiod
        '
        Me.lblperiod.AutoSize = True
        Me.lblperiod.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblperiod.Location = New System.Drawing.Point(208, 253)
        Me.lblperiod.Name = "lblperiod"
        Me.lblperiod.Size = New System.Drawing.Size(49, 19)
        Me.lblperiod.TabIndex = 6
        Me.lblperiod.Text = "Period"
        '
        'lblanswer
        '
        Me.lblanswer.AutoSize = True
        Me.lblanswer.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblanswer.Location = New System.Drawing.Point(12, 34)
        Me.lblanswer.Name = "lblanswer"
        Me.lblanswer.Size = New System.Drawing.Size(176, 19)
        Me.lblanswer.TabIndex = 8
        Me.lblanswer.Text = "Answer: Total Gain or Loss"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbFutureValue)
        Me.GroupBox1.Controls.Add(Me.rbPresentValue)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 335)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(226, 75)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Time Value"
        '
        'rbFutureValue
        '
        Me.rbFutureValue.AutoSize = True
        Me.rbFutureValue.Checked = True
        Me.rbFutureValue.Location = New System.Drawing.Point(112, 35)
        Me.rbFutureValue.Name = "rbFutureValue"
        Me.rbFutureValue.Size = New System.Drawing.Size(85, 17)
        Me.rbFutureValue.TabIndex = 5
        Me.rbFutureValue.TabStop = True
        Me.rbFutureValue.Text = "Future Value"
        Me.rbFutureValue.UseVisualStyleBackColor = False
        '
        'rbPresentValue
        '
        Me.rbPresentValue.AllowDrop = True
        Me.rbPresentValue.AutoSize = True
        Me.rbPresentValue.Location = New System.Drawing.Point(16, 35)
        Me.rbPresentValue.Name = "rbPresentValue"
        Me.rbPresentValue.Size = New System.Drawing.Size(91, 17)
        Me.rbPresentValue.TabIndex = 6
        Me.rbPresentValue.TabStop = True
        Me.rbPresentValue.Text = "Present Value"
        Me.rbPresentValue.UseVisualStyleBackColor = True
        '
        'BtnCalculate
        '
        Me.BtnCalculate.Location = New System.Drawing.Point(260, 374)
        Me.BtnCalculate.Name = "BtnCalculate"
        Me.BtnCalculate.Size = New System.Drawing.Size(126, 35)
        Me.BtnCalculate.TabIndex = 4
        Me.BtnCalculate.Text = "Calculate"
        Me.BtnCalculate.UseVisualStyleBackColor = True
        '
        'txtCompounding
        '
        Me.txtCompounding.Font = New System.Drawing.Font("Times New Roman", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompounding.Location = New System.Drawing.Point(12, 275)
        Me.txtCompounding.Name = "txtCompounding"
        Me.txtCompounding.Size = New System.Drawing.Size(185, 41)
        Me.txtCompounding.TabIndex = 10
        Me.txtCompounding.Text = "1"
        Me.txtCompounding.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblcompound
        '
        Me.lblcompound.AutoSize = True
        Me.lblcompound.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcompound.Location = New System.Drawing.Point(12, 253)
        Me.lblcompound.Name = "lblcompound"
        Me.lblcompound.Size = New System.Drawing.Size(162, 19)
        Me.lblcompound.TabIndex = 11
        Me.lblcompound.Text = "Compounding Frequency"
        '
        'lblPosition
        '
        Me.lblPosition.AutoSize = True
        Me.lblPosition.Location = New System.Drawing.Point(13, 413)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(0, 13)
        Me.lblPosition.TabIndex = 12
        '
        'BtnTimeView
        '
        Me.BtnTimeView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BtnTimeView.Font = New System.Drawing.Font("Times New Roman", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTimeView.Image = CType(resources.GetObject("BtnTimeView.Image"), System.Drawing.Image)
        Me.BtnTimeView.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnTimeView.Name = "BtnTimeView"
        Me.BtnTimeView.Size = New System.Drawing.Size(89, 23)
        Me.BtnTimeView.Text = "TimeView"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 26)
        '
        'BtnCompounding
        '
        Me.BtnCompounding.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BtnCompounding.Font = New System.Drawing.Font("Times New Roman", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCompounding.Image = CType(resources.GetObject("BtnCompounding.Image"), System.Drawing.Image)
        Me.BtnCompounding.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCompounding.Name = "BtnCompounding"
        Me.BtnCompounding.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnCompounding.Size = New System.Drawing.Size(143, 23)
        Me.BtnCompounding.Tag = "Help"
        Me.BtnCompounding.Text = "Compounding On"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 26)
        '
        'BtnHelp
        '
        Me.BtnHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BtnHelp.Font = New System.Drawing.Font("Times New Roman", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHelp.Image = CType(resources.GetObject("BtnHelp.Image"), System.Drawing.Image)
        Me.BtnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BtnHelp.Size = New System.Drawing.Size(49, 23)
        Me.BtnHelp.Tag = "Help"
        Me.BtnHelp.Text = "Help"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 26)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 26)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSavings, Me.BtnTimeView, Me.ToolStripSeparator3, Me.BtnCompounding, Me.ToolStripSeparator2, Me.BtnHelp, Me.ToolStripSeparator1, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(10, 9)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(386, 26)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnSavings
        '
        Me.btnSavings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnSavings.Font = New System.Drawing.Font("Times New Roman", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSavings.Image = CType(resources.GetObject("btnSavings.Image"), System.Drawing.Image)
        Me.btnSavings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSavings.Name = "btnSavings"
        Me.btnSavings.Size = New System.Drawing.Size(69, 23)
        Me.btnSavings.Text = "Savings"
        '
        'AnuityRadioGroup
        '
        Me.AnuityRadioGroup.Controls.Add(Me.btnEnd)
        Me.AnuityRadioGroup.Controls.Add(Me.btnBeginning)
        Me.AnuityRadioGroup.Location = New System.Drawing.Point(12, 254)
        Me.AnuityRadioGroup.Name = "AnuityRadioGroup"
        Me.AnuityRadioGroup.Size = New System.Drawing.Size(185, 75)
        Me.AnuityRadioGroup.TabIndex = 13
        Me.AnuityRadioGroup.TabStop = False
        Me.AnuityRadioGroup.Text = "Pay Beginning or End?"
        Me.AnuityRadioGroup.Visible = False
        '
        'btnEnd
        '
        Me.btnEnd.AutoSize = True
        Me.btnEnd.Location = New System.Drawing.Point(112, 35)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(44, 17)
        Me.btnEnd.TabIndex = 5
        Me.btnEnd.Text = "End"
        Me.btnEnd.UseVisualStyleBackColor = False
        Me.btnEnd.Visible = False
        '
        'btnBeginning
        '
        Me.btnBeginning.AllowDrop = True
        Me.btnBeginning.AutoSize = True
        Me.btnBeginning.Checked = True
        Me.btnBeginning.Location = New System.Drawing.Point(16, 35)
        Me.btnBeginning.Name = "btnBeginning"
        Me.btnBeginning.Size = New System.Drawing.Size(72, 17)
        Me.btnBeginning.TabIndex = 6
        Me.btnBeginning.TabStop = True
        Me.btnBeginning.Text = "Beginning"
        Me.btnBeginning.UseVisualStyleBackColor = True
        Me.btnBeginning.Visible = False
        '
        'FrmCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(395, 433)
        Me.Controls.Add(Me.AnuityRadioGroup)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.lblcompound)
        Me.Controls.Add(Me.txtCompounding)
        Me.Controls.Add(Me.BtnCalculate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblanswer)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.lblperiod)
        Me.Controls.Add(Me.lblInterest)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.txtPeriod)
        Me.Controls.Add(Me.txtInterest)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.txtAnswer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCalc"
        Me.RightToLeftLayout = True
        Me.Text = "InvestorCompoundingCalc"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.AnuityRadioGroup.ResumeLayout(False)
        Me.AnuityRadioGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtInterest As System.Windows.Forms.TextBox
    Friend WithEvents txtPeriod As System.Windows.Forms.TextBox
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblInterest As System.Windows.Forms.Label
    Friend WithEvents lblperiod As System.Windows.Forms.Label
    Friend WithEvents lblanswer As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbFutureValue As System.Windows.Forms.RadioButton
    Friend WithEvents rbPresentValue As System.Windows.Forms.RadioButton
    Friend WithEvents BtnCalculate As System.Windows.Forms.Button
    Friend WithEvents txtCompounding As System.Windows.Forms.TextBox
    Friend WithEvents lblcompound As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents BtnTimeView As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnCompounding As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSavings As System.Windows.Forms.ToolStripButton
    Friend WithEvents AnuityRadioGroup As System.Windows.Forms.GroupBox
    Friend WithEvents btnEnd As System.Windows.Forms.RadioButton
    Friend WithEvents btnBeginning As System.Windows.Forms.RadioButton

End Class
