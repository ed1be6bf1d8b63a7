Imports Bravo_Vision_v0._0

Public Class MainWindowTests

    <Fact>
    Public Sub StartFindsTheUnitAndShowsItsSetup()
        Using Run As New ProgramRun()
            With Run.Main
                Assert.StartsWith("BRAVO PC Vision", .Text)
                Assert.Equal(4, .TabControl1.TabPages.Count)
                Assert.Equal(1, frmVIAmain.ComPort)
                Assert.Equal(1, Run.Unit.Probes) 'the port that answered is not probed again
                Assert.Equal("145,000,000 Hz", .txtFcInfo.Text)
                Assert.Equal("14,500,000 Hz", .txtWidth.Text)
                Assert.Equal("Bravo II", .txtUnitType.Text)
                Assert.Equal("Bravo II, Unit Sweeps For S11 and S21 Data", .lblUnitType.Text)
                Assert.Equal("50", .txtZzeroInfo.Text)
                Assert.Equal("100", .txtNumberofPointsInfo.Text)
                Assert.True(.btnAll.Enabled)
                Assert.False(.btnDrawS.Enabled)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub AUnitWithoutGainIsAPlainUnit()
        Using Run As New ProgramRun(version:=0)
            Assert.Equal("Bravo", Run.Main.txtUnitType.Text)
            Assert.Equal("Bravo", Run.Main.lblUnitType.Text)
            Assert.Equal(101, Run.Unit.Current.Mode)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAboutAndExit()
        Using Run As New ProgramRun()
            Run.Main.mnuHelpandSupport.PerformClick()
            Assert.Single(ProgramRun.Windows(Of frmHelp)())
            Run.Main.mnuAbout.PerformClick()
            Assert.Single(ProgramRun.Windows(Of frmAbout)())
            Run.Main.mnuExit.PerformClick()
            Assert.Empty(ProgramRun.Windows(Of frmVIAmain)())
        End Using
    End Sub

    <Fact>
    Public Sub PollUnitReadsTheSetupOnThePickedPortAndSpeed()
        Using Run As New ProgramRun()
            With Run.Main
                .TabControl1.SelectedTab = .TabPage3
                ' Index 1 of each list is expected to mean port 2 and 9600 baud.
                .cmbComPort.SelectedIndex = 1
                .cmbBaudRate.SelectedIndex = 1
                Assert.Equal(2, frmVIAmain.ComPort)
                Assert.Equal(9600, frmVIAmain.BaudRate)
                Environment.SetEnvironmentVariable("RS232_COM1", Nothing)
                Environment.SetEnvironmentVariable("RS232_COM2", "127.0.0.1:" & Run.Port)
                Run.Unit.Current.Fc = 150000000
                .btnPoll.PerformClick()
                Assert.Equal("150,000,000 Hz", .txtFcInfo.Text)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub SetFcWidthAndZoChangeTheUnit()
        Using Run As New ProgramRun()
            With Run.Main
                .btnAll.PerformClick()
                .TabControl1.SelectedTab = .TabPage1
                .txtFc.Text = "146000"
                .btnFc.PerformClick()
                Assert.False(.btnDrawS.Enabled) 'the sweep read before is gone
                .txtW.Text = "5000"
                .btnWidth.PerformClick()
                .txtZzero.Text = "75"
                .btnZzero.PerformClick()
                Assert.Equal("146,000,000 Hz", .txtFcInfo.Text)
                Assert.Equal("5,000,000 Hz", .txtWidth.Text)
                Assert.Equal("75", .txtZzeroInfo.Text)
                Assert.Equal(75, Run.Unit.Current.Zo)
                Assert.Equal("F146000000", frmVIAmain.OriginalS100CommandStringValues(1))
                .TabControl1.SelectedTab = .TabPage2
                ' A plot drawn after these changes has its middle point at the new 146 MHz.
                Assert.Equal(146, Run.ShowNewPlot().Reactance.XValues(50), 2)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub MemoryRecallShowsTheStoredSetup()
        Using Run As New ProgramRun()
            With Run.Main
                .TabControl1.SelectedTab = .TabPage4
                ' M1 copies Stored(1) into Current, at F0 + 100 kHz. M5 gives F0 + 500 kHz and
                ' width * (1 + 5 Mod 4), that is 29,000,000 Hz.
                .btnM1.PerformClick()
                Assert.Equal(Format(CSng(Run.Unit.Stored(1).Fc), "###,000 Hz"), .txtFcInfo.Text)
                .btmM5.PerformClick()
                Assert.Equal(Format(CSng(Run.Unit.Stored(5).Fc), "###,000 Hz"), .txtFcInfo.Text)
                Assert.Equal(Format(CSng(Run.Unit.Stored(5).Width), "###,000 Hz"), .txtWidth.Text)
                Assert.False(.btnDrawS.Enabled)
                .txtStatus.Text = "status"
                ' btnClear must be made visible before it can be clicked.
                .btnClear.Visible = True 'hidden in the designer
                .btnClear.PerformClick()
                Assert.Equal("", .txtStatus.Text)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub ClearChartWindowSettingsEmptiesPvIni()
        Const PvIni As String = "c:\Program Files\GARMEREX-Technology\PV.ini"
        Using Run As New ProgramRun()
            ' The file is filled first so that zero length shows the clear button emptied it.
            IO.File.WriteAllText(PvIni, "settings")
            Run.Main.btnClearArch.PerformClick()
            Assert.Equal(0, New IO.FileInfo(PvIni).Length)
        End Using
    End Sub

    <Fact>
    Public Sub ALostUnitLeavesABareReply()
        Using Run As New ProgramRun()
            ' The stopped listener accepts no connections, and the data array then holds only the
            ' bare "*".
            Run.Unit.Stop()
            Run.Main.btnAll.PerformClick()
            Assert.Equal(New String() {"*"}, frmVIAmain.BravoDataArray)
        End Using
    End Sub
End Class
