<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHelp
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

    Public WithEvents LblHelp As System.Windows.Forms.Label
    Public WithEvents BtnOK As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.LblHelp = New System.Windows.Forms.Label()
    Me.BtnOK = New System.Windows.Forms.Button()
    Me.SuspendLayout()
    '
    'LblHelp
    '
    Me.LblHelp.BackColor = System.Drawing.SystemColors.Control
    Me.LblHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblHelp.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblHelp.Location = New System.Drawing.Point(16, 16)
    Me.LblHelp.Name = "LblHelp"
    Me.LblHelp.Size = New System.Drawing.Size(560, 240)
    Me.LblHelp.TabIndex = 0
    Me.LblHelp.UseMnemonic = False
    '
    'BtnOK
    '
    Me.BtnOK.BackColor = System.Drawing.SystemColors.Control
    Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.BtnOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnOK.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BtnOK.Name = "BtnOK"
    Me.BtnOK.Size = New System.Drawing.Size(36, 23)
    Me.BtnOK.TabIndex = 1
    Me.BtnOK.Text = "&Ok"
    Me.BtnOK.UseVisualStyleBackColor = False
    '
    'FrmHelp
    '
    Me.AcceptButton = Me.BtnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(592, 300)
    Me.Controls.Add(Me.LblHelp)
    Me.Controls.Add(Me.BtnOK)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FrmHelp"
    Me.ShowInTaskbar = False
    Me.Text = "PowershellRunner Help"
    Me.ResumeLayout(False)
    Me.PerformLayout()

    End Sub
End Class
