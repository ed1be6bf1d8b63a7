Imports Bravo_Vision_v0._0

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One run of the program as its users start it: the unit stand-in on a free loopback port with
''' RS232_COM1 pointing at it, then the main window shown. Disposing closes every window and stops
''' the unit.
''' </summary>
Public Class ProgramRun
    Implements IDisposable

    Public ReadOnly Unit As UnitStandIn
    Public ReadOnly Port As Integer
    Public Main As frmVIAmain

    Public Sub New(Optional ByVal q As Double = 50, Optional ByVal version As Integer = 81, Optional ByVal start As Boolean = True)
        Unit = New UnitStandIn(5, 145000000.0, q, version)
        Port = Unit.Start(0)
        For n As Integer = 1 To 8
            Environment.SetEnvironmentVariable("RS232_COM" & n, Nothing)
        Next
        Environment.SetEnvironmentVariable("RS232_COM1", "127.0.0.1:" & Port)
        If start Then
            Main = New frmVIAmain
            Main.Show()
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>The open windows of type T, newest last.</summary>
    Public Shared Function Windows(Of T As Form)() As List(Of T)
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Window As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Window.Dispose()
        Next
        Unit.Stop()
    End Sub
End Class
