Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxInversion As CheckBox
    Friend WithEvents PictureBoxSizeChangeRightTurquoise_Black As PictureBox
    Friend WithEvents CheckBoxFullScreen As CheckBox
    Friend WithEvents TextBoxAdjust As TextBox
    Friend WithEvents LabelAdjust As Label
    Friend WithEvents GroupBoxSetting As GroupBox
    Friend WithEvents PictureBoxPointer As PictureBox
    Friend WithEvents GroupBoxCursorPointer As GroupBox
    Friend WithEvents RadioButtonCursorPointerUnused As RadioButton
    Friend WithEvents RadioButtonCursorPointerMika As RadioButton
    Friend WithEvents RadioButtonCursorPointerRiku As RadioButton
    Friend WithEvents RadioButtonCursorPointerAya As RadioButton
    Friend WithEvents RadioButtonCursorPointerPen As RadioButton
    Friend WithEvents LabelDivideByTen As Label
    Friend WithEvents RadioButtonOverlay As RadioButton
    Friend WithEvents TextBoxOverlay As TextBox
End Class
