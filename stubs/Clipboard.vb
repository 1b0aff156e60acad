''' <summary>
''' Stand-in for the system clipboard's image round trip, compiled into the program. Under Mono on
''' X11, Clipboard.GetImage gives Nothing after Clipboard.SetImage in the same process, so
''' FormMain.ImageSave could not save what it copied. This class hands the image on to the system
''' clipboard, so the user's clipboard still gets the drawing, and gives back the image that was set.
''' </summary>
Friend Class Clipboard

    Private Shared ClipboardImage As Image

    Public Shared Sub SetImage(ByVal SetImageData As Image)
        ClipboardImage = SetImageData
        System.Windows.Forms.Clipboard.SetImage(SetImageData)
    End Sub

    Public Shared Function GetImage() As Image
        Return ClipboardImage
    End Function

End Class
