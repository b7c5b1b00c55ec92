<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Plot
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
        Me.WGgraph = New ZedGraph.ZedGraphControl
        Me.save = New System.Windows.Forms.Button
        Me.cancel = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'WGgraph
        '
        Me.WGgraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WGgraph.Location = New System.Drawing.Point(26, 49)
        Me.WGgraph.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WGgraph.Name = "WGgraph"
        Me.WGgraph.ScrollGrace = 0
        Me.WGgraph.ScrollMaxX = 0
        Me.WGgraph.ScrollMaxY = 0
        Me.WGgraph.ScrollMaxY2 = 0
        Me.WGgraph.ScrollMinX = 0
        Me.WGgraph.ScrollMinY = 0
        Me.WGgraph.ScrollMinY2 = 0
        Me.WGgraph.Size = New System.Drawing.Size(1200, 650)
        Me.WGgraph.TabIndex = 0
        '
        'save
        '
        Me.save.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.save.Location = New System.Drawing.Point(26, 7)
        Me.save.Name = "save"
        Me.save.Size = New System.Drawing.Size(81, 33)
        Me.save.TabIndex = 1
        Me.save.Text = "Save"
        Me.save.UseVisualStyleBackColor = True
        '
        'cancel
        '
        Me.cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancel.Location = New System.Drawing.Point(133, 8)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(81, 33)
        Me.cancel.TabIndex = 1
        Me.cancel.Text = "Cancel"
        Me.cancel.UseVisualStyleBackColor = True
        '
        'Plot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(836, 510)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.save)
        Me.Controls.Add(Me.WGgraph)
        Me.Name = "Plot"
        Me.Text = "Plot"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WGgraph As ZedGraph.ZedGraphControl
    Friend WithEvents save As System.Windows.Forms.Button
    Friend WithEvents cancel As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
