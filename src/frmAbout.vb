''' <summary>Help > About: the program's name, as the main window's title bar gives it.</summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the whole client area, with both lines centred.
    ''' </summary>
    Friend WithEvents lblName As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        lblName = New Label
        lblName.Dock = DockStyle.Fill
        lblName.TextAlign = ContentAlignment.MiddleCenter
        lblName.Text = "BRAVO PC Vision" & vbCrLf & "GARMEREX Technology"
        Controls.Add(lblName)
        ClientSize = New Size(300, 120)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "About BRAVO PC Vision"
    End Sub
End Class
