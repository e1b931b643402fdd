''' <summary>
''' A user control that draws a knob image rotated over a background image and turns mouse drags and
''' wheel turns into a rotation in 30-degree steps. The angle field is the shared state: the wheel
''' and drag handlers write it, OnPaint draws from it, and the value property exposes it as a step
''' count. A drag runs from MouseDown, which records the starting knob and mouse angles, through
''' MouseMove, which applies the change, to MouseUp, which ends it. When haslimits is True, the
''' angle is held between min_ang and max_ang before it is snapped. The BufferRefresh timer repaints
''' the control on every tick.
''' </summary>
Public Class RotaryKnob
    Private angle As Integer
    Private maxangle As Integer
    Private minangle As Integer
    Dim locked As Boolean = False
    Dim melocked As Boolean = False
    Private knobismoving As Boolean = False
    Private mouseangle As Integer
    Private curmouseangle As Integer
    Private knobstartangle As Integer
    Private oldmouseangle As Integer
    Private knob As Bitmap
    Public Event ValueChanged(ByVal Value As Integer)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
    End Sub

    Public Property value() As Integer
        Get
            ' Floor rounds down, so an angle of 75 gives 2 and an angle of -45 gives -2.
            Return Math.Floor(angle / 30)
        End Get
        Set(ByVal value As Integer)
            ' This setter does not check the limits, so a value of 4 sets the angle to 120 even
            ' when haslimits is True.
            angle = value * 30
            Invalidate()
        End Set
    End Property
    Public Property haslimits() As Boolean
        Get
            Return locked
        End Get
        Set(ByVal value As Boolean)
            locked = value
        End Set
    End Property
    Public Property cur_ang() As Integer
        Get
            Return angle
        End Get
        Set(ByVal value As Integer)
            ' The maximum is checked before the minimum, so if min_ang is above max_ang the result
            ' is always min_ang.
            If locked = True Then
                If value > maxangle Then value = maxangle

                If value < minangle Then value = minangle

            End If
            angle = value


        End Set
    End Property
    Public Property max_ang() As Integer
        Get
            Return maxangle
        End Get
        Set(ByVal value As Integer)

            maxangle = value

        End Set
    End Property
    Public Property min_ang() As Integer
        Get
            Return minangle
        End Get
        Set(ByVal value As Integer)

            minangle = value

        End Set
    End Property
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Each read of an ImageList image is a new copy, and the timer repaints many times a second,
        ' so the copies are used as they are and released: the back now, the knob at the next paint.
        If Me.knob IsNot Nothing Then Me.knob.Dispose()
        Me.knob = ImageList1.Images.Item("Knob")

        Using back As Image = ImageList1.Images.Item("Back")
            e.Graphics.DrawImage(back, 0, 0)
        End Using
        e.Graphics.ResetTransform()
        ' The knob turns about the fixed point (50, 50) whatever the control's size, and it is
        ' drawn offset by half its size so that its centre sits on that point.
        e.Graphics.TranslateTransform(50, 50)
        e.Graphics.RotateTransform(Me.angle)
        e.Graphics.DrawImage(knob, -knob.Width \ 2, -knob.Height \ 2)
    End Sub


    Private Sub BufferRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BufferRefresh.Tick
        Me.Refresh()
        Call EnableDoubleBuffering()
    End Sub
    ' Turn on flicker free drawing for this control,
    ' using double buffering.
    Public Sub EnableDoubleBuffering()
        ' Set the value of the double-buffering style bits to true.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer Or _
                    ControlStyles.UserPaint Or _
                    ControlStyles.AllPaintingInWmPaint, _
                    True)
        Me.UpdateStyles()
    End Sub
    Private Sub RotaryKnob_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Dim h As Integer = Me.Width / 2
        Dim k As Integer = Me.Height / 2
        If knobismoving = False Then
            knobstartangle = cur_ang
            ' Atan2 in degrees gives -180 to 180, so adding 180 maps it to 0 to 360. Screen y
            ' grows downward, so this angle grows clockwise, matching RotateTransform.
            mouseangle = Math.Atan2(e.Y - k, e.X - h) * (180 / Math.PI) + 180
            knobismoving = True

        End If
        ' When melocked is True, the drag state is cleared at once, so MouseMove ignores the
        ' motion.
        If melocked = True Then knobismoving = False
    End Sub
    Private Sub RotaryKnob_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        Dim h As Integer
        Dim k As Integer
        Dim x1 As Integer




        If knobismoving = True Then


            h = Me.Width / 2
            k = Me.Height / 2
            x1 = Math.Atan2(e.Y - k, e.X - h) * (180 / Math.PI) + 180
            curmouseangle = x1 - mouseangle
            ' The knob keeps its starting angle plus how far the mouse has swept around the centre
            ' since MouseDown.
            angle = knobstartangle + curmouseangle


            If locked Then
                If angle > maxangle Then angle = maxangle

                If angle < minangle Then angle = minangle


            End If
            ' The angle is clamped before it is snapped, so with min_ang at 45 an angle of 45
            ' snaps down to 30.
            angle = Math.Floor(angle / 30) * 30
            ' No Invalidate is called here, so the new position appears at the next timer repaint.
            RaiseEvent ValueChanged(Math.Floor(angle / 30))

        End If
    End Sub

    Private Sub RotaryKnob_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp

        knobismoving = False

    End Sub

    Private Sub RotaryKnob_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel

        ' Each wheel event moves the knob one step whatever the size of the delta:
        ' counterclockwise when the wheel moves up, clockwise when it moves down.
        If e.Delta > 0 Then
            angle -= 30
        Else
            angle += 30
        End If
        If locked Then
            If angle > maxangle Then angle = maxangle

            If angle < minangle Then angle = minangle


        End If
        angle = Math.Floor(angle / 30) * 30
        Me.Invalidate()
        RaiseEvent ValueChanged(Math.Floor(angle / 30))
    End Sub

End Class
