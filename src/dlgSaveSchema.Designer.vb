<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSaveSchema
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
        Me.RBInline = New System.Windows.Forms.RadioButton
        Me.RBXSD = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.butSaveData = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'RBInline
        '
        Me.RBInline.AutoSize = True
        Me.RBInline.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBInline.Location = New System.Drawing.Point(39, 35)
        Me.RBInline.Name = "RBInline"
        Me.RBInline.Size = New System.Drawing.Size(352, 21)
        Me.RBInline.TabIndex = 1
        Me.RBInline.TabStop = True
        Me.RBInline.Text = "Inline - Schema is Included in the XML File's Header"
        Me.RBInline.UseVisualStyleBackColor = True
        '
        'RBXSD
        '
        Me.RBXSD.AutoSize = True
        Me.RBXSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBXSD.Location = New System.Drawing.Point(39, 62)
        Me.RBXSD.Name = "RBXSD"
        Me.RBXSD.Size = New System.Drawing.Size(121, 21)
        Me.RBXSD.TabIndex = 2
        Me.RBXSD.TabStop = True
        Me.RBXSD.Text = "To an XSD File"
        Me.RBXSD.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(369, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "How do you want to save the Schema Definitions?"
        '
        'butSaveData
        '
        Me.butSaveData.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSaveData.Image = My.Resources.Resources.Check
        Me.butSaveData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butSaveData.Location = New System.Drawing.Point(335, 108)
        Me.butSaveData.Name = "butSaveData"
        Me.butSaveData.Size = New System.Drawing.Size(89, 32)
        Me.butSaveData.TabIndex = 40
        Me.butSaveData.Text = "Ok"
        Me.butSaveData.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butSaveData.UseVisualStyleBackColor = True
        '
        'dlgSaveSchema
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(436, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.butSaveData)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RBXSD)
        Me.Controls.Add(Me.RBInline)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSaveSchema"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Save Schema Definitions"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RBInline As System.Windows.Forms.RadioButton
    Friend WithEvents RBXSD As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents butSaveData As System.Windows.Forms.Button

End Class
