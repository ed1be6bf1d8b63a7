Option Strict Off
Option Explicit On
Imports Steema.TeeChart
Imports Steema.TeeChart.Drawing
Imports Steema.TeeChart.Styles
Imports Steema.TeeChart.Themes
Imports Steema.TeeChart.Tools
Partial Public Class frmDrawS
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' This field is Public, unlike the others, so code outside the assembly can reach it.
    ''' </summary>
    Public WithEvents DrawLine2 As Steema.TeeChart.Tools.DrawLine

    ''' <summary>
    ''' InitializeComponent must run before any control on this form is used.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AxisDialog = New frmAxisEditor
    End Sub

#End Region

End Class
