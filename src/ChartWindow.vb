Option Strict Off
Option Explicit On
Imports Steema.TeeChart
Imports Steema.TeeChart.Styles

''' <summary>
''' What the two chart windows, frmDrawS and frmDrawArch, do alike: each window's handlers hand
''' their chart and control on to these.
''' </summary>
Friend Module ChartWindow

    ''' <summary>The chart windows' settings file, that Clear Chart Window Settings empties.</summary>
    Public Const SettingsFile As String = "c:\Program Files\GARMEREX-Technology\PV.ini"

    ''' <summary>The plot that a check box's name ends with.</summary>
    Private ReadOnly PlotOfBox As New Dictionary(Of String, String) From {{"S", "SWR"}, {"X", "Reactance"}, {"Z", "Impedance"}, {"R", "Resistance"}, {"PA", "PhaseAngle"}, {"RL", "ReturnLoss"}, {"RC", "GammaMag"}, {"ReflCoef", "GammaMag"}, {"RA", "GammaAng"}, {"ReflectionAngle", "GammaAng"}, {"LG", "LinearGain"}, {"LGain", "LinearGain"}, {"PG", "PhaseGain"}, {"PGain", "PhaseGain"}, {"Log", "LogGain"}, {"LogGain", "LogGain"}, {"GD", "GroupDelay"}}

    ''' <summary>The plot of each readout label, and the label that names it.</summary>
    Private ReadOnly Readouts(,) As String = {{"lblVSW", "lblSWRText", "SWR"}, {"lblZ", "lblZText", "Impedance"}, {"lblX", "lblXText", "Reactance"}, {"lblR", "lblRText", "Resistance"}, {"lblA", "lblAngleText", "PhaseAngle"}, {"lblRL", "lblReturnLossText", "ReturnLoss"}, {"lblGammaM", "lblGammaMText", "GammaMag"}, {"lblGammaA", "lblGammaAText", "GammaAng"}, {"lblLGain", "lblLgainText", "LinearGain"}, {"lblAngleGain", "lblAngleGainText", "PhaseGain"}, {"lblLogGain", "lblLogGainText", "LogGain"}, {"lblGD", "lblGDtext", "GroupDelay"}}

    Public Function Plot(ByVal Chart As TChart, ByVal Title As String) As Series
        Return Chart.Series.Find(Function(Curve) Curve.Title = Title)
    End Function

    ''' <summary>The plot of a check box; none while the window is being built and names are unset.</summary>
    Private Function PlotOf(ByVal Chart As TChart, ByVal BoxName As String) As Series
        If Not PlotOfBox.ContainsKey(BoxName) Then Return Nothing
        Return Plot(Chart, PlotOfBox(BoxName))
    End Function

    ''' <summary>The controls of a window with that name; none while the window is being built.</summary>
    Private Function Named(ByVal Box As Control, ByVal Name As String) As Control()
        Dim Window As Form = Box.FindForm()
        If Window Is Nothing Then Return New Control() {}
        Return Window.Controls.Find(Name, True)
    End Function

    ''' <summary>chkVisible...: shows or hides its plot.</summary>
    Public Sub ShowPlot(ByVal Chart As TChart, ByVal Box As CheckBox)
        Dim Curve As Series = PlotOf(Chart, Box.Name.Replace("chkVisible", ""))
        If Curve IsNot Nothing Then Curve.Active = Box.Checked
        Chart.Invalidate()
    End Sub

    ''' <summary>
    ''' chkActivate..., chkReflCoef, chkLGain, chkGD and the like, and their Right twins: a ticked
    ''' box puts its plot on its axis and unticks the twin on the other axis.
    ''' </summary>
    Public Sub PutOnAxis(ByVal Chart As TChart, ByVal Box As CheckBox)
        Dim OnRight As Boolean = Box.Name.EndsWith("Right")
        Dim Name As String = Box.Name.Replace("Right", "").Replace("chkActivate", "").Replace("chk", "")
        Dim Curve As Series = PlotOf(Chart, Name)


        If Not Box.Checked Or Curve Is Nothing Then Return
        Curve.VertAxis = If(OnRight, VerticalAxis.Right, VerticalAxis.Left)
        For Each Twin As CheckBox In Named(Box, If(OnRight, Box.Name.Replace("Right", ""), Box.Name & "Right"))
            Twin.Checked = False
        Next
        Chart.Invalidate()
    End Sub

    ''' <summary>chkPointsOn: the points of every plot on or off.</summary>
    Public Sub ShowPoints(ByVal Chart As TChart, ByVal PointsOn As Boolean)
        For Each Curve As Series In Chart.Series
            Curve.Pointer.Visible = PointsOn
        Next
        Chart.Invalidate()
    End Sub

    ''' <summary>View: the readouts of every plot, or of the visible plots only.</summary>
    Public Sub ShowReadouts(ByVal Window As Form, ByVal Chart As TChart, ByVal AllPlots As Boolean)
        Dim i As Integer
        Dim Curve As Series

        For i = 0 To Readouts.GetUpperBound(0)
            Curve = Plot(Chart, Readouts(i, 2))
            For Each Readout As Control In Window.Controls.Find(Readouts(i, 0), True).Concat(Window.Controls.Find(Readouts(i, 1), True))
                Readout.Visible = AllPlots OrElse (Curve IsNot Nothing AndAlso Curve.Active)
            Next
        Next i
    End Sub

    ''' <summary>Checks one item of a menu and unchecks the others.</summary>
    Public Sub CheckOne(ByVal Item As MenuItem)
        For Each Other As MenuItem In Item.Parent.MenuItems
            Other.Checked = Other Is Item
        Next
    End Sub

    ''' <summary>
    ''' The plot picked under Chart Plots > Modify Properties; its items stand in the order of the
    ''' chart's series.
    ''' </summary>
    Public Function PickedPlot(ByVal Chart As TChart, ByVal Plots As MenuItem) As Series
        For Each Item As MenuItem In Plots.MenuItems
            If Item.Checked Then Return Chart.Series(Item.Index)
        Next
        Return Chart.Series(0)
    End Function

    ''' <summary>Lets the user pick a colour; Nothing when cancelled.</summary>
    Public Function PickColor(ByVal Dialog As ColorDialog, ByVal Now As Color) As Object
        Dialog.Color = Now
        If Dialog.ShowDialog() <> DialogResult.OK Then Return Nothing
        Return Dialog.Color
    End Function

    ''' <summary>Chart Window > Save Settings: the chart's settings go to the settings file.</summary>
    Public Sub SaveSettings(ByVal Chart As TChart)
        Dim Lines As New List(Of String)

        Lines.Add("BackColor=" & Chart.Panel.Brush.Color.ToArgb())
        Lines.Add("Gradient=" & Chart.Panel.Gradient.Visible)
        Lines.Add("Legend=" & Chart.Legend.Visible)
        Lines.Add("View3D=" & Chart.Aspect.View3D)
        Lines.Add("TitleColor=" & Chart.Header.Font.Color.ToArgb())
        For Each Curve As Series In Chart.Series
            Lines.Add(Curve.Title & "=" & Curve.Color.ToArgb() & "," & Curve.Active & "," & CInt(Curve.VertAxis) & "," & Curve.Pointer.Visible)
        Next
        IO.File.WriteAllLines(SettingsFile, Lines)
    End Sub

    ''' <summary>A chart window that opens starts from the saved settings, when there are any.</summary>
    Public Sub LoadSettings(ByVal Chart As TChart)
        Dim Settings As New Dictionary(Of String, String)
        Dim Values() As String
        Dim Curve As Series

        If Not IO.File.Exists(SettingsFile) Then Return
        For Each Line As String In IO.File.ReadAllLines(SettingsFile)
            If Line.Contains("=") Then Settings(Line.Split("="c)(0)) = Line.Split("="c)(1)
        Next
        If Settings.Count = 0 Then Return
        Chart.Panel.Brush.Color = Color.FromArgb(CInt(Settings("BackColor")))
        Chart.Panel.Gradient.Visible = CBool(Settings("Gradient"))
        Chart.Legend.Visible = CBool(Settings("Legend"))
        Chart.Aspect.View3D = CBool(Settings("View3D"))
        Chart.Header.Font.Color = Color.FromArgb(CInt(Settings("TitleColor")))
        For Each Setting As KeyValuePair(Of String, String) In Settings
            Curve = Plot(Chart, Setting.Key)
            If Curve IsNot Nothing Then
                Values = Setting.Value.Split(","c)
                Curve.Color = Color.FromArgb(CInt(Values(0)))
                Curve.Active = CBool(Values(1))
                Curve.VertAxis = CInt(Values(2))
                Curve.Pointer.Visible = CBool(Values(3))
            End If
        Next
    End Sub

    ''' <summary>Chart Plots > Smith Chart: the sweep's impedance, normalised to Zo.</summary>
    Public Sub ShowSmithChart(ByVal Chart As TChart, ByVal Title As String)
        Dim Smith As New frmSmith
        Dim Resistance As Series = Plot(Chart, "Resistance")
        Dim Reactance As Series = Plot(Chart, "Reactance")
        Dim Zo As Double = Val(frmVIAmain.Zzero)
        Dim i As Integer

        If Zo = 0 Then Zo = 50
        For i = 0 To Math.Min(Resistance.Count, Reactance.Count) - 1
            Smith.Impedances.Add(New System.Numerics.Complex(Resistance.YValues(i) / Zo, Reactance.YValues(i) / Zo))
        Next i
        Smith.Text = "Smith Chart " & Title
        Smith.Show()
    End Sub

End Module
