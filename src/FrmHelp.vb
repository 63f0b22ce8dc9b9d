Public Class FrmHelp
    Public Property HelpText As String
    Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOK.Click
        Me.Close()
    End Sub
    Private Sub FrmHelp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.LblHelp.Text = HelpText
        'Size the label and the form to the whole text, with the button centred below it...
        Me.LblHelp.Height = Me.LblHelp.GetPreferredSize(New Size(Me.LblHelp.Width, 0)).Height
        Me.ClientSize = New Size(Me.LblHelp.Width + Me.LblHelp.Left * 2, Me.LblHelp.Bottom + Me.BtnOK.Height * 2)
        Me.BtnOK.Top = Me.LblHelp.Bottom + Me.BtnOK.Height \ 2
        Me.BtnOK.Left = (Me.ClientSize.Width - Me.BtnOK.Width) \ 2
        RepositionTo.CenterScreen(Me)
    End Sub
End Class
