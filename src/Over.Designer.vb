<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Over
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
        Me.FromBox = New System.Windows.Forms.ListBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.RefText = New System.Windows.Forms.TextBox
        Me.remove = New System.Windows.Forms.Button
        Me.add = New System.Windows.Forms.Button
        Me.ToBox = New System.Windows.Forms.ListBox
        Me.Action = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FromBox
        '
        Me.FromBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromBox.FormattingEnabled = True
        Me.FromBox.ItemHeight = 20
        Me.FromBox.Location = New System.Drawing.Point(3, 141)
        Me.FromBox.Name = "FromBox"
        Me.FromBox.Size = New System.Drawing.Size(237, 324)
        Me.FromBox.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.RefText)
        Me.Panel1.Controls.Add(Me.remove)
        Me.Panel1.Controls.Add(Me.add)
        Me.Panel1.Controls.Add(Me.ToBox)
        Me.Panel1.Controls.Add(Me.FromBox)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(690, 473)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(450, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 18)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Reference File"
        '
        'RefText
        '
        Me.RefText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefText.Location = New System.Drawing.Point(450, 61)
        Me.RefText.Name = "RefText"
        Me.RefText.Size = New System.Drawing.Size(237, 26)
        Me.RefText.TabIndex = 3
        '
        'remove
        '
        Me.remove.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.remove.Location = New System.Drawing.Point(289, 318)
        Me.remove.Name = "remove"
        Me.remove.Size = New System.Drawing.Size(114, 33)
        Me.remove.TabIndex = 1
        Me.remove.Text = "Remove"
        Me.remove.UseVisualStyleBackColor = True
        '
        'add
        '
        Me.add.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.add.Location = New System.Drawing.Point(289, 250)
        Me.add.Name = "add"
        Me.add.Size = New System.Drawing.Size(114, 33)
        Me.add.TabIndex = 1
        Me.add.Text = "Add"
        Me.add.UseVisualStyleBackColor = True
        '
        'ToBox
        '
        Me.ToBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToBox.FormattingEnabled = True
        Me.ToBox.ItemHeight = 20
        Me.ToBox.Location = New System.Drawing.Point(450, 141)
        Me.ToBox.Name = "ToBox"
        Me.ToBox.Size = New System.Drawing.Size(237, 324)
        Me.ToBox.TabIndex = 0
        '
        'Action
        '
        Me.Action.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Action.Location = New System.Drawing.Point(720, 83)
        Me.Action.Name = "Action"
        Me.Action.Size = New System.Drawing.Size(163, 59)
        Me.Action.TabIndex = 2
        Me.Action.Text = "Compute Overlap integral"
        Me.Action.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel.Location = New System.Drawing.Point(720, 200)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(163, 46)
        Me.Cancel.TabIndex = 2
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'Over
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(905, 497)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Action)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Over"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Overlap"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FromBox As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents remove As System.Windows.Forms.Button
    Friend WithEvents add As System.Windows.Forms.Button
    Friend WithEvents ToBox As System.Windows.Forms.ListBox
    Friend WithEvents Action As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RefText As System.Windows.Forms.TextBox
End Class
