' Part of the main form: it handles choosing a mouse pointer and switching into overlay mode. Each
' pointer handler loads a small embedded icon for the preview box and sets the form's cursor from
' a larger resource icon. It then stores the chosen name in TempPointerName and in the
' CursorPointerName setting. The overlay handler runs only while OverlayFlag is False; it empties
' the overlay buffer and disables load, save, clear and auto-value controls, and it enables only
' the thumbnails whose slot has saved draw data.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form dispose even if releasing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。

    Private Sub RadioButtonCursorPointerAya_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCursorPointerAya.CheckedChanged

        Dim asm = System.Reflection.Assembly.GetExecutingAssembly()
        ' The manifest name must match the embedded resource exactly, or GetManifestResourceStream
        ' yields no stream and the Bitmap cannot be built.
        Dim bmp As New System.Drawing.Bitmap(asm.GetManifestResourceStream("AsHypoTrochoidGraph.As_Aya_32.ico"))

        PictureBoxPointer.Image = bmp
        PictureBoxPointer.Visible = True

        ' The cursor is built from the icon resource's handle, so it uses a larger image than the
        ' preview.
        Me.Cursor = New Cursor(My.Resources.As_Aya_60.Handle)

        TempPointerName = "Aya"
        My.Settings("CursorPointerName") = TempPointerName
        LabelDivideByTen.Visible = True
        ' Moving focus to the close button takes it off the radio button.
        ButtonClose.Select()
    End Sub

    Private Sub RadioButtonCursorPointerMika_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCursorPointerMika.CheckedChanged

        Dim asm = System.Reflection.Assembly.GetExecutingAssembly()
        Dim bmp As New System.Drawing.Bitmap(asm.GetManifestResourceStream("AsHypoTrochoidGraph.As_Mika_32.ico"))

        PictureBoxPointer.Image = bmp
        PictureBoxPointer.Visible = True

        Me.Cursor = New Cursor(My.Resources.As_Mika_60.Handle)

        TempPointerName = "Mika"
        My.Settings("CursorPointerName") = TempPointerName
        LabelDivideByTen.Visible = True
        ButtonClose.Select()
    End Sub

    Private Sub RadioButtonCursorPointerRiku_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCursorPointerRiku.CheckedChanged

        Dim asm = System.Reflection.Assembly.GetExecutingAssembly()
        Dim bmp As New System.Drawing.Bitmap(asm.GetManifestResourceStream("AsHypoTrochoidGraph.As_Riku_32.ico"))

        PictureBoxPointer.Image = bmp
        PictureBoxPointer.Visible = True

        Me.Cursor = New Cursor(My.Resources.As_Riku_60.Handle)

        TempPointerName = "Riku"
        My.Settings("CursorPointerName") = TempPointerName
        LabelDivideByTen.Visible = True
        ButtonClose.Select()
    End Sub
    Private Sub RadioButtonOverlay_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonOverlay.CheckedChanged
        If OverlayFlag = False Then
            ' ReDim without Preserve drops earlier contents and leaves indices 0 to 10000, which
            ' is 10001 slots.
            ReDim OverlayArray(10000)
            RadioButtonLoad.Enabled = False
            RadioButtonSave.Enabled = False
            RadioButtonClear.Enabled = False
            GroupBoxAutoValue.Enabled = False
            GroupBoxFavorite.BackColor = Color.FromKnownColor(KnownColor.Control)
            RadioButtonCancel.Checked = True
            CheckBoxConvergenceStop.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            CheckBoxConvergenceStop.Text = "Convergence stop"
            OverlayIndex = -1
            LabelRemain.Text = ""
            For Part = 0 To PictureBoxArray.Length - 1
                ' Str puts a leading space before positive numbers, so Part 5 gives " 105" and
                ' Right keeps "05", which forms the key DrawData05.
                Bangou = Microsoft.VisualBasic.Strings.Right(Str(100 + Part), 2)
                If My.Settings("DrawData" & Bangou) = "" Then
                    PictureBoxArray(Part).Enabled = False
                    PictureBoxArray(Part).BorderStyle = BorderStyle.None
                Else
                    PictureBoxArray(Part).Enabled = True
                    PictureBoxArray(Part).BorderStyle = BorderStyle.Fixed3D
                End If
            Next
            TextBoxOverlay.Text = " Overlay number ="
            OverlayRepeatFlag = False
            LabelTickCount.Visible = False
        End If
    End Sub

End Class
