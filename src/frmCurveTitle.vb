''' <summary>PlotMemory creates this window and uses nothing of it.</summary>
Public Class frmCurveTitle
    Inherits System.Windows.Forms.Form
End Class
