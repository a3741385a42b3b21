<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmfirstrun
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
        Me.lblfirstrun = New System.Windows.Forms.Label()
        Me.lbldefaultsetup = New System.Windows.Forms.Label()
        Me.btncontinue = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblfirstrun
        '
        Me.lblfirstrun.AutoSize = True
        Me.lblfirstrun.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfirstrun.Location = New System.Drawing.Point(12, 20)
        Me.lblfirstrun.Name = "lblfirstrun"
        Me.lblfirstrun.Size = New System.Drawing.Size(330, 15)
        Me.lblfirstrun.TabIndex = 0
        Me.lblfirstrun.Text = "Setting up Right-Click Extender for first use, please wait..."
        Me.lblfirstrun.Visible = False
        '
        'lbldefaultsetup
        '
        Me.lbldefaultsetup.AutoSize = True
        Me.lbldefaultsetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldefaultsetup.Location = New System.Drawing.Point(12, 45)
        Me.lbldefaultsetup.Name = "lbldefaultsetup"
        Me.lbldefaultsetup.Size = New System.Drawing.Size(330, 15)
        Me.lbldefaultsetup.TabIndex = 1
        Me.lbldefaultsetup.Text = "A default backup of your registry has been made."
        Me.lbldefaultsetup.Visible = False
        '
        'btncontinue
        '
        Me.btncontinue.Enabled = False
        Me.btncontinue.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btncontinue.Location = New System.Drawing.Point(267, 75)
        Me.btncontinue.Name = "btncontinue"
        Me.btncontinue.Size = New System.Drawing.Size(75, 23)
        Me.btncontinue.TabIndex = 2
        Me.btncontinue.Text = "Continue"
        Me.btncontinue.UseVisualStyleBackColor = True
        '
        'frmfirstrun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(354, 110)
        Me.Controls.Add(Me.btncontinue)
        Me.Controls.Add(Me.lbldefaultsetup)
        Me.Controls.Add(Me.lblfirstrun)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmfirstrun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Right-Click Extender v2"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblfirstrun As System.Windows.Forms.Label
    Friend WithEvents lbldefaultsetup As System.Windows.Forms.Label
    Friend WithEvents btncontinue As System.Windows.Forms.Button
End Class
