Option Strict Off
Option Explicit On
Imports Steema.TeeChart.Styles

Partial Public Class frmDrawS
    Inherits System.Windows.Forms.Form

    ''' <summary>Each series' values as they were before FilterGraphs smoothed them.</summary>
    Private UnfilteredValues As New Dictionary(Of Series, Single())

    ''' <summary>Smooths every plotted series with FilterArray; the ends keep their values.</summary>
    Private Sub FilterGraphs()
        Dim Values() As Single
        Dim i As Integer

        UnfilterGraphs()
        For Each Curve As Series In TChart1.Series
            If Curve.Count > 0 Then
                ReDim Values(Curve.Count - 1)
                For i = 0 To Curve.Count - 1
                    Values(i) = CSng(Curve.YValues(i))
                Next i
                UnfilteredValues(Curve) = Values
                PlotLow = 0
                PlotHigh = Curve.Count - 1
                FinalFilteredArray = Values.Clone()
                FilterArray(Values)
                For i = 0 To Curve.Count - 1
                    Curve.YValues(i) = FinalFilteredArray(i)
                Next i
            End If
        Next
        TChart1.Invalidate()
    End Sub

    ''' <summary>Puts back the values that FilterGraphs smoothed.</summary>
    Private Sub UnfilterGraphs()
        Dim i As Integer

        For Each Unfiltered As KeyValuePair(Of Series, Single()) In UnfilteredValues
            For i = 0 To Unfiltered.Value.Length - 1
                Unfiltered.Key.YValues(i) = Unfiltered.Value(i)
            Next i
        Next
        UnfilteredValues.Clear()
        TChart1.Invalidate()
    End Sub

End Class
