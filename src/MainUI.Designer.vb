<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainUI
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
        Me.layer = New System.Windows.Forms.Button
        Me.IndexProf = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateNewInputFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditSelectedInputFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewSelectedInputFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewSelectedOutputFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EvaluateInputFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GenerateLayerInformationForSELECTEDInputFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GenerateIndexProfileForSELECTEDInputFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CalculateOverlapIntegralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BriefSummaryOfDBFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutWaveguideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UsersGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RfrIpt = New System.Windows.Forms.Button
        Me.IptBox = New System.Windows.Forms.ListBox
        Me.RfrOpt = New System.Windows.Forms.Button
        Me.OptBox = New System.Windows.Forms.ListBox
        Me.LogBox = New System.Windows.Forms.ListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditSELECTEDFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateNewInputFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteSELECTEDInputFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MOVEDELETERENAMEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PlotSELECTEDFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OLSlctfiles = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewSELECTEDFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteSelectedOutputFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CalculateOverlapIntegralToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MOVERENAMEDELETEOutputFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.eval = New System.Windows.Forms.Button
        Me.GetNum = New System.Windows.Forms.Button
        Me.OVLP = New System.Windows.Forms.Button
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'layer
        '
        Me.layer.Location = New System.Drawing.Point(154, 4)
        Me.layer.Margin = New System.Windows.Forms.Padding(4)
        Me.layer.Name = "layer"
        Me.layer.Size = New System.Drawing.Size(142, 36)
        Me.layer.TabIndex = 1
        Me.layer.Text = "Layer >>"
        Me.layer.UseVisualStyleBackColor = True
        '
        'IndexProf
        '
        Me.IndexProf.Location = New System.Drawing.Point(4, 57)
        Me.IndexProf.Margin = New System.Windows.Forms.Padding(4)
        Me.IndexProf.Name = "IndexProf"
        Me.IndexProf.Size = New System.Drawing.Size(142, 35)
        Me.IndexProf.TabIndex = 1
        Me.IndexProf.Text = "Index Profile >>"
        Me.IndexProf.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(9, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(884, 31)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewInputFileToolStripMenuItem, Me.EditSelectedInputFileToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(50, 25)
        Me.FileToolStripMenuItem.Text = " File"
        '
        'CreateNewInputFileToolStripMenuItem
        '
        Me.CreateNewInputFileToolStripMenuItem.Name = "CreateNewInputFileToolStripMenuItem"
        Me.CreateNewInputFileToolStripMenuItem.Size = New System.Drawing.Size(236, 26)
        Me.CreateNewInputFileToolStripMenuItem.Text = "Create New Input File"
        '
        'EditSelectedInputFileToolStripMenuItem
        '
        Me.EditSelectedInputFileToolStripMenuItem.Name = "EditSelectedInputFileToolStripMenuItem"
        Me.EditSelectedInputFileToolStripMenuItem.Size = New System.Drawing.Size(236, 26)
        Me.EditSelectedInputFileToolStripMenuItem.Text = "Edit Selected Input File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(236, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewSelectedInputFileToolStripMenuItem, Me.ViewSelectedOutputFileToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(56, 25)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'ViewSelectedInputFileToolStripMenuItem
        '
        Me.ViewSelectedInputFileToolStripMenuItem.Name = "ViewSelectedInputFileToolStripMenuItem"
        Me.ViewSelectedInputFileToolStripMenuItem.Size = New System.Drawing.Size(257, 26)
        Me.ViewSelectedInputFileToolStripMenuItem.Text = "View Selected Input File"
        '
        'ViewSelectedOutputFileToolStripMenuItem
        '
        Me.ViewSelectedOutputFileToolStripMenuItem.Name = "ViewSelectedOutputFileToolStripMenuItem"
        Me.ViewSelectedOutputFileToolStripMenuItem.Size = New System.Drawing.Size(257, 26)
        Me.ViewSelectedOutputFileToolStripMenuItem.Text = "View Selected Output File"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EvaluateInputFileToolStripMenuItem, Me.GenerateLayerInformationForSELECTEDInputFileToolStripMenuItem, Me.GenerateIndexProfileForSELECTEDInputFileToolStripMenuItem, Me.CalculateOverlapIntegralToolStripMenuItem, Me.BriefSummaryOfDBFileToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(59, 25)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'EvaluateInputFileToolStripMenuItem
        '
        Me.EvaluateInputFileToolStripMenuItem.Name = "EvaluateInputFileToolStripMenuItem"
        Me.EvaluateInputFileToolStripMenuItem.Size = New System.Drawing.Size(463, 26)
        Me.EvaluateInputFileToolStripMenuItem.Text = "Evaluate SELECTED Input File >>"
        '
        'GenerateLayerInformationForSELECTEDInputFileToolStripMenuItem
        '
        Me.GenerateLayerInformationForSELECTEDInputFileToolStripMenuItem.Name = "GenerateLayerInformationForSELECTEDInputFileToolStripMenuItem"
        Me.GenerateLayerInformationForSELECTEDInputFileToolStripMenuItem.Size = New System.Drawing.Size(463, 26)
        Me.GenerateLayerInformationForSELECTEDInputFileToolStripMenuItem.Text = "Generate Layer Information for SELECTED Input File >>"
        '
        'GenerateIndexProfileForSELECTEDInputFileToolStripMenuItem
        '
        Me.GenerateIndexProfileForSELECTEDInputFileToolStripMenuItem.Name = "GenerateIndexProfileForSELECTEDInputFileToolStripMenuItem"
        Me.GenerateIndexProfileForSELECTEDInputFileToolStripMenuItem.Size = New System.Drawing.Size(463, 26)
        Me.GenerateIndexProfileForSELECTEDInputFileToolStripMenuItem.Text = "Generate Index Profile for SELECTED Input File >>"
        '
        'CalculateOverlapIntegralToolStripMenuItem
        '
        Me.CalculateOverlapIntegralToolStripMenuItem.Name = "CalculateOverlapIntegralToolStripMenuItem"
        Me.CalculateOverlapIntegralToolStripMenuItem.Size = New System.Drawing.Size(463, 26)
        Me.CalculateOverlapIntegralToolStripMenuItem.Text = "Calculate Overlap Integral >>"
        '
        'BriefSummaryOfDBFileToolStripMenuItem
        '
        Me.BriefSummaryOfDBFileToolStripMenuItem.Name = "BriefSummaryOfDBFileToolStripMenuItem"
        Me.BriefSummaryOfDBFileToolStripMenuItem.Size = New System.Drawing.Size(463, 26)
        Me.BriefSummaryOfDBFileToolStripMenuItem.Text = "Brief Summary of .db File >>"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutWaveguideToolStripMenuItem, Me.UsersGuideToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(54, 25)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutWaveguideToolStripMenuItem
        '
        Me.AboutWaveguideToolStripMenuItem.Name = "AboutWaveguideToolStripMenuItem"
        Me.AboutWaveguideToolStripMenuItem.Size = New System.Drawing.Size(204, 26)
        Me.AboutWaveguideToolStripMenuItem.Text = "About Waveguide"
        '
        'UsersGuideToolStripMenuItem
        '
        Me.UsersGuideToolStripMenuItem.Name = "UsersGuideToolStripMenuItem"
        Me.UsersGuideToolStripMenuItem.Size = New System.Drawing.Size(204, 26)
        Me.UsersGuideToolStripMenuItem.Text = "Documentation"
        '
        'RfrIpt
        '
        Me.RfrIpt.Location = New System.Drawing.Point(108, 301)
        Me.RfrIpt.Margin = New System.Windows.Forms.Padding(4)
        Me.RfrIpt.Name = "RfrIpt"
        Me.RfrIpt.Size = New System.Drawing.Size(242, 34)
        Me.RfrIpt.TabIndex = 5
        Me.RfrIpt.Text = "Refresh input file list"
        Me.RfrIpt.UseVisualStyleBackColor = True
        '
        'IptBox
        '
        Me.IptBox.FormattingEnabled = True
        Me.IptBox.ItemHeight = 18
        Me.IptBox.Location = New System.Drawing.Point(5, 24)
        Me.IptBox.Margin = New System.Windows.Forms.Padding(4)
        Me.IptBox.Name = "IptBox"
        Me.IptBox.Size = New System.Drawing.Size(460, 256)
        Me.IptBox.Sorted = True
        Me.IptBox.TabIndex = 2
        '
        'RfrOpt
        '
        Me.RfrOpt.Location = New System.Drawing.Point(147, 301)
        Me.RfrOpt.Margin = New System.Windows.Forms.Padding(4)
        Me.RfrOpt.Name = "RfrOpt"
        Me.RfrOpt.Size = New System.Drawing.Size(242, 34)
        Me.RfrOpt.TabIndex = 5
        Me.RfrOpt.Text = "Refresh output file list"
        Me.RfrOpt.UseVisualStyleBackColor = True
        '
        'OptBox
        '
        Me.OptBox.FormattingEnabled = True
        Me.OptBox.ItemHeight = 18
        Me.OptBox.Location = New System.Drawing.Point(5, 24)
        Me.OptBox.Margin = New System.Windows.Forms.Padding(4)
        Me.OptBox.Name = "OptBox"
        Me.OptBox.Size = New System.Drawing.Size(460, 256)
        Me.OptBox.TabIndex = 3
        '
        'LogBox
        '
        Me.LogBox.FormattingEnabled = True
        Me.LogBox.ItemHeight = 18
        Me.LogBox.Items.AddRange(New Object() {"This will display a log of the EVALUATE, LAYER and PROFILE commands."})
        Me.LogBox.Location = New System.Drawing.Point(8, 380)
        Me.LogBox.Name = "LogBox"
        Me.LogBox.Size = New System.Drawing.Size(1240, 256)
        Me.LogBox.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.IptBox)
        Me.GroupBox1.Controls.Add(Me.RfrIpt)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(470, 340)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Input File"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OptBox)
        Me.GroupBox2.Controls.Add(Me.RfrOpt)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(785, 35)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(470, 340)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Output Files"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditSELECTEDFileToolStripMenuItem, Me.CreateNewInputFileToolStripMenuItem1, Me.DeleteSELECTEDInputFileToolStripMenuItem, Me.MOVEDELETERENAMEToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(216, 92)
        '
        'EditSELECTEDFileToolStripMenuItem
        '
        Me.EditSELECTEDFileToolStripMenuItem.Name = "EditSELECTEDFileToolStripMenuItem"
        Me.EditSELECTEDFileToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.EditSELECTEDFileToolStripMenuItem.Text = "Edit SELECTED Input File"
        '
        'CreateNewInputFileToolStripMenuItem1
        '
        Me.CreateNewInputFileToolStripMenuItem1.Name = "CreateNewInputFileToolStripMenuItem1"
        Me.CreateNewInputFileToolStripMenuItem1.Size = New System.Drawing.Size(215, 22)
        Me.CreateNewInputFileToolStripMenuItem1.Text = "Create New Input File"
        '
        'DeleteSELECTEDInputFileToolStripMenuItem
        '
        Me.DeleteSELECTEDInputFileToolStripMenuItem.Name = "DeleteSELECTEDInputFileToolStripMenuItem"
        Me.DeleteSELECTEDInputFileToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.DeleteSELECTEDInputFileToolStripMenuItem.Text = "Delete SELECTED Input File"
        '
        'MOVEDELETERENAMEToolStripMenuItem
        '
        Me.MOVEDELETERENAMEToolStripMenuItem.Name = "MOVEDELETERENAMEToolStripMenuItem"
        Me.MOVEDELETERENAMEToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.MOVEDELETERENAMEToolStripMenuItem.Text = "Move Input File"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlotSELECTEDFileToolStripMenuItem, Me.OLSlctfiles, Me.ViewSELECTEDFileToolStripMenuItem, Me.DeleteSelectedOutputFileToolStripMenuItem, Me.CalculateOverlapIntegralToolStripMenuItem1, Me.MOVERENAMEDELETEOutputFileToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(218, 158)
        '
        'PlotSELECTEDFileToolStripMenuItem
        '
        Me.PlotSELECTEDFileToolStripMenuItem.Name = "PlotSELECTEDFileToolStripMenuItem"
        Me.PlotSELECTEDFileToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.PlotSELECTEDFileToolStripMenuItem.Text = "Plot SELECTED Output File"
        '
        'OLSlctfiles
        '
        Me.OLSlctfiles.Name = "OLSlctfiles"
        Me.OLSlctfiles.Size = New System.Drawing.Size(217, 22)
        Me.OLSlctfiles.Text = "Overlay SELECTED Field "
        '
        'ViewSELECTEDFileToolStripMenuItem
        '
        Me.ViewSELECTEDFileToolStripMenuItem.Name = "ViewSELECTEDFileToolStripMenuItem"
        Me.ViewSELECTEDFileToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.ViewSELECTEDFileToolStripMenuItem.Text = "View SELECTED Output File"
        '
        'DeleteSelectedOutputFileToolStripMenuItem
        '
        Me.DeleteSelectedOutputFileToolStripMenuItem.Name = "DeleteSelectedOutputFileToolStripMenuItem"
        Me.DeleteSelectedOutputFileToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.DeleteSelectedOutputFileToolStripMenuItem.Text = "Delete Selected Output File"
        '
        'CalculateOverlapIntegralToolStripMenuItem1
        '
        Me.CalculateOverlapIntegralToolStripMenuItem1.Name = "CalculateOverlapIntegralToolStripMenuItem1"
        Me.CalculateOverlapIntegralToolStripMenuItem1.Size = New System.Drawing.Size(217, 22)
        Me.CalculateOverlapIntegralToolStripMenuItem1.Text = "Calculate Overlap Integral"
        '
        'MOVERENAMEDELETEOutputFileToolStripMenuItem
        '
        Me.MOVERENAMEDELETEOutputFileToolStripMenuItem.Name = "MOVERENAMEDELETEOutputFileToolStripMenuItem"
        Me.MOVERENAMEDELETEOutputFileToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.MOVERENAMEDELETEOutputFileToolStripMenuItem.Text = "MOVE Output File"
        '
        'Timer1
        '
        '
        'eval
        '
        Me.eval.Location = New System.Drawing.Point(4, 4)
        Me.eval.Margin = New System.Windows.Forms.Padding(4)
        Me.eval.Name = "eval"
        Me.eval.Size = New System.Drawing.Size(142, 36)
        Me.eval.TabIndex = 1
        Me.eval.Text = "Evaluate >>"
        Me.eval.UseVisualStyleBackColor = True
        '
        'GetNum
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.GetNum, 2)
        Me.GetNum.Location = New System.Drawing.Point(3, 109)
        Me.GetNum.Name = "GetNum"
        Me.GetNum.Size = New System.Drawing.Size(293, 35)
        Me.GetNum.TabIndex = 10
        Me.GetNum.Text = "Brief Summary of .db File >>"
        Me.GetNum.UseVisualStyleBackColor = True
        '
        'OVLP
        '
        Me.OVLP.AutoSize = True
        Me.OVLP.Location = New System.Drawing.Point(153, 56)
        Me.OVLP.Name = "OVLP"
        Me.OVLP.Size = New System.Drawing.Size(144, 36)
        Me.OVLP.TabIndex = 11
        Me.OVLP.Text = "Overlap Integral >>"
        Me.OVLP.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.eval, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OVLP, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GetNum, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.IndexProf, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.layer, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(482, 123)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(300, 159)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'MainUI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(884, 644)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LogBox)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MainUI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Waveguide_3 by BRIDERIO"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents layer As System.Windows.Forms.Button
    Friend WithEvents IndexProf As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewInputFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSelectedInputFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewSelectedInputFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewSelectedOutputFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EvaluateInputFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateLayerInformationForSELECTEDInputFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateIndexProfileForSELECTEDInputFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculateOverlapIntegralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutWaveguideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsersGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RfrIpt As System.Windows.Forms.Button
    Friend WithEvents RfrOpt As System.Windows.Forms.Button
    Friend WithEvents OptBox As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditSELECTEDFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MOVEDELETERENAMEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewInputFileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PlotSELECTEDFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewSELECTEDFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MOVERENAMEDELETEOutputFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents eval As System.Windows.Forms.Button
    Friend WithEvents GetNum As System.Windows.Forms.Button
    Friend WithEvents OVLP As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BriefSummaryOfDBFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OLSlctfiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteSELECTEDInputFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculateOverlapIntegralToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteSelectedOutputFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IptBox As System.Windows.Forms.ListBox
    Friend WithEvents LogBox As System.Windows.Forms.ListBox
End Class
