Partial Class frmDrawArch
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkActivateZRight As System.Windows.Forms.CheckBox
    Friend WithEvents chkActivateXRight As System.Windows.Forms.CheckBox
    Friend WithEvents chkActivateSRight As System.Windows.Forms.CheckBox
    Friend WithEvents mnuSeriesVs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSeriesVz As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSeriesVr As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSeriesVRes As System.Windows.Forms.MenuItem
    Friend WithEvents lblVisible As System.Windows.Forms.Label
    Friend WithEvents chkVisibleR As System.Windows.Forms.CheckBox
    Friend WithEvents chkVisibleZ As System.Windows.Forms.CheckBox
    Friend WithEvents chkVisibleX As System.Windows.Forms.CheckBox
    Friend WithEvents chkVisibleS As System.Windows.Forms.CheckBox
    Friend WithEvents lblLeftAxis As System.Windows.Forms.Label
    Friend WithEvents lblRightAxis As System.Windows.Forms.Label
    Friend WithEvents PhaseAngle As Steema.TeeChart.Styles.Line
    Friend WithEvents ReturnLoss As Steema.TeeChart.Styles.Line

    Friend WithEvents mnuPA As System.Windows.Forms.MenuItem

    Friend WithEvents mnuRL As System.Windows.Forms.MenuItem

    Friend WithEvents lblPointsOn As System.Windows.Forms.Label

    Friend WithEvents chkPointsOn As System.Windows.Forms.CheckBox

    Friend WithEvents chkVisiblePA As System.Windows.Forms.CheckBox

    Friend WithEvents chkVisibleRL As System.Windows.Forms.CheckBox

    Friend WithEvents chkActivateRL As System.Windows.Forms.CheckBox
    Friend WithEvents chkActivatePA As System.Windows.Forms.CheckBox
    Friend WithEvents chkActivateRLRight As System.Windows.Forms.CheckBox
    Friend WithEvents chkActivatePARight As System.Windows.Forms.CheckBox
    Friend WithEvents mnuSmithy As System.Windows.Forms.MenuItem

    Friend WithEvents lblFc As System.Windows.Forms.Label
    Friend WithEvents lblZ As System.Windows.Forms.Label
    Friend WithEvents lblA As System.Windows.Forms.Label
    Friend WithEvents lblR As System.Windows.Forms.Label
    Friend WithEvents lblX As System.Windows.Forms.Label
    Friend WithEvents lblVSW As System.Windows.Forms.Label
    Friend WithEvents lblRL As System.Windows.Forms.Label
    Friend WithEvents lblFctext As System.Windows.Forms.Label
    Friend WithEvents lblZText As System.Windows.Forms.Label
    Friend WithEvents lblAngleText As System.Windows.Forms.Label
    Friend WithEvents lblRText As System.Windows.Forms.Label
    Friend WithEvents lblXText As System.Windows.Forms.Label
    Friend WithEvents lblSWRText As System.Windows.Forms.Label
    Friend WithEvents lblReturnLossText As System.Windows.Forms.Label
    Friend WithEvents lblGammaA As System.Windows.Forms.Label
    Friend WithEvents lblGammaM As System.Windows.Forms.Label
    Friend WithEvents lblGammaMText As System.Windows.Forms.Label
    Friend WithEvents lblGammaAText As System.Windows.Forms.Label
    Friend WithEvents lblLgainText As System.Windows.Forms.Label
    Friend WithEvents lblLGain As System.Windows.Forms.Label
    Friend WithEvents lblAngleGainText As System.Windows.Forms.Label
    Friend WithEvents lblAngleGain As System.Windows.Forms.Label
    Friend WithEvents lblLogGainText As System.Windows.Forms.Label
    Friend WithEvents lblLogGain As System.Windows.Forms.Label
    Friend WithEvents chkReflCoef As System.Windows.Forms.CheckBox
    Friend WithEvents chkReflectionAngle As System.Windows.Forms.CheckBox
    Friend WithEvents chkLGain As System.Windows.Forms.CheckBox
    Friend WithEvents chkPGain As System.Windows.Forms.CheckBox
    Friend WithEvents chkLogGain As System.Windows.Forms.CheckBox
    Friend WithEvents chkVisibleLog As System.Windows.Forms.CheckBox
    Friend WithEvents chkVisiblePG As System.Windows.Forms.CheckBox
    Friend WithEvents chkVisibleLG As System.Windows.Forms.CheckBox
    Friend WithEvents chkVisibleRC As System.Windows.Forms.CheckBox
    Friend WithEvents chkVisibleRA As System.Windows.Forms.CheckBox
    Friend WithEvents chkLogGainRight As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' InitializeComponent must run before any control on this form is used.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TChart1 As Steema.TeeChart.TChart
    Friend WithEvents Axis1 As Steema.TeeChart.Axis
    Friend WithEvents MarksTip1 As Steema.TeeChart.Tools.MarksTip
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem33 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGraphics As System.Windows.Forms.MenuItem
    Friend WithEvents mnuText As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPRINT As System.Windows.Forms.MenuItem
End Class
