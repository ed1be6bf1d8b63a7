''' <summary>
''' The Axis Editor dialog: frmDrawS's mnuAxisEditor_Click fills it from the chart's left, right
''' and bottom axes, shows it, and writes what it holds back to the axes when OK closes it.
''' </summary>
Public Class frmAxisEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each row holds one axis: boxes ending L are the Left row, R the Right row and B the Bottom
    ''' row.
    ''' </summary>
    Friend WithEvents txtMinSL, txtMinSR, txtMinSB As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxSL, txtMaxSR, txtMaxSB As System.Windows.Forms.TextBox
    Friend WithEvents txtTitleL, txtTitleR, txtTitleB As System.Windows.Forms.TextBox
    Friend WithEvents txtFormatL, txtFormatR, txtFormatB As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The last box of each row is captioned Automatic.
    ''' </summary>
    Friend WithEvents chkMNL, chkMNR, chkMNB As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim axisNames() As String = {"Left", "Right", "Bottom"}
        Dim captions() As String = {"Minimum", "Maximum", "Title", "Label Format"}
        txtMinSL = New TextBox : txtMinSR = New TextBox : txtMinSB = New TextBox
        txtMaxSL = New TextBox : txtMaxSR = New TextBox : txtMaxSB = New TextBox
        txtTitleL = New TextBox : txtTitleR = New TextBox : txtTitleB = New TextBox
        txtFormatL = New TextBox : txtFormatR = New TextBox : txtFormatB = New TextBox
        chkMNL = New CheckBox : chkMNR = New CheckBox : chkMNB = New CheckBox
        btnOK = New Button
        Dim boxes(,) As Control = {{txtMinSL, txtMaxSL, txtTitleL, txtFormatL, chkMNL}, {txtMinSR, txtMaxSR, txtTitleR, txtFormatR, chkMNR}, {txtMinSB, txtMaxSB, txtTitleB, txtFormatB, chkMNB}}
        SuspendLayout()
        For column As Integer = 0 To 3
            Controls.Add(New Label With {.Text = captions(column), .Location = New Point(80 + column * 110, 8), .Size = New Size(100, 16)})
        Next
        For row As Integer = 0 To 2
            Controls.Add(New Label With {.Text = axisNames(row), .Location = New Point(8, 32 + row * 28), .Size = New Size(70, 16)})
            For column As Integer = 0 To 4
                boxes(row, column).Location = New Point(80 + column * 110, 28 + row * 28)
                boxes(row, column).Size = New Size(100, 20)
                Controls.Add(boxes(row, column))
            Next
            boxes(row, 4).Text = "Automatic"
        Next
        btnOK.Text = "OK"
        btnOK.DialogResult = DialogResult.OK
        btnOK.Location = New Point(500, 120)
        Controls.Add(btnOK)
        AcceptButton = btnOK
        ClientSize = New Size(600, 152)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Text = "Axis Editor"
        ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Because btnOK's DialogResult is OK, the caller sees OK once this closes the dialog.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Close()
    End Sub
End Class
