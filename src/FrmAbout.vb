''' <summary>
''' Shows an About dialog filled from the running assembly's file version resources through the
''' nested AppInfo class. On Load it hides empty product, trademark and comment fields and moves the
''' controls below them up to close the gaps. It then sizes the form, draws an etched rule above the
''' comments, centres the OK button and positions the form. ShowVersionSegments must be set before
''' the form loads, because Load reads it once.
''' </summary>
Public Class FrmAbout
    ''' <summary>
    ''' Number of version parts passed to GetVersion; the default 2 gives "Version major.minor".
    ''' </summary>
    Public Property ShowVersionSegments As Integer = 2
    Private Sub BtnOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnOK.Click
        Me.Close()
    End Sub
    Private Sub FrmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim AppInfo As New AppInfo
        Me.Text = "About " & AppInfo.Name
        Me.Icon = IconTools.GetEmbeddedIcon("PowershellRunner.Info_Black_Rim.ico", New Size(16, 16))
        Me.LblFileName.Text = AppInfo.Name
        Me.LblTitle.Text = AppInfo.Title
        ' The product label is hidden when the file's ProductName is empty after trimming, and
        ' that drives the layout shift below.
        Me.LblProduct.Text = AppInfo.Product : Me.LblProduct.Visible = Me.LblProduct.Text.Length > 0
        Me.LblVersion.Text = AppInfo.GetVersion(ShowVersionSegments)
        Me.LblCopyright.Text = AppInfo.Copyright
        Me.LblTrademark.Text = AppInfo.Trademark : Me.LblTrademark.Visible = Me.LblTrademark.Text.Length > 0
        ' Comment text already present in the text box is kept; the assembly's Comments value is
        ' used only when the box is empty.
        If Me.TxtComments.Text.Length = 0 Then Me.TxtComments.Text = AppInfo.Comments
        Me.TxtComments.Visible = Me.TxtComments.Text.Length > 0

        'Adjust Form Layout Based on Visible AppInfo....

        If Not Me.LblProduct.Visible Then
            ' These moves must run top to bottom as written: each control takes the old Top of the
            ' one above it, so reversing the order would read positions that were already
            ' overwritten.
            Me.BtnOK.Top = Me.TxtComments.Bottom + (Me.LblTrademark.Height * 0.5)
            Me.TxtComments.Top = Me.LblTrademark.Top + (Me.LblTrademark.Height * 0.5)
            Me.LblTrademark.Top = Me.LblCopyright.Top
            Me.LblCopyright.Top = Me.LblVersion.Top
            Me.LblVersion.Top = Me.LblProduct.Top
        End If
        ' When the product row was also removed, LblTrademark.Top has already moved up, so the
        ' comments move up two rows in total.
        If Not Me.LblTrademark.Visible Then
            Me.BtnOK.Top = Me.TxtComments.Bottom
            Me.TxtComments.Top = Me.LblTrademark.Top + (Me.LblTrademark.Height * 0.5)
        End If
        If Not Me.TxtComments.Visible Then Me.BtnOK.Top = Me.TxtComments.Top
        ' The height runs to the comments' bottom, or to their top when they are hidden, plus 3.75
        ' button heights. For example, bottom 200 and button height 23 give 200 + 86.25, stored as
        ' 286.
        Me.Height = IIf(Me.TxtComments.Visible, Me.TxtComments.Bottom, Me.TxtComments.Top) + (Me.BtnOK.Height * 3.75)
        'Additional Form Adjustments..
        Me.TxtComments.Top += 10
        ' A one-pixel black 3D label with a white label one pixel below it forms an etched
        ' separator line.
        Dim LblInfo3DLeft As New Label, LblInfo3DRight As New Label
        Me.Controls.Add(LblInfo3DLeft) : Me.Controls.Add(LblInfo3DRight)
        With LblInfo3DLeft
            .Size = New Size(Me.TxtComments.Width, 1) : .Top = Me.TxtComments.Top - 10 : .Left = Me.TxtComments.Left
            .BorderStyle = BorderStyle.Fixed3D : .BackColor = Color.Black : .Visible = True
        End With
        With LblInfo3DRight
            .Size = New Size(Me.TxtComments.Width, 1) : .Top = LblInfo3DLeft.Top + 1 : .Left = LblInfo3DLeft.Left
            .BorderStyle = BorderStyle.None : .BackColor = Color.White : .Visible = True
        End With
        Me.BtnOK.Left = (Me.Width - Me.BtnOK.Width) \ 2
        ' This final placement overrides the OK positions set earlier, so only the earlier Height
        ' calculation uses those values.
        If Me.TxtComments.Visible Then Me.BtnOK.Top = Me.TxtComments.Bottom + (Me.BtnOK.Height * 0.25) Else Me.BtnOK.Top = LblInfo3DRight.Top + (Me.BtnOK.Height * 0.5)
        ' The CenterParent branch below reads Owner, so a form without an owner falls back to
        ' screen centring.
        If Me.Owner Is Nothing And _
            Me.StartPosition = FormStartPosition.CenterParent Then _
            Me.StartPosition = FormStartPosition.CenterScreen
        Select Case Me.StartPosition
            Case FormStartPosition.CenterScreen
                ' Centres the form by hand within the primary screen's working area, because Load
                ' has already sized the form.
                Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) * 0.5
                Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) * 0.5
            Case FormStartPosition.CenterParent
                Me.Top = Me.Owner.Top + (Owner.Height * 0.5) - (Me.Height * 0.5)
                Me.Left = Me.Owner.Left + (Owner.Width * 0.5) - (Me.Width * 0.5)
        End Select
    End Sub

    '-- HELPER --
    'To be used by Command-Line Based Programs...
    Class AppInfo
        Property Title As String
        Property Name As String
        Property Product As String
        Property Location As String
        Property Company As String
        Property Copyright As String
        Property Trademark As String
        Property Comments As String

        Sub New()
            Me.Name = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name
            Me.Location = System.Reflection.Assembly.GetExecutingAssembly.Location
            Me.Title = System.Diagnostics.FileVersionInfo.GetVersionInfo(Me.Location).FileDescription.Trim
            Me.Product = System.Diagnostics.FileVersionInfo.GetVersionInfo(Me.Location).ProductName.Trim
            Me.Company = System.Diagnostics.FileVersionInfo.GetVersionInfo(Me.Location).CompanyName.Trim
            Me.Copyright = String.Format("Copyright {0} {1}, {2}", Chr(169), System.Diagnostics.FileVersionInfo.GetVersionInfo(Me.Location).LegalCopyright.Trim, Me.Company)
            Me.Trademark = System.Diagnostics.FileVersionInfo.GetVersionInfo(Me.Location).LegalTrademarks.Trim
            Me.Comments = System.Diagnostics.FileVersionInfo.GetVersionInfo(Me.Location).Comments.Trim
        End Sub

    Friend Function GetVersion(Optional ByVal NumberOfPartsToDisplay As Byte = 4) As String
            Dim ReturnInfo As String = "Version " & System.Diagnostics.FileVersionInfo.GetVersionInfo(Me.Location).FileMajorPart
            If NumberOfPartsToDisplay > 1 Then ReturnInfo &= "." & System.Diagnostics.FileVersionInfo.GetVersionInfo(Me.Location).FileMinorPart
            If NumberOfPartsToDisplay > 2 Then ReturnInfo &= "." & System.Diagnostics.FileVersionInfo.GetVersionInfo(Me.Location).FileBuildPart
            If NumberOfPartsToDisplay > 3 Then ReturnInfo &= "." & System.Diagnostics.FileVersionInfo.GetVersionInfo(Me.Location).FilePrivatePart
            Return ReturnInfo
        End Function
    End Class
End Class
