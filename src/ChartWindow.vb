Option Strict Off
Option Explicit On
Imports Steema.TeeChart
Imports Steema.TeeChart.Styles
Imports System.Xml.Linq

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

    ''' <summary>The plots in the order that PlotCurves and ShowValues take their values.</summary>
    Private ReadOnly ValueOrder() As String = {"Reactance", "Resistance", "Impedance", "PhaseAngle", "GammaMag", "GammaAng", "SWR", "ReturnLoss", "LinearGain", "PhaseGain", "LogGain", "GroupDelay"}

    Public Function Plot(ByVal Chart As TChart, ByVal Title As String) As Series
        Return Chart.Series.Find(Function(Curve) Curve.Title = Title)
    End Function

    ''' <summary>The plot of a check box; none while the window is being built and names are unset.</summary>
    Private Function PlotOf(ByVal Chart As TChart, ByVal BoxName As String) As Series
        If Not PlotOfBox.ContainsKey(BoxName) Then Return Nothing
        Return Plot(Chart, PlotOfBox(BoxName))
    End Function

    ''' <summary>The plot of an axis box: chkActivate..., chkReflCoef and the like, and their Right twins.</summary>
    Private Function AxisPlotOf(ByVal Chart As TChart, ByVal Box As CheckBox) As Series
        Return PlotOf(Chart, Box.Name.Replace("Right", "").Replace("chkActivate", "").Replace("chk", ""))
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
        Dim Curve As Series = AxisPlotOf(Chart, Box)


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

    ''' <summary>
    ''' View > Maximize Plots: the chart fills the window, or goes back to the bounds it had before.
    ''' </summary>
    Public Sub MaximizeChart(ByVal Chart As TChart, ByVal Item As MenuItem)
        Item.Checked = Not Item.Checked
        If Item.Checked Then
            Chart.Tag = Chart.Bounds
            Chart.Bounds = Chart.Parent.ClientRectangle
            Chart.BringToFront()
        Else
            Chart.Bounds = Chart.Tag
        End If
    End Sub

    ''' <summary>Noise Filter on: smooths every plot, keeping its values to put back.</summary>
    Public Sub FilterPlots(ByVal Chart As TChart, ByVal Unfiltered As Dictionary(Of Series, Single()), ByVal Smooth As Func(Of Single(), Single()))
        Dim Smoothed() As Single
        Dim i As Integer

        UnfilterPlots(Chart, Unfiltered)
        For Each Curve As Series In Chart.Series
            If Curve.Count > 0 Then
                Unfiltered(Curve) = Readings(Chart, Curve.Title)
                Smoothed = Smooth(Unfiltered(Curve))
                For i = 0 To Curve.Count - 1
                    Curve.YValues(i) = Smoothed(i)
                Next i
            End If
        Next
        Chart.Invalidate()
    End Sub

    ''' <summary>Noise Filter off: puts back the values that FilterPlots smoothed.</summary>
    Public Sub UnfilterPlots(ByVal Chart As TChart, ByVal Unfiltered As Dictionary(Of Series, Single()))
        Dim i As Integer

        For Each Values As KeyValuePair(Of Series, Single()) In Unfiltered
            For i = 0 To Values.Value.Length - 1
                Values.Key.YValues(i) = Values.Value(i)
            Next i
        Next
        Unfiltered.Clear()
        Chart.Invalidate()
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

    ''' <summary>
    ''' A chart window that opens starts from the saved settings, when there are any, and its Plot
    ''' On/Off and Left/Right Axis boxes show them.
    ''' </summary>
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
        For Each Box As CheckBox In Chart.FindForm().Controls.OfType(Of CheckBox)()
            Curve = PlotOf(Chart, Box.Name.Replace("chkVisible", ""))
            If Curve IsNot Nothing Then Box.Checked = Curve.Active
            Curve = AxisPlotOf(Chart, Box)
            If Curve IsNot Nothing Then Box.Checked = (Curve.VertAxis = VerticalAxis.Right) = Box.Name.EndsWith("Right")
        Next
    End Sub

    ''' <summary>The values of one plot, in the order of its points.</summary>
    Public Function Readings(ByVal Chart As TChart, ByVal Title As String) As Single()
        Dim Curve As Series = Plot(Chart, Title)
        If Curve Is Nothing Then Return New Single() {}
        Return Enumerable.Range(0, Curve.Count).Select(Function(i) CSng(Curve.YValues(i))).ToArray()
    End Function

    ''' <summary>The sweep's centre and width in MHz, from the frequencies of its points.</summary>
    Public Sub Span(ByVal Chart As TChart, ByRef Fc As Single, ByRef Width As Single)
        Dim Sweep As ValueList = Plot(Chart, "SWR").XValues
        If Sweep.Count = 0 Then Return
        Fc = CSng((Sweep(0) + Sweep(Sweep.Count - 1)) / 2)
        Width = CSng(Sweep(Sweep.Count - 1) - Sweep(0))
    End Sub

    ''' <summary>The readouts of point Index of the plots as they are drawn, and Q.</summary>
    Public Sub ShowPoint(ByVal Window As Form, ByVal Chart As TChart, ByVal Index As Integer, ByVal Q As Single)
        Dim Fc, Width As Single
        Dim Values As Single()() = ValueOrder.Select(Function(Title) Readings(Chart, Title).Concat(New Single(Index) {}).ToArray()).ToArray()

        Span(Chart, Fc, Width)
        frmVIAmain.ShowValues(Window, Width, Fc, Index, Values(0), Values(1), Values(2), Values(3), Values(4), Values(5), Values(6), Values(7), Values(8), Values(9), Values(10), Values(11), Q)
    End Sub

    ''' <summary>The sweep as a table: a row of column names (Freq and the plots' titles), a row a point.</summary>
    Private Function Table(ByVal Chart As TChart) As List(Of String())
        Dim Curves As List(Of Series) = Chart.Series.FindAll(Function(Curve) Curve.Count > 0)
        Dim Rows As New List(Of String())
        Dim i As Integer

        Rows.Add({"Freq"}.Concat(Curves.Select(Function(Curve) Curve.Title)).ToArray())
        For i = 0 To If(Curves.Count = 0, -1, Curves(0).Count - 1)
            Rows.Add({Curves(0).XValues(i)}.Concat(Curves.Select(Function(Curve) Curve.YValues(i))).Select(Function(v) v.ToString("0.######", Globalization.CultureInfo.InvariantCulture)).ToArray())
        Next i
        Return Rows
    End Function

    ''' <summary>Archive Your Chart: the sweep in a .garmerex archive.</summary>
    Public Sub WriteArchive(ByVal Chart As TChart, ByVal FileName As String, ByVal Q As String)
        Dim Fc, Width As Single

        Span(Chart, Fc, Width)
        IO.File.WriteAllLines(FileName, {String.Join(vbTab, Chart.Header.Text, Fc, Width, frmVIAmain.Zzero, Q)}.Concat(Table(Chart).Select(Function(Row) String.Join(vbTab, Row))))
    End Sub

    ''' <summary>
    ''' Open and Import: reads an archive into a chart window's plots and readouts; a file that is
    ''' no archive gives a message.
    ''' </summary>
    Public Sub ReadArchive(ByVal Window As Form, ByVal FileName As String)
        Dim Chart As TChart = Window.Controls("TChart1")
        Dim Lines() As String = IO.File.ReadAllLines(FileName)
        Dim Columns As New Dictionary(Of String, Single())
        Dim Names(), Head() As String
        Dim i, j As Integer

        Try
            Head = Lines(0).Split(vbTab)
            Names = Lines(1).Split(vbTab)
            If Names(0) <> "Freq" Or Head.Length <> 5 Then Throw New FormatException()
            For j = 0 To Names.Length - 1
                Columns(Names(j)) = New Single(Lines.Length - 3) {}
                For i = 2 To Lines.Length - 1
                    Columns(Names(j))(i - 2) = Single.Parse(Lines(i).Split(vbTab)(j), Globalization.CultureInfo.InvariantCulture)
                Next i
            Next j
            For Each Title As String In ValueOrder

                If Not Columns.ContainsKey(Title) Then Columns(Title) = New Single(Lines.Length - 3) {}
            Next
        Catch ex As Exception
            MessageBox.Show(FileName & " is not an archive of this program.", "Archive")
            Return
        End Try

        frmVIAmain.ChartTitle = Head(0)
        frmVIAmain.PlotCurves(Window, Columns("Freq"), 0, Lines.Length - 3, If(Names.Contains("LinearGain"), "R-X & G-P", "R-X"), Columns("Reactance"), Columns("Resistance"), Columns("Impedance"), Columns("PhaseAngle"), Columns("GammaMag"), Columns("GammaAng"), Columns("SWR"), Columns("ReturnLoss"), Columns("LinearGain"), Columns("PhaseGain"), Columns("LogGain"), Columns("GroupDelay"))
        ShowPoint(Window, Chart, (Lines.Length - 3) \ 2, Val(Head(4)))
    End Sub

    ''' <summary>Asks for a file name; Nothing when cancelled.</summary>
    Public Function AskFile(ByVal Dialog As FileDialog) As String
        If Dialog.ShowDialog() <> DialogResult.OK Then Return Nothing
        Return Dialog.FileName
    End Function

    ''' <summary>Export Graphics: the chart's picture in that format.</summary>
    Public Sub ExportImage(ByVal Chart As TChart, ByVal Dialog As FileDialog, ByVal Kind As Imaging.ImageFormat)
        Dim FileName As String = AskFile(Dialog)
        If FileName IsNot Nothing Then Chart.Bitmap().Save(FileName, Kind)
    End Sub

    ''' <summary>
    ''' Export Data: every point's values as delimited text (TEXT, and EXCEL with commas), an HTML
    ''' table (HTML, and WORD, which opens it) or XML.
    ''' </summary>
    Public Sub ExportData(ByVal Chart As TChart, ByVal Dialog As FileDialog, ByVal Kind As String)
        Dim FileName As String = AskFile(Dialog)
        Dim Rows As List(Of String()) = Table(Chart)

        If FileName Is Nothing Then Return
        Select Case Kind
            Case "TEXT", "EXCEL"
                IO.File.WriteAllLines(FileName, Rows.Select(Function(Row) String.Join(If(Kind = "TEXT", vbTab, ","), Row)))
            Case "HTML", "WORD"
                IO.File.WriteAllText(FileName, "<html><body><table border=""1"">" & String.Concat(Rows.Select(Function(Row) "<tr><td>" & String.Join("</td><td>", Row) & "</td></tr>" & vbCrLf)) & "</table></body></html>")
            Case "XML"
                Dim Points As New XElement("Chart", New XAttribute("Title", Chart.Header.Text))
                For Each Row As String() In Rows.Skip(1)
                    Points.Add(New XElement("Point", Rows(0).Select(Function(Name, Column) New XAttribute(Name, Row(Column)))))
                Next
                Points.Save(FileName)
        End Select
    End Sub

    ''' <summary>Save Report: the readouts, then the sweep, as delimited text.</summary>
    Public Sub WriteReport(ByVal Window As Form, ByVal Chart As TChart, ByVal Dialog As FileDialog)
        Dim FileName As String = AskFile(Dialog)
        Dim Lines As New List(Of String) From {Chart.Header.Text}

        If FileName Is Nothing Then Return
        For Each Name As String In {"lblFctext|lblFc", "lblQText|lblQ"}.Concat(Enumerable.Range(0, Readouts.GetLength(0)).Select(Function(i) Readouts(i, 1) & "|" & Readouts(i, 0)))
            For Each Caption As Control In Window.Controls.Find(Name.Split("|"c)(0), True)
                Lines.Add(Caption.Text.Trim() & vbTab & Window.Controls.Find(Name.Split("|"c)(1), True)(0).Text)
            Next
        Next
        Lines.Add("")
        Lines.AddRange(Table(Chart).Select(Function(Row) String.Join(vbTab, Row)))
        IO.File.WriteAllLines(FileName, Lines)
    End Sub

    ''' <summary>A copy of a control as it is drawn, its child controls drawn over it.</summary>
    Public Function Picture(ByVal Part As Control) As Bitmap
        Dim Copy As New Bitmap(Math.Max(Part.Width, 1), Math.Max(Part.Height, 1))
        Dim i As Integer

        Part.DrawToBitmap(Copy, New Rectangle(0, 0, Copy.Width, Copy.Height))
        Using Canvas As Graphics = Graphics.FromImage(Copy)
            For i = Part.Controls.Count - 1 To 0 Step -1
                If Part.Controls(i).Visible Then
                    Using Child As Bitmap = Picture(Part.Controls(i))
                        Canvas.DrawImage(Child, Part.Controls(i).Location)
                    End Using
                End If
            Next i
        End Using
        Return Copy
    End Function

    ''' <summary>Print: the chart on one page, handed to the print system.</summary>

    Public Sub PrintChart(ByVal Chart As TChart)
        Dim Page As New Printing.PrintDocument

        AddHandler Page.PrintPage, Sub(sender, e) e.Graphics.DrawImage(Chart.Bitmap(), e.MarginBounds.Location)
        Try
            Page.Print()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Print")
        End Try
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
