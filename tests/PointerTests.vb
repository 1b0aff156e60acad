''' <summary>
''' Checks the cursor pointer: each choice shows its picture and saves its text in the
''' CursorPointerName setting, while Unused hides it and saves an empty name. DrawAndWatch draws a
''' curve while recording every pointer move and every remain label text, so a test can see that the
''' pointer tracks the drawing point and how often the label is refreshed.
''' </summary>
Public Class PointerTests

    <Fact>
    Public Sub EachPointerShowsItsPictureAndIsSaved()
        Ui(Sub()
               For Each Choice In {Form.RadioButtonCursorPointerPen, Form.RadioButtonCursorPointerAya, Form.RadioButtonCursorPointerMika, Form.RadioButtonCursorPointerRiku}
                   Form.RadioButtonCursorPointerUnused.Checked = True
                   ' The picture is cleared first so NotNull proves this choice loaded one.
                   Form.PictureBoxPointer.Image = Nothing
                   Choice.Checked = True
                   Assert.NotNull(Form.PictureBoxPointer.Image)
                   Assert.True(Form.PictureBoxPointer.Visible)
                   Assert.Equal(Choice.Text, Global.AsHypoTrochoidGraph.My.Settings("CursorPointerName"))
               Next
               Form.RadioButtonCursorPointerUnused.Checked = True
               Assert.False(Form.PictureBoxPointer.Visible)
               Assert.Equal("", Global.AsHypoTrochoidGraph.My.Settings("CursorPointerName"))
           End Sub)
    End Sub

    ''' <summary>Draws 300 points with a refresh span of 50 and gives the pointer places and the remaining counts shown.</summary>
    Private Shared Sub DrawAndWatch(Pointer As RadioButton, Places As List(Of Point), Remains As List(Of String))
        Ui(Sub()
               DrawingTests.TypeValues("100", "60", "100", "0.1", "300")
               Pointer.Checked = True
               Form.CheckBoxRefresh.Checked = True
               Form.TextBoxRefreshSpan.Text = "50"
               Dim Moved As EventHandler = Sub() Places.Add(Form.PictureBoxPointer.Location)
               Dim Shown As EventHandler = Sub() Remains.Add(Form.LabelRemain.Text)
               AddHandler Form.PictureBoxPointer.LocationChanged, Moved
               AddHandler Form.LabelRemain.TextChanged, Shown
               Form.ButtonStart.PerformClick()
               ' Handlers come off in the same call, so only this drawing is recorded.
               RemoveHandler Form.PictureBoxPointer.LocationChanged, Moved
               RemoveHandler Form.LabelRemain.TextChanged, Shown
           End Sub)
    End Sub

    <Fact>
    Public Sub PointerFollowsTheDrawingPointAndRefreshesFiveTimesAsOften()
        Dim Places As New List(Of Point), Remains As New List(Of String)
        DrawAndWatch(Form.RadioButtonCursorPointerMika, Places, Remains)
        Dim Graph = Form.PictureBoxGraph.Location
        For Each N In {1, 150, 300}
            Dim P = DrawingTests.CurvePoint(100, 60, 100, 0.1, N)
            ' A pointer place is the curve point shifted by the canvas's own location on the form.
            Assert.Contains(New Point(P.X + Graph.X, P.Y + Graph.Y), Places)
        Next
        ' With a pointer the label shows 290, ten points in, so it refreshes every 50 / 5 = 10
        ' points; without one it shows 250 but never 290, every 50 points.
        Assert.Contains("290", Remains)
        Places.Clear() : Remains.Clear()
        DrawAndWatch(Form.RadioButtonCursorPointerUnused, Places, Remains)
        Assert.DoesNotContain("290", Remains)
        Assert.Contains("250", Remains)
    End Sub

End Class
