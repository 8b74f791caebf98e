Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlbNewSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlbNewSetup))
        Me.oWeb = New System.Windows.Forms.WebBrowser
        Me.cmdNext = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'oWeb
        '
        Me.oWeb.Location = New System.Drawing.Point(0, 0)
        Me.oWeb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.oWeb.Name = "oWeb"
        Me.oWeb.Size = New System.Drawing.Size(630, 405)
        Me.oWeb.TabIndex = 1
        Me.oWeb.Url = New System.Uri("", System.UriKind.Relative)
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Image = Global.EasyXMLEditorPro.My.Resources.Resources.Check
        Me.cmdNext.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.cmdNext.Location = New System.Drawing.Point(514, 411)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(91, 32)
        Me.cmdNext.TabIndex = 91
        Me.cmdNext.Text = "&Ok"
        Me.cmdNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'dlbNewSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 452)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.oWeb)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlbNewSetup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcome!!  Let's Get Started!"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents oWeb As System.Windows.Forms.WebBrowser
    Public WithEvents cmdNext As System.Windows.Forms.Button

End Class
