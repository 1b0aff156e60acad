Imports AsHypoTrochoidGraph

Public Class LibraryTests

    <Fact>
    Public Sub FolderResolutionIndentsEachFolderOfAPath()
        ' Each level after the first is indented by the fourth argument plus the fifth times its
        ' depth: 0 and 2 give 2 and 4 spaces, 1 and 3 give 4 and 7, and the prefix goes before the
        ' first line; a bare file name gets only the prefix.
        Assert.Equal("C:\a" & vbCrLf & "  \b" & vbCrLf & "    \c", FunctionFolderResolution.FuncFolderResolution("Test", "C:\a\b\c", "", 0, 2))
        Assert.Equal("T:\\server" & vbCrLf & "    \share" & vbCrLf & "       \dir", FunctionFolderResolution.FuncFolderResolution("Test", "\\server\share\dir", "T:", 1, 3))
        Assert.Equal("T:file.png", FunctionFolderResolution.FuncFolderResolution("Test", "file.png", "T:", 1, 3))
    End Sub

    <Fact>
    Public Sub ProgressGraphShowsEachDigitAsFourGlyphs()
        Try
            ModuleInitialize.AutoValueRepeatFlag = False
            ' Each digit becomes four glyphs of its binary value, 1 as ○○○●, 2 as ○○●○ and 9 as
            ' ●○○●; with the repeat flag on the glyphs are □ and ■.
            Assert.Equal("　○○○●　○○●○　●○○●　 129", FunctionProgressGraph.FuncProgressGraph("Test", "129"))
            ModuleInitialize.AutoValueRepeatFlag = True
            Assert.Equal("　□■■■　□■□■　 75", FunctionProgressGraph.FuncProgressGraph("Test", "75"))
        Finally
            ModuleInitialize.AutoValueRepeatFlag = False
        End Try
    End Sub

    <Fact>
    Public Sub MagnifyScalesAnImageAndRefusesNothingOrAnEmptyResult()
        Using Source As New Bitmap(200, 100)
            Using Result = FunctionMagnify.Magnify(Source, 0.5)
                Assert.Equal(New Size(100, 50), Result.Size)
            End Using
            ' At 0.001 the 200 x 100 image would shrink to nothing, and that throws
            ' ArgumentException.
            Assert.Throws(Of ArgumentException)(Function() FunctionMagnify.Magnify(Source, 0.001))
        End Using
        Assert.Throws(Of NullReferenceException)(Function() FunctionMagnify.Magnify(Nothing, 2))
    End Sub

End Class
