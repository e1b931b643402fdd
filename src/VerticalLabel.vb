Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D

<ToolboxBitmap(GetType(VerticalLabel), "Varticallabel.ico")> _
Public Class VerticalLabel

    Private labelText As String
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ' Paint Our Text Vertically
    Protected Overrides Sub OnPaint( _
        ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim myPen As Pen
        Dim myBrush As SolidBrush
        Dim eraseColor As Color

        myPen = New Pen(eraseColor, 0)
        myBrush = New SolidBrush(eraseColor)

        Dim textBrush As New SolidBrush(Me.ForeColor)

        Call MyBase.OnPaint(e)

        ' The origin moves to the bottom-left corner and turns 270 degrees, so text runs bottom to
        ' top and x is measured up the height; height 100 and text width 40 start the text 30 up.
        Dim cW, cH As Single
        cW = Me.Size.Width
        cH = Me.Size.Height

        ' Erase control
        e.Graphics.DrawRectangle(myPen, 0, 0, cW, cH)
        e.Graphics.FillRectangle(myBrush, 0, 0, cW, cH)

        ' Specify The Translation
        e.Graphics.TranslateTransform(0, cH)

        ' Specify The Rotation
        e.Graphics.RotateTransform(270)

        ' Measure the size of labeltext
        Dim ss As SizeF = e.Graphics.MeasureString(Me.labelText, Me.Font)

        ' Draw labeltext vertically centered
        e.Graphics.DrawString(Me.labelText, Me.Font, textBrush, (cH - ss.Width) / 2, 0)
        myPen.Dispose()
        myBrush.Dispose()
        textBrush.Dispose()

    End Sub
    ''' <summary>
    ''' Drawing depends on the height, so every resize repaints.
    ''' </summary>
    Private Sub VerticalLabel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.Invalidate()

    End Sub
    <Category("Verticallabel"), Description("Text is displayed vertiaclly in container")> _
    Public Overrides Property Text() As String
        Get
            Return If(Me.labelText, String.Empty)
        End Get
        Set(ByVal Value As String)
            ' Text lives in labelText, not the base Text, so each set must repaint.
            Me.labelText = Value
            ' call Invalidate method to repaint the control
            Me.Invalidate()
        End Set

    End Property

End Class
