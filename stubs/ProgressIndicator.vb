' Stand-in for ProgressControls.ProgressIndicator, a third-party busy spinner that can't be had here.
' A plain control that draws a rotating arc while started; Percentage is kept for the designer.
Namespace ProgressControls

    Public Class ProgressIndicator
        Inherits System.Windows.Forms.Control

        Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 100}
        Private angle As Integer

        Public Property Percentage As Single

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Sub Start()
            timer.Start()
        End Sub

        Public Sub [Stop]()
            timer.Stop()
        End Sub

        Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
            angle = (angle + 30) Mod 360
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not timer.Enabled Then Return
            Using p As New Pen(ForeColor, 3)
                e.Graphics.DrawArc(p, 3, 3, Width - 7, Height - 7, angle, 270)
            End Using
        End Sub

    End Class

End Namespace
