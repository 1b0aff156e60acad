' Declares the form's state fields. Option Strict means mixing its Integer, Single and Double
' fields needs explicit conversions.
Option Strict On
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Same value as Math.PI, so code in this class can write PI without the Math prefix.
    ''' </summary>
    Private Const PI As Double = Math.PI

    Private x As Integer
    Private y As Integer
    Private Rc As Single
    Private Rm As Single
    Private Rd As Single
    Private DrawStep As Single
    Private Count As Integer
    Private S As Double
    Private R As Single
    Private DrawData As String

    ''' <summary>
    ''' Public field, so code outside the form can replace the whole array as well as its elements.
    ''' </summary>
    Public PictureBoxArray As PictureBox()

    Private OverlayArrayMax As Integer
    Private OverlayCount As Integer

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

End Class
