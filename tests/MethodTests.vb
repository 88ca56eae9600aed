Imports Utility.Method

Public Class MethodTests

    ''' <summary>
    ''' TryParse leaves the value at 0 when it fails, so blank text and letters read 0, while a
    ''' leading minus parses as negative.
    ''' </summary>
    <Theory>
    <InlineData("640", 640)>
    <InlineData("", 0)>
    <InlineData("abc", 0)>
    <InlineData("-5", -5)>
    Public Sub CIntegerReadsTheWholeNumberOrZero(sText As String, iExpected As Integer)
        Assert.Equal(iExpected, CInteger(sText))
    End Sub

    <Fact>
    Public Sub VerifyDirectoryNeedsAnExistingFolder()
        Assert.True(VerifyDirectory(IO.Path.GetTempPath()))
        ' A random name under the temp path surely names no existing folder.
        Assert.False(VerifyDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())))
        Assert.False(VerifyDirectory(""))
    End Sub

End Class
