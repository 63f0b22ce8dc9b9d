<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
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

    Public WithEvents PicIcon As System.Windows.Forms.PictureBox
    Public WithEvents LblCopyright As System.Windows.Forms.Label
    Public WithEvents LblVersion As System.Windows.Forms.Label
    Public WithEvents LblProduct As System.Windows.Forms.Label
    Public WithEvents LblTrademark As System.Windows.Forms.Label
    Public WithEvents LblFileName As System.Windows.Forms.Label
    Public WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents TxtComments As System.Windows.Forms.TextBox
    Public WithEvents BtnOK As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.PicIcon = New System.Windows.Forms.PictureBox()
    Me.BtnOK = New System.Windows.Forms.Button()
    Me.LblCopyright = New System.Windows.Forms.Label()
    Me.LblTrademark = New System.Windows.Forms.Label()
    Me.LblFileName = New System.Windows.Forms.Label()
    Me.LblVersion = New System.Windows.Forms.Label()
    Me.LblProduct = New System.Windows.Forms.Label()
    Me.LblTitle = New System.Windows.Forms.Label()
    Me.TxtComments = New System.Windows.Forms.TextBox()
    CType(Me.PicIcon, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PicIcon
    '
    Me.PicIcon.BackColor = System.Drawing.SystemColors.Control
    Me.PicIcon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.PicIcon.Cursor = System.Windows.Forms.Cursors.Default
    Me.PicIcon.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PicIcon.ForeColor = System.Drawing.SystemColors.ControlText
    Me.PicIcon.Location = New System.Drawing.Point(16, 8)
    Me.PicIcon.Name = "PicIcon"
    Me.PicIcon.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.PicIcon.Size = New System.Drawing.Size(68, 68)
    Me.PicIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PicIcon.TabIndex = 9
    Me.PicIcon.TabStop = False
    '
    'BtnOK
    '
    Me.BtnOK.BackColor = System.Drawing.SystemColors.Control
    Me.BtnOK.Cursor = System.Windows.Forms.Cursors.Default
    Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.BtnOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnOK.ForeColor = System.Drawing.SystemColors.ControlText
    Me.BtnOK.Location = New System.Drawing.Point(201, 208)
    Me.BtnOK.Name = "BtnOK"
    Me.BtnOK.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.BtnOK.Size = New System.Drawing.Size(36, 23)
    Me.BtnOK.TabIndex = 8
    Me.BtnOK.Text = "&Ok"
    Me.BtnOK.UseVisualStyleBackColor = False
    '
    'LblCopyright
    '
    Me.LblCopyright.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblCopyright.BackColor = System.Drawing.SystemColors.Control
    Me.LblCopyright.Cursor = System.Windows.Forms.Cursors.Default
    Me.LblCopyright.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCopyright.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCopyright.Location = New System.Drawing.Point(92, 81)
    Me.LblCopyright.Name = "LblCopyright"
    Me.LblCopyright.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.LblCopyright.Size = New System.Drawing.Size(330, 15)
    Me.LblCopyright.TabIndex = 13
    Me.LblCopyright.Text = "Copyright"
    '
    'LblTrademark
    '
    Me.LblTrademark.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblTrademark.BackColor = System.Drawing.SystemColors.Control
    Me.LblTrademark.Cursor = System.Windows.Forms.Cursors.Default
    Me.LblTrademark.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblTrademark.ForeColor = System.Drawing.Color.Black
    Me.LblTrademark.Location = New System.Drawing.Point(92, 95)
    Me.LblTrademark.Name = "LblTrademark"
    Me.LblTrademark.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.LblTrademark.Size = New System.Drawing.Size(330, 14)
    Me.LblTrademark.TabIndex = 10
    Me.LblTrademark.Text = "Trademark"
    '
    'LblFileName
    '
    Me.LblFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblFileName.BackColor = System.Drawing.SystemColors.Control
    Me.LblFileName.Cursor = System.Windows.Forms.Cursors.Default
    Me.LblFileName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblFileName.ForeColor = System.Drawing.Color.Black
    Me.LblFileName.Location = New System.Drawing.Point(92, 8)
    Me.LblFileName.Name = "LblFileName"
    Me.LblFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.LblFileName.Size = New System.Drawing.Size(330, 24)
    Me.LblFileName.TabIndex = 11
    Me.LblFileName.Text = "Application Title"
    '
    'LblVersion
    '
    Me.LblVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblVersion.BackColor = System.Drawing.SystemColors.Control
    Me.LblVersion.Cursor = System.Windows.Forms.Cursors.Default
    Me.LblVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblVersion.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblVersion.Location = New System.Drawing.Point(92, 67)
    Me.LblVersion.Name = "LblVersion"
    Me.LblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.LblVersion.Size = New System.Drawing.Size(330, 15)
    Me.LblVersion.TabIndex = 12
    Me.LblVersion.Text = "Version"
    '
    'LblProduct
    '
    Me.LblProduct.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblProduct.BackColor = System.Drawing.SystemColors.Control
    Me.LblProduct.Cursor = System.Windows.Forms.Cursors.Default
    Me.LblProduct.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblProduct.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblProduct.Location = New System.Drawing.Point(92, 53)
    Me.LblProduct.Name = "LblProduct"
    Me.LblProduct.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.LblProduct.Size = New System.Drawing.Size(330, 15)
    Me.LblProduct.TabIndex = 16
    Me.LblProduct.Text = "Product"
    '
    'LblTitle
    '
    Me.LblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LblTitle.BackColor = System.Drawing.SystemColors.Control
    Me.LblTitle.Cursor = System.Windows.Forms.Cursors.Default
    Me.LblTitle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblTitle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblTitle.Location = New System.Drawing.Point(92, 39)
    Me.LblTitle.Name = "LblTitle"
    Me.LblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.LblTitle.Size = New System.Drawing.Size(330, 15)
    Me.LblTitle.TabIndex = 17
    Me.LblTitle.Text = "Title"
    '
    'TxtComments
    '
    Me.TxtComments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TxtComments.BackColor = System.Drawing.SystemColors.Control
    Me.TxtComments.Location = New System.Drawing.Point(16, 112)
    Me.TxtComments.Multiline = True
    Me.TxtComments.Name = "TxtComments"
    Me.TxtComments.Size = New System.Drawing.Size(411, 80)
    Me.TxtComments.TabIndex = 18
    '
    'FrmAbout
    '
    Me.AcceptButton = Me.BtnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(439, 247)
    Me.Controls.Add(Me.TxtComments)
    Me.Controls.Add(Me.LblTitle)
    Me.Controls.Add(Me.LblProduct)
    Me.Controls.Add(Me.BtnOK)
    Me.Controls.Add(Me.LblCopyright)
    Me.Controls.Add(Me.LblTrademark)
    Me.Controls.Add(Me.LblFileName)
    Me.Controls.Add(Me.LblVersion)
    Me.Controls.Add(Me.PicIcon)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FrmAbout"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Form1"
    CType(Me.PicIcon, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

    End Sub
End Class
