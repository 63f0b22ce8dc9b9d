''' <summary>
''' Opens the About and Help windows with no taskbar entry and checks what the user sees: the About
''' box's texts, which parts are visible and the icon size, and that the Help window shows its whole
''' text with the OK button below it.
''' </summary>
Public Class FormTests
    <Fact>
    Public Sub AboutBoxShowsAppInfoAndClosesUpOverHiddenLabels()
        Using About As New FrmAbout With {.ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterScreen}
            ' A Width and Height of 0 keep the icon's own 64 by 64 size, which the last assertion
            ' checks.
            About.PicIcon.Image = IconTools.CvtIconToImage(IconTools.GetEmbeddedIcon("PowershellRunner.PowerShell-Wizard.ico", New Size(64, 64)), 0, 0)
            About.Show()
            Assert.Equal("About PowershellRunner", About.Text)
            Assert.Equal("Version 3.2", About.LblVersion.Text)
            Assert.False(About.LblTrademark.Visible)
            Assert.True(About.TxtComments.Visible)
            Assert.Equal("Runs a PowerShell script with its parameters without a console window.", About.TxtComments.Text)
            Assert.True(About.BtnOK.Top > About.TxtComments.Bottom)
            Assert.Equal(New Size(64, 64), About.PicIcon.Image.Size)
        End Using
    End Sub

    <Fact>
    Public Sub HelpWindowShowsWholeTextCentred()
        ' Twenty wrapping paragraphs and a final CRLF line make the label grow well past one line.
        Dim Text As String = String.Join(vbLf & vbLf, Enumerable.Repeat("A paragraph of help that is long enough to wrap over more than one line of the window.", 20)) & vbCrLf & "Last line"
        Using Help As New FrmHelp With {.HelpText = Text, .StartPosition = FormStartPosition.Manual, .ShowInTaskbar = False}
            Help.Show()
            Assert.Equal(Text, Help.LblHelp.Text)
            ' Word-wrapped at the label's width, this measured height is the least the label needs
            ' to show all the text.
            Assert.True(Help.LblHelp.Height >= TextRenderer.MeasureText(Text, Help.LblHelp.Font, New Size(Help.LblHelp.Width, 0), TextFormatFlags.WordBreak).Height)
            Assert.True(Help.BtnOK.Top >= Help.LblHelp.Bottom AndAlso Help.BtnOK.Bottom <= Help.ClientSize.Height)
            ' Loading has already centred the window, so centring it again must leave it where it
            ' is.
            Dim Shown As Point = Help.Location
            RepositionTo.CenterScreen(Help)
            Assert.Equal(Shown, Help.Location)
        End Using
    End Sub
End Class
