Imports System.Timers
Imports Microsoft.VisualBasic
Imports System.Math

Partial Public Class frmDrawS
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

    Private Sub mnuAxisEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAxisEditor.Click
        EditAxes(TChart1, AxisDialog, Me)
    End Sub

    ''' <summary>
    ''' Chart Axes > Axis Editor of either chart window: the dialog shows the chart's axes and its
    ''' values go back to them.
    ''' </summary>
    Friend Shared Sub EditAxes(ByVal TChart1 As Steema.TeeChart.TChart, ByVal AxisDialog As frmAxisEditor, ByVal Owner As Form)
        ' Set textboxes to equal chart axes ranges and labels

        With AxisDialog
            ' Set the minimum and maximum values of the chart x and y axes
            .txtMinSL.Text = Format(TChart1.Axes.Left.Minimum, "0.000")
            ' The "0.000" format rounds the shown ranges, so confirming the dialog writes back
            ' rounded limits. For example, 12.34567 becomes 12.346.
            .txtMinSR.Text = Format(TChart1.Axes.Right.Minimum, "0.000")
            .txtMinSB.Text = Format(TChart1.Axes.Bottom.Minimum, "0.000")
            .txtMaxSL.Text = Format(TChart1.Axes.Left.Maximum, "0.000")
            .txtMaxSR.Text = Format(TChart1.Axes.Right.Maximum, "0.000")
            .txtMaxSB.Text = Format(TChart1.Axes.Bottom.Maximum, "0.000")
            ' Set titles for x and y axes
            .txtTitleL.Text = TChart1.Axes.Left.Title.Text
            .txtTitleR.Text = TChart1.Axes.Right.Title.Text
            .txtTitleB.Text = TChart1.Axes.Bottom.Title.Text
            ' Set formats for axis labels
            .txtFormatL.Text = TChart1.Axes.Left.Labels.ValueFormat
            .txtFormatR.Text = TChart1.Axes.Right.Labels.ValueFormat
            .txtFormatB.Text = TChart1.Axes.Bottom.Labels.ValueFormat

            ' Set mimimum value automatic checkbox
            If TChart1.Axes.Left.Automatic = True Then
                ' Each checkbox mirrors whether that axis scales automatically.
                .chkMNL.Checked = True
            ElseIf TChart1.Axes.Left.Automatic = False Then
                .chkMNL.Checked = False
            End If

            If TChart1.Axes.Right.Automatic = True Then
                .chkMNR.Checked = True
            ElseIf TChart1.Axes.Right.Automatic = False Then
                .chkMNR.Checked = False
            End If

            If TChart1.Axes.Bottom.Automatic = True Then
                .chkMNB.Checked = True
            ElseIf TChart1.Axes.Bottom.Automatic = False Then
                .chkMNB.Checked = False
            End If

            ' Show the axis setting dialog; the axes change only when OK closes it. Under Mono the
            ' dialog keeps the result of its last showing, so it starts again from None.
            .DialogResult = DialogResult.None
            If .ShowDialog(Owner) <> DialogResult.OK Then Exit Sub


            ' If checkboxes are checked, set automatic attribute of axis to true
            ' If not checked them set to false
            If .chkMNL.Checked = True Then
                .chkMNL.Checked = True
                TChart1.Axes.Left.Automatic = True
            ElseIf .chkMNL.Checked = False Then
                .chkMNL.Checked = False
                TChart1.Axes.Left.Automatic = False
            End If
            ' Set the minimum and maximum values of the chart x and y axes
            ' A limit box that is empty or not numeric leaves that limit as it was.
            If IsNumeric(.txtMinSL.Text) Then TChart1.Axes.Left.Minimum = .txtMinSL.Text
            If IsNumeric(.txtMaxSL.Text) Then TChart1.Axes.Left.Maximum = .txtMaxSL.Text
            ' Set the titles for the x and y axes
            TChart1.Axes.Left.Title.Text = .txtTitleL.Text
            ' Set the axis labels formats
            TChart1.Axes.Left.Labels.ValueFormat = .txtFormatL.Text

            If .chkMNR.Checked = True Then
                .chkMNR.Checked = True
                TChart1.Axes.Right.Automatic = True
            ElseIf .chkMNR.Checked = False Then
                .chkMNR.Checked = False
                TChart1.Axes.Right.Automatic = False
            End If
            ' Set the minimum and maximum values of the chart x and y axes
            If IsNumeric(.txtMinSR.Text) Then TChart1.Axes.Right.Minimum = .txtMinSR.Text
            If IsNumeric(.txtMaxSR.Text) Then TChart1.Axes.Right.Maximum = .txtMaxSR.Text
            ' Set the titles for the x and y axes
            TChart1.Axes.Right.Title.Text = .txtTitleR.Text
            ' Set the axis labels formats
            TChart1.Axes.Right.Labels.ValueFormat = .txtFormatR.Text

            If .chkMNB.Checked = True Then
                .chkMNB.Checked = True
                TChart1.Axes.Bottom.Automatic = True
            ElseIf .chkMNB.Checked = False Then
                .chkMNB.Checked = False
                TChart1.Axes.Bottom.Automatic = False
            End If
            ' Set the minimum and maximum values of the chart x and y axes
            If IsNumeric(.txtMinSB.Text) Then TChart1.Axes.Bottom.Minimum = .txtMinSB.Text
            If IsNumeric(.txtMaxSB.Text) Then TChart1.Axes.Bottom.Maximum = .txtMaxSB.Text
            ' Set the titles for the x and y axes
            TChart1.Axes.Bottom.Title.Text = .txtTitleB.Text
            ' Set the axis labels formats
            TChart1.Axes.Bottom.Labels.ValueFormat = .txtFormatB.Text
        End With

    End Sub

    Private Sub mnuSavedMem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSavedMem.Click

    End Sub


    Private Sub chkFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFilter.CheckedChanged

        If chkFilter.Checked = True Then
            ' Smoothing runs again on every change, and unchecking restores the unfiltered plot.
            FilterGraphs()
        ElseIf chkFilter.Checked = False Then
            UnfilterGraphs()
        End If
    End Sub

    Public Function FilterArray(ByRef FArray() As Single)
        ' The nine weights are symmetric and sum to 1.000, so a flat run of readings keeps its
        ' level after smoothing.
        Dim HamWindow() As Single = {0.024, 0.07, 0.129, 0.178, 0.198, 0.178, 0.129, 0.07, 0.024}
        Dim x, n As Integer
        ' Row indexes run from 0 to 100, so PlotHigh must not exceed 100. A larger value throws,
        ' and the Catch below reports it.
        Dim TempHolder(100, 8) As Single

        Try
            ' Initialize the filtered array
            FinalFilteredArray.Initialize()

            ' First list of for next loops multiplies filter matrix by current array
            For x = PlotLow To PlotHigh
                For n = 0 To 8
                    TempHolder(x, n) = FArray(x) * HamWindow(n)
                Next
            Next


            x = PlotLow
            ' Second list of for next loops composes filtered arrays, for data in PlotLow to PlotHigh area
            ' using all values for said points

            For n = PlotLow To PlotHigh
                ' The loop stops once a window would read past PlotHigh. The first four and last
                ' four points of the range are never written and keep their earlier contents.
                If x > (PlotHigh - 8) Then Exit Function
                ' Each output is the weighted sum of points x to x+8, stored at the window's
                ' centre, x+4. With PlotLow = 0, element 4 is built from points 0 to 8.
                FinalFilteredArray(n + 4) = TempHolder(x, 0) + TempHolder(x + 1, 1) + TempHolder(x + 2, 2) + TempHolder(x + 3, 3) + TempHolder(x + 4, 4) + TempHolder(x + 5, 5) + TempHolder(x + 6, 6) + TempHolder(x + 7, 7) + TempHolder(x + 8, 8)
                x += 1
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Filter error1")
        End Try

    End Function

    Public Function FilterArrayDiscardLater(ByRef FArray() As Single)
        Dim HamWindow() As Single = {0.024, 0.07, 0.129, 0.178, 0.198, 0.178, 0.129, 0.07, 0.024}
        ' Rows stop at 100, so NumberOfPoints above 101 throws here, and nothing in this method
        ' catches it.
        Dim TempHolder(100, 8) As Single
        Dim x, n As Integer


        ' Initialize the filtered array
        FinalFilteredArray.Initialize()

        ' First list of for next loops multiplies filter matrix by current array
        For x = 0 To (NumberOfPoints - 1)
            For n = 0 To 8
                TempHolder(x, n) = FArray(x) * HamWindow(n)
            Next
        Next

        x = 0
        ' Second list of for next loops composes FilteredArray, but higher values at top to compensate end effects
        For n = 0 To (NumberOfPoints - 1)
            ' With 81 points the last window starts at 72 and covers points 72 to 80. With 101
            ' points it starts at 92 and covers 92 to 100.
            If ((NumberOfPoints = 81) And (x > 72)) Or ((NumberOfPoints = 101) And (x > 92)) Then Exit For

            FinalFilteredArray(n + 4) = TempHolder(x, 0) + TempHolder(x + 1, 1) + TempHolder(x + 2, 2) + TempHolder(x + 3, 3) + TempHolder(x + 4, 4) + TempHolder(x + 5, 5) + TempHolder(x + 6, 6) + TempHolder(x + 7, 7) + TempHolder(x + 8, 8)
            x += 1
        Next

    End Function

End Class
