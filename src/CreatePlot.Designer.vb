<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreatePlot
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
        Me.BlockLabel = New System.Windows.Forms.Label
        Me.BlockList = New System.Windows.Forms.CheckedListBox
        Me.YLabel = New System.Windows.Forms.Label
        Me.YList = New System.Windows.Forms.CheckedListBox
        Me.XLabel = New System.Windows.Forms.Label
        Me.XCombo = New System.Windows.Forms.ComboBox
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.TitleText = New System.Windows.Forms.TextBox
        Me.XaxisLabel = New System.Windows.Forms.Label
        Me.XaxisText = New System.Windows.Forms.TextBox
        Me.OLAllCheck = New System.Windows.Forms.CheckBox
        Me.OLIPCheck = New System.Windows.Forms.CheckBox
        Me.RMSYMCheck = New System.Windows.Forms.CheckBox
        Me.IPTYAxisCheck = New System.Windows.Forms.CheckBox
        Me.IPTLegendsCheck = New System.Windows.Forms.CheckBox
        Me.IPTaxisTitleCheck = New System.Windows.Forms.CheckBox
        Me.PlotBtn = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'BlockLabel
        '
        Me.BlockLabel.AutoSize = True
        Me.BlockLabel.Location = New System.Drawing.Point(12, 12)
        Me.BlockLabel.Name = "BlockLabel"
        Me.BlockLabel.Text = "Blocks"
        '
        'BlockList
        '
        Me.BlockList.CheckOnClick = True
        Me.BlockList.FormattingEnabled = True
        Me.BlockList.HorizontalScrollbar = True
        Me.BlockList.Location = New System.Drawing.Point(12, 30)
        Me.BlockList.Name = "BlockList"
        Me.BlockList.Size = New System.Drawing.Size(300, 214)
        Me.BlockList.TabIndex = 0
        '
        'YLabel
        '
        Me.YLabel.AutoSize = True
        Me.YLabel.Location = New System.Drawing.Point(330, 12)
        Me.YLabel.Name = "YLabel"
        Me.YLabel.Text = "Y columns"
        '
        'YList
        '
        Me.YList.CheckOnClick = True
        Me.YList.FormattingEnabled = True
        Me.YList.Location = New System.Drawing.Point(330, 30)
        Me.YList.Name = "YList"
        Me.YList.Size = New System.Drawing.Size(150, 214)
        Me.YList.TabIndex = 1
        '
        'XLabel
        '
        Me.XLabel.AutoSize = True
        Me.XLabel.Location = New System.Drawing.Point(498, 12)
        Me.XLabel.Name = "XLabel"
        Me.XLabel.Text = "X column"
        '
        'XCombo
        '
        Me.XCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.XCombo.FormattingEnabled = True
        Me.XCombo.Location = New System.Drawing.Point(498, 30)
        Me.XCombo.Name = "XCombo"
        Me.XCombo.Size = New System.Drawing.Size(150, 21)
        Me.XCombo.TabIndex = 2
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(12, 262)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Text = "Plot title"
        '
        'TitleText
        '
        Me.TitleText.Location = New System.Drawing.Point(90, 259)
        Me.TitleText.Name = "TitleText"
        Me.TitleText.Size = New System.Drawing.Size(390, 20)
        Me.TitleText.TabIndex = 3
        '
        'XaxisLabel
        '
        Me.XaxisLabel.AutoSize = True
        Me.XaxisLabel.Location = New System.Drawing.Point(12, 292)
        Me.XaxisLabel.Name = "XaxisLabel"
        Me.XaxisLabel.Text = "X axis title"
        '
        'XaxisText
        '
        Me.XaxisText.Location = New System.Drawing.Point(90, 289)
        Me.XaxisText.Name = "XaxisText"
        Me.XaxisText.Size = New System.Drawing.Size(390, 20)
        Me.XaxisText.TabIndex = 4
        '
        'OLAllCheck
        '
        Me.OLAllCheck.AutoSize = True
        Me.OLAllCheck.Location = New System.Drawing.Point(12, 325)
        Me.OLAllCheck.Name = "OLAllCheck"
        Me.OLAllCheck.TabIndex = 5
        Me.OLAllCheck.Text = "All curves in one pane"
        '
        'OLIPCheck
        '
        Me.OLIPCheck.AutoSize = True
        Me.OLIPCheck.Location = New System.Drawing.Point(12, 350)
        Me.OLIPCheck.Name = "OLIPCheck"
        Me.OLIPCheck.TabIndex = 6
        Me.OLIPCheck.Text = "Overlay refractive index profile"
        '
        'RMSYMCheck
        '
        Me.RMSYMCheck.AutoSize = True
        Me.RMSYMCheck.Location = New System.Drawing.Point(12, 375)
        Me.RMSYMCheck.Name = "RMSYMCheck"
        Me.RMSYMCheck.TabIndex = 7
        Me.RMSYMCheck.Text = "No symbols"
        '
        'IPTYAxisCheck
        '
        Me.IPTYAxisCheck.AutoSize = True
        Me.IPTYAxisCheck.Location = New System.Drawing.Point(250, 325)
        Me.IPTYAxisCheck.Name = "IPTYAxisCheck"
        Me.IPTYAxisCheck.TabIndex = 8
        Me.IPTYAxisCheck.Text = "Near-field Y axis titles"
        '
        'IPTLegendsCheck
        '
        Me.IPTLegendsCheck.AutoSize = True
        Me.IPTLegendsCheck.Location = New System.Drawing.Point(250, 350)
        Me.IPTLegendsCheck.Name = "IPTLegendsCheck"
        Me.IPTLegendsCheck.TabIndex = 9
        Me.IPTLegendsCheck.Text = "Mode legends TE0, TE1, ..."
        '
        'IPTaxisTitleCheck
        '
        Me.IPTaxisTitleCheck.AutoSize = True
        Me.IPTaxisTitleCheck.Location = New System.Drawing.Point(250, 375)
        Me.IPTaxisTitleCheck.Name = "IPTaxisTitleCheck"
        Me.IPTaxisTitleCheck.TabIndex = 10
        Me.IPTaxisTitleCheck.Text = "Refractive Index axis title"
        '
        'PlotBtn
        '
        Me.PlotBtn.Location = New System.Drawing.Point(498, 320)
        Me.PlotBtn.Name = "PlotBtn"
        Me.PlotBtn.Size = New System.Drawing.Size(150, 33)
        Me.PlotBtn.TabIndex = 11
        Me.PlotBtn.Text = "Plot"
        Me.PlotBtn.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(498, 365)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(150, 33)
        Me.CancelBtn.TabIndex = 12
        Me.CancelBtn.Text = "Cancel"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'CreatePlot
        '
        Me.AcceptButton = Me.PlotBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 412)
        Me.Controls.Add(Me.BlockLabel)
        Me.Controls.Add(Me.BlockList)
        Me.Controls.Add(Me.YLabel)
        Me.Controls.Add(Me.YList)
        Me.Controls.Add(Me.XLabel)
        Me.Controls.Add(Me.XCombo)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.TitleText)
        Me.Controls.Add(Me.XaxisLabel)
        Me.Controls.Add(Me.XaxisText)
        Me.Controls.Add(Me.OLAllCheck)
        Me.Controls.Add(Me.OLIPCheck)
        Me.Controls.Add(Me.RMSYMCheck)
        Me.Controls.Add(Me.IPTYAxisCheck)
        Me.Controls.Add(Me.IPTLegendsCheck)
        Me.Controls.Add(Me.IPTaxisTitleCheck)
        Me.Controls.Add(Me.PlotBtn)
        Me.Controls.Add(Me.CancelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "CreatePlot"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create plot"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BlockLabel As System.Windows.Forms.Label
    Friend WithEvents BlockList As System.Windows.Forms.CheckedListBox
    Friend WithEvents YLabel As System.Windows.Forms.Label
    Friend WithEvents YList As System.Windows.Forms.CheckedListBox
    Friend WithEvents XLabel As System.Windows.Forms.Label
    Friend WithEvents XCombo As System.Windows.Forms.ComboBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents TitleText As System.Windows.Forms.TextBox
    Friend WithEvents XaxisLabel As System.Windows.Forms.Label
    Friend WithEvents XaxisText As System.Windows.Forms.TextBox
    Friend WithEvents OLAllCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OLIPCheck As System.Windows.Forms.CheckBox
    Friend WithEvents RMSYMCheck As System.Windows.Forms.CheckBox
    Friend WithEvents IPTYAxisCheck As System.Windows.Forms.CheckBox
    Friend WithEvents IPTLegendsCheck As System.Windows.Forms.CheckBox
    Friend WithEvents IPTaxisTitleCheck As System.Windows.Forms.CheckBox
    Friend WithEvents PlotBtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
End Class
