' Declares the controls and components of a main window form: a tab control with four pages, many
' buttons, labels and text boxes, a MainMenu with its menu items, open and save file dialogs and a
' Windows Forms timer. Each control is a Friend WithEvents field, so other parts of this partial
' class can attach handlers through Handles clauses, and other classes in the assembly can reach
' the controls. The fields start as Nothing. The constructor runs the base Form constructor first
' and then InitializeComponent.
Partial Public Class frmVIAmain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' The button fields mix the btmM and btnM prefixes. Handles clauses must name each field
    ''' exactly as it is declared here. Renaming a WithEvents field breaks every Handles clause that
    ''' refers to it.
    ''' </summary>
    Friend WithEvents btmM13 As System.Windows.Forms.Button
    Friend WithEvents btmM12 As System.Windows.Forms.Button
    Friend WithEvents btmM11 As System.Windows.Forms.Button
    Friend WithEvents mnuNewPlot As System.Windows.Forms.MenuItem
    Friend WithEvents btmM10 As System.Windows.Forms.Button
    Friend WithEvents btmM9 As System.Windows.Forms.Button
    Friend WithEvents btmM8 As System.Windows.Forms.Button
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents btmM7 As System.Windows.Forms.Button
    Friend WithEvents btmM6 As System.Windows.Forms.Button
    Friend WithEvents mnuHelpandSupport As System.Windows.Forms.MenuItem
    Friend WithEvents btmM5 As System.Windows.Forms.Button
    Friend WithEvents mnuPlot As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMainFile As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A MainMenu is shown through the form's Menu property rather than through the Controls
    ''' collection. Its MenuItem children raise Click events.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents btmM14 As System.Windows.Forms.Button
    ''' <summary>
    ''' ShowDialog returns a DialogResult. The chosen path is read from FileName only after the user
    ''' confirms with OK.
    ''' </summary>
    Friend WithEvents OpenFileDialogArchives As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblZzero As System.Windows.Forms.Label
    Friend WithEvents txtZzero As System.Windows.Forms.TextBox
    Friend WithEvents btnZzero As System.Windows.Forms.Button
    Friend WithEvents lblNumberOfPointsInfo As System.Windows.Forms.Label
    Friend WithEvents txtNumberofPointsInfo As System.Windows.Forms.TextBox
    Friend WithEvents btmM15 As System.Windows.Forms.Button
    Friend WithEvents btmM16 As System.Windows.Forms.Button
    Friend WithEvents lblCommandConfirm As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblMemory1 As System.Windows.Forms.Label
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents lblMemory2 As System.Windows.Forms.Label
    Friend WithEvents btnM24 As System.Windows.Forms.Button
    Friend WithEvents lblZzeroInfo As System.Windows.Forms.Label
    Friend WithEvents txtZzeroInfo As System.Windows.Forms.TextBox
    Friend WithEvents btnM23 As System.Windows.Forms.Button
    Friend WithEvents btnM17 As System.Windows.Forms.Button
    Friend WithEvents btnM18 As System.Windows.Forms.Button
    Friend WithEvents btnM22 As System.Windows.Forms.Button
    Friend WithEvents btnM19 As System.Windows.Forms.Button
    Friend WithEvents lblUnitType As System.Windows.Forms.Label
    Friend WithEvents mnuArchivedPlots As System.Windows.Forms.MenuItem
    Friend WithEvents btnM21 As System.Windows.Forms.Button
    Friend WithEvents btnM20 As System.Windows.Forms.Button
    Friend WithEvents mnuExistPlot As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This public parameterless constructor lets other code create the form with New frmVIAmain.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' This container holds non-visual components. It is Private, unlike the Friend control fields.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The four TabPage fields declared below are the pages of this tab control.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread. Its handlers can therefore update
    ''' labels and text boxes directly, without Invoke, but a long handler freezes the form.
    ''' </summary>
    Friend WithEvents tmrReadCommPort As System.Windows.Forms.Timer
    Friend WithEvents btnClearArch As System.Windows.Forms.Button
    Friend WithEvents btnM1 As System.Windows.Forms.Button
    Friend WithEvents btmM2 As System.Windows.Forms.Button
    Friend WithEvents btmM3 As System.Windows.Forms.Button
    Friend WithEvents btmM4 As System.Windows.Forms.Button
    Friend WithEvents lblGain As System.Windows.Forms.Label
    Friend WithEvents btnWidth As System.Windows.Forms.Button
    Friend WithEvents txtW As System.Windows.Forms.TextBox
    Friend WithEvents txtFc As System.Windows.Forms.TextBox
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents btnFc As System.Windows.Forms.Button
    Friend WithEvents lblFc As System.Windows.Forms.Label
    Friend WithEvents lblBaudRate As System.Windows.Forms.Label
    Friend WithEvents lblComPort As System.Windows.Forms.Label
    Friend WithEvents lblWInfo As System.Windows.Forms.Label
    Friend WithEvents lblFcInfo As System.Windows.Forms.Label
    ''' <summary>
    ''' This save dialog also reports the user's choice through DialogResult. Its chosen path is in
    ''' FileName.
    ''' </summary>
    Friend WithEvents SaveDlgAll As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblModeInfo As System.Windows.Forms.Label
#End Region
End Class
