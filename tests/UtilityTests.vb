''' <summary>
''' Checks that ConvertArgsListToString keeps item zero as given and single-quotes later items
''' containing spaces.
''' </summary>
Public Class UtilityTests
    <Fact>
    Public Sub ConvertArgsListToStringLeavesItemZeroAndQuotesLaterItemsWithSpaces()
        Dim Args As New List(Of String) From {"./job.ps1 -Name 'a b'", "-Dir", "C:\My Files\""", "plain"}
        Assert.Equal("./job.ps1 -Name 'a b' -Dir 'C:\My Files\' plain ", Utility.ConvertArgsListToString(Args))
    End Sub
End Class
