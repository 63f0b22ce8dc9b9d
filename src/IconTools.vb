Module IconTools
    ''' <summary>
    ''' Returns the icon of the named manifest resource of this assembly at the given size.
    ''' </summary>
    Function GetEmbeddedIcon(ByVal ResourceName As String, ByVal IconSize As Size) As Icon
        Using IconStream As System.IO.Stream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(ResourceName)
            Return New Icon(IconStream, IconSize)
        End Using
    End Function
    ''' <summary>
    ''' Returns the icon as an Image; a Width or Height of 0 keeps the icon's own.
    ''' </summary>
    Function CvtIconToImage(ByVal SourceIcon As Icon, ByVal Width As Integer, ByVal Height As Integer) As Image
        Return New Bitmap(SourceIcon.ToBitmap, If(Width = 0, SourceIcon.Width, Width), If(Height = 0, SourceIcon.Height, Height))
    End Function
End Module
