Imports System.Numerics

''' <summary>
''' Chart Plots > Smith Chart: the sweep's impedances, normalised to Zo, on a Smith chart of the
''' reflection coefficient (z - 1) / (z + 1).
''' </summary>
Public Class frmSmith
    Inherits System.Windows.Forms.Form

    Public ReadOnly Impedances As New List(Of Complex)

    Public Sub New()
        MyBase.New()
        ClientSize = New Size(420, 420)
        BackColor = Color.White
        DoubleBuffered = True
        ResizeRedraw = True
    End Sub

    ''' <summary>Where the reflection coefficient of z lies, -1..1 on both axes.</summary>
    Public Shared Function Reflection(ByVal z As Complex) As Complex
        Return (z - 1) / (z + 1)
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim Radius As Single = Math.Min(ClientSize.Width, ClientSize.Height) / 2.0F - 10
        Dim Centre As New PointF(ClientSize.Width / 2.0F, ClientSize.Height / 2.0F)
        Dim ToScreen As Func(Of Complex, PointF) = Function(Gamma) New PointF(CSng(Centre.X + Gamma.Real * Radius), CSng(Centre.Y - Gamma.Imaginary * Radius))
        Dim g As Graphics = e.Graphics

        g.DrawEllipse(Pens.Black, Centre.X - Radius, Centre.Y - Radius, 2 * Radius, 2 * Radius)
        g.DrawLine(Pens.Gray, Centre.X - Radius, Centre.Y, Centre.X + Radius, Centre.Y)
        'circles of constant resistance r: centre r / (r + 1), radius 1 / (r + 1)
        For Each r As Single In New Single() {0.2, 0.5, 1, 2, 5}
            g.DrawEllipse(Pens.Gray, Centre.X + Radius * (r / (r + 1) - 1 / (r + 1)), Centre.Y - Radius / (r + 1), 2 * Radius / (r + 1), 2 * Radius / (r + 1))
        Next
        If Impedances.Count > 1 Then
            g.DrawLines(Pens.Red, Impedances.Select(Function(z) ToScreen(Reflection(z))).ToArray())
        End If
    End Sub
End Class
