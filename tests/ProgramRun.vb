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

    ''' <summary>
    ''' Opens a plot window as the user does: Get New Plot, then Show New Plot.
    ''' </summary>
    Public Function ShowNewPlot() As frmDrawS
        Main.btnAll.PerformClick()
        Main.btnDrawS.PerformClick()
        Return Windows(Of frmDrawS)().Last()
    End Function

    ''' <summary>
    ''' Answers the next modal dialog that opens while the caller's action runs: Answer gets the
    ''' dialog's window once it is up.
    ''' </summary>
    Public Shared Sub WithDialog(ByVal Answer As Action(Of Form), ByVal Action As Action)
        Dim Watcher As Timer = WhenDialogOpens(Answer)
        Action()
        Watcher.Dispose()
    End Sub

    ''' <summary>Answers the next window that opens, once it is up; returns the watch.</summary>
    Public Shared Function WhenDialogOpens(ByVal Answer As Action(Of Form)) As Timer
        Dim Before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim Typist As New Timer With {.Interval = 200}
        AddHandler Typist.Tick, Sub()
                                    Dim Dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) Not Before.Contains(f) AndAlso f.Visible)
                                    If Dialog Is Nothing Then Return
                                    Typist.Dispose()
                                    Answer(Dialog)
                                End Sub
        Typist.Start()
        Return Typist
    End Function



    ''' <summary>Clicks the dialog's button with that text.</summary>
    Public Shared Sub Click(ByVal Dialog As Form, ByVal Text As String)
        Dim Found As Button = All(Of Button)(Dialog).First(Function(b) b.Text.Replace("&", "") = Text)
        Found.PerformClick()
    End Sub

    Public Shared Function All(Of T As Control)(ByVal Parent As Control) As IEnumerable(Of T)
        Return Parent.Controls.Cast(Of Control)().SelectMany(Function(c) All(Of T)(c).Concat(If(TypeOf c Is T, {DirectCast(c, T)}, {})))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose

        For Each Window As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Window.Dispose()
        Next
        Application.DoEvents()
        Unit.Stop()

    End Sub
End Class
