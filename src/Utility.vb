Module Utility
    ''' <summary>
    ''' Appends to ArgList without clearing it; element 0 is the program path until removed. Returns
    ''' that path only when ReturnExecutionPath is set, otherwise Nothing.
    ''' </summary>
    Function GetCommandLineArgsAsList(ByVal ArgList As List(Of String), _
                                      Optional ByVal RemoveExecutionPath As Boolean = False, _
                                      Optional ByVal ReturnExecutionPath As Boolean = False) As String
        ArgList.AddRange(System.Environment.GetCommandLineArgs())
        Dim ExecutionPath As String = ArgList(0)
        If RemoveExecutionPath Then ArgList.RemoveAt(0)
        Return If(ReturnExecutionPath, ExecutionPath, Nothing)
    End Function
    ''' <summary>
    ''' Rewrites List in place. Item 0 is the whole ScriptData and is left as it is, unless it
    ''' names an existing script file. Items with spaces, other than ScriptData, are wrapped in
    ''' single quotes, with their own single quotes doubled, so PowerShell keeps them as one token;
    ''' a quoted script is run through PowerShell's call operator. A trailing double quote is
    ''' dropped from such an item because a quoted path ending in \" leaves a literal quote in
    ''' the parsed argument. The result ends with a space.
    ''' </summary>
    Function ConvertArgsListToString(ByRef List As List(Of String)) As String
        Dim ReturnValue As String = String.Empty
        For item As Integer = 0 To List.Count - 1 Step 1
            If (item > 0 OrElse IO.File.Exists(List(item))) AndAlso List(item).Contains(" ") Then
                If List(item).EndsWith("""") Then List(item) = List(item).Substring(0, List(item).Length - 1)
                List(item) = String.Format(If(item = 0, "& '{0}'", "'{0}'"), List(item).Replace("'", "''"))
            End If
            ReturnValue &= List(item) & " "
        Next
        Return ReturnValue
    End Function
End Module
