Imports System.Text
Imports AsHypoTrochoidGraph

Public Class OutputTests

    Private Shared ReadOnly Desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

    ''' <summary>
    ''' Single fails unless exactly one file matches, and the text is read as Shift_JIS.
    ''' </summary>
    Private Shared Function ReadDesktopFile(Pattern As String) As String
        Return File.ReadAllText(Directory.GetFiles(Desktop, Pattern).Single(), Encoding.GetEncoding("Shift_JIS"))
    End Function

    <Fact>
    Public Sub LogAndDebugFilesGetOneLineAPoint()
        Ui(Sub()
               ' 40 points with both outputs on; each flag is switched off again in the same Ui
               ' call so later tests write no files.
               DrawingTests.TypeValues("100", "60", "100", "0.1", "40")
               Form.CheckBoxLogOut.Checked = True
               ModuleInitialize.DebugoutFlag = True
               Form.ButtonStart.PerformClick()
               Form.CheckBoxLogOut.Checked = False
               ModuleInitialize.DebugoutFlag = False
           End Sub)
        Dim Log = ReadDesktopFile("AsHypoTrochoidGraph *LogOut.txt")
        Dim Debug = ReadDesktopFile("● AsHypoTrochoidGraph *DebugOut.txt")
        For N = 1 To 40
            ' Each point N from 1 to 40 must have its line in both files, with Rc, Rm and Rd as
            ' 100, 60, 100 in the log and Count 40 in the debug text.
            Assert.Contains("  ," & N & " ,100,60,100,", Log)
            Assert.Contains("DrawCount = " & N & "  Count = 40", Debug)
        Next
    End Sub

    <Fact>
    Public Sub DataOutWritesTheFavouriteLinesInShiftJis()
        Dim Saved = FavouriteTests.DrawData("100 , 60 , 100", 2)
        Ui(Sub()
               Global.AsHypoTrochoidGraph.My.Settings("DrawData12") = Saved
               ' With DataOut on, loading slot 12 writes the header and a Load line whose record
               ' equals the saved one and ends with CR LF.
               Form.CheckBoxDataOut.Checked = True
               Form.RadioButtonLoad.Checked = True
               ClickOn(Form.PictureBox12)
               Form.CheckBoxDataOut.Checked = False
           End Sub)
        Dim Data = ReadDesktopFile("AsHypoTrochoidGraph_DataOut.csv")
        Assert.Contains("   , Title , DrawData12 , Rc , Rm , Rd , Step , Count , Color1", Data)
        Assert.Contains("   , Load  , DrawData12 , " & Saved & vbCrLf, Data)
    End Sub

End Class
