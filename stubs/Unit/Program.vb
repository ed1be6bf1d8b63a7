' Console start of the unit stand-in (see UnitStandIn.vb):
'   Unit.exe PORT [--r OHMS] [--f0 HZ] [--q Q] [--version N]
' version 81 (the default) or 65 is a unit that also sweeps gain and phase; any other a plain one.
Module Program
    Sub Main(ByVal args As String())
        Dim settings As New Dictionary(Of String, Double) From {{"--r", 5}, {"--f0", 145000000.0}, {"--q", 50}, {"--version", 81}}
        For i As Integer = 1 To args.Length - 2 Step 2
            settings(args(i)) = Double.Parse(args(i + 1), Globalization.CultureInfo.InvariantCulture)
        Next
        Dim unit As New UnitStandIn(settings("--r"), settings("--f0"), settings("--q"), CInt(settings("--version")))
        Console.WriteLine("unit stand-in on 127.0.0.1:" & unit.Start(CInt(args(0))))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
